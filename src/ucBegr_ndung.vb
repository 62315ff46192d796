' Shows eight free-text justification fields and a Ja/Nein pair of check boxes, loads them for one
' record by ID from a database table, and tracks whether the texts were edited. loadAH fills the
' fields and then snapshots the texts into _orginhalt. Setting Begruendung_Liste or calling clear
' also replaces that snapshot, and istgeandert compares the live texts against it. The order is
' the same everywhere: MemoEdit1 to MemoEdit8 match list positions 0 to 7 and the first eight
' query columns. The two EditValueChanging handlers keep at most one of Ja and Nein checked.
Imports System.Data.SqlClient
Imports System.Drawing.Text

Public Class ucBegründung
    ''' <summary>
    ''' The fonts are created once per control instance and shared by every caption, check box and
    ''' memo field styled in Load.
    ''' </summary>
    Dim myFontFamily As New FontFamily("Verdana")
    Dim myFontBold As New Font(myFontFamily, 10, FontStyle.Bold)
    Dim myFontRegular As New Font(myFontFamily, 10, FontStyle.Regular)

    Private Sub ucBegründung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The first label caption is bold, and every other caption and editor gets the regular
        ' weight of the same family and size.
        SimpleLabelItem1.AppearanceItemCaption.Font = myFontBold
        LayoutControlItem1.AppearanceItemCaption.Font = myFontRegular
        LayoutControlItem2.AppearanceItemCaption.Font = myFontRegular
        LayoutControlItem3.AppearanceItemCaption.Font = myFontRegular
        LayoutControlItem4.AppearanceItemCaption.Font = myFontRegular
        LayoutControlItem5.AppearanceItemCaption.Font = myFontRegular
        LayoutControlItem6.AppearanceItemCaption.Font = myFontRegular
        LayoutControlItem7.AppearanceItemCaption.Font = myFontRegular
        LayoutControlItem8.AppearanceItemCaption.Font = myFontRegular

        CheckEditJa.Font = myFontRegular
        CheckEditNein.Font = myFontRegular
        SimpleLabelItem2.AppearanceItemCaption.Font = myFontRegular


        MemoEdit1.Font = myFontRegular
        MemoEdit2.Font = myFontRegular
        MemoEdit3.Font = myFontRegular
        MemoEdit4.Font = myFontRegular
        MemoEdit5.Font = myFontRegular
        MemoEdit6.Font = myFontRegular
        MemoEdit7.Font = myFontRegular
        MemoEdit8.Font = myFontRegular

    End Sub

    ''' <summary>
    ''' This is the baseline for istgeandert: the texts as last loaded, set or cleared. It is
    ''' Nothing until one of those runs.
    ''' </summary>
    Private _orginhalt As List(Of String)
    Property Begruendung_Liste As List(Of String)
        Get
        ' Each call builds a fresh list, so editing the returned list does not change the fields.
        ' Position 0 holds MemoEdit1 and position 7 holds MemoEdit8.
        Dim neueListe As New List(Of String)
        neueListe.Add(MemoEdit1.Text)
        neueListe.Add(MemoEdit2.Text)
        neueListe.Add(MemoEdit3.Text)
        neueListe.Add(MemoEdit4.Text)
        neueListe.Add(MemoEdit5.Text)
        neueListe.Add(MemoEdit6.Text)
        neueListe.Add(MemoEdit7.Text)
        neueListe.Add(MemoEdit8.Text)
        Return neueListe
        End Get
        Set(inhalt As List(Of String))
        ' The given list itself becomes the baseline. Because the same values are then copied into
        ' the fields, istgeandert returns False right after this Set until a field is edited.
        _orginhalt = inhalt
        ' The list needs at least eight entries, in the same order as the Get; a
        ' shorter list throws before the remaining fields are set.
        MemoEdit1.Text = inhalt(0)
        MemoEdit2.Text = inhalt(1)
        MemoEdit3.Text = inhalt(2)
        MemoEdit4.Text = inhalt(3)
        MemoEdit5.Text = inhalt(4)
        MemoEdit6.Text = inhalt(5)
        MemoEdit7.Text = inhalt(6)
        MemoEdit8.Text = inhalt(7)


        End Set
    End Property
    ''' <summary>
    ''' Empties the old baseline list and takes a new snapshot of the current texts, so istgeandert
    ''' returns False until a field is edited again. The texts on screen are not changed.
    ''' </summary>
    Sub clear()
        _orginhalt.Clear()
        _orginhalt = Begruendung_Liste
    End Sub
    Property Hat_Auswirkung_auf_IT_Pruefung As Boolean
        Get
        ' Both boxes unchecked reads as False, the same as Nein checked. Only the setter forces
        ' exactly one of them on.
        Return CheckEditJa.Checked

        End Get
        Set(value As Boolean)
        CheckEditJa.Checked = value
        CheckEditNein.Checked = Not value

        End Set
    End Property

    ''' <summary>
    ''' Compares only the eight texts, so changing Ja or Nein alone counts as unchanged. Call loadAH
    ''' or set Begruendung_Liste first, or the comparison throws.
    ''' </summary>
    Function istgeandert() As Boolean
        If MemoEdit1.Text = _orginhalt(0) And MemoEdit2.Text = _orginhalt(1) And
            MemoEdit3.Text = _orginhalt(2) And MemoEdit4.Text = _orginhalt(3) And
            MemoEdit5.Text = _orginhalt(4) And MemoEdit6.Text = _orginhalt(5) And
            MemoEdit7.Text = _orginhalt(6) And MemoEdit8.Text = _orginhalt(7) Then

            Return False
        Else
            Return True
        End If


    End Function
    Sub loadAH(IDAH As Integer)
        Dim con As String = My.Settings.TELTANOR_ConnectionString
        Dim sql As String = " Select
      [BRB_Vollstaendigkeit]
      ,[BRB_Eintritt]
      ,[BRB_Periodenabgrenzung]
      ,[BRB_Genauigkeit]
      ,[BRB_Kontentzuordnung]
      ,[BRB_Darstellung]
      ,[BRB_Begruendung_des_Kontrollrisikos]
      ,[BRB_Begruendung_IT_Risiko]
      ,[BRB_Auswirkung_auf_IT_Pruefung]
  FROM [TELTANOR].[dbo].[JAP_2_8_2_x_Inhalt_AH] where ID_AH = @IDAH"

        Try

            Using connection As New SqlConnection(con)
                connection.Open()
                Using readcommand As New SqlCommand(sql, connection)
                    ' The ID is passed as a SQL parameter rather than being joined into the query
                    ' text.
                    readcommand.Parameters.AddWithValue("@IDAH", IDAH)
                    Dim myreader As SqlDataReader = readcommand.ExecuteReader()

                    ' With no matching row, the fields stay empty, and that becomes the baseline.
                    ' With several rows, the last one wins.
                    MemoEdit1.Text = ""
                    MemoEdit2.Text = ""
                    MemoEdit3.Text = ""
                    MemoEdit4.Text = ""
                    MemoEdit5.Text = ""
                    MemoEdit6.Text = ""
                    MemoEdit7.Text = ""
                    MemoEdit8.Text = ""
                    CheckEditJa.CheckState = CheckState.Unchecked
                    CheckEditNein.CheckState = CheckState.Unchecked
                    If myreader.HasRows() Then
                        While (myreader.Read())

                            ' A NULL text column is shown as empty; a NULL flag leaves both boxes
                            ' unchecked.
                            MemoEdit1.Text = If(myreader.IsDBNull(0), "", myreader.GetString(0))
                            MemoEdit2.Text = If(myreader.IsDBNull(1), "", myreader.GetString(1))
                            MemoEdit3.Text = If(myreader.IsDBNull(2), "", myreader.GetString(2))
                            MemoEdit4.Text = If(myreader.IsDBNull(3), "", myreader.GetString(3))
                            MemoEdit5.Text = If(myreader.IsDBNull(4), "", myreader.GetString(4))
                            MemoEdit6.Text = If(myreader.IsDBNull(5), "", myreader.GetString(5))
                            MemoEdit7.Text = If(myreader.IsDBNull(6), "", myreader.GetString(6))
                            MemoEdit8.Text = If(myreader.IsDBNull(7), "", myreader.GetString(7))
                            ' Column 8 is the flag: True checks Ja, False checks Nein, and the
                            ' EditValueChanging handlers uncheck the other box. For example, a
                            ' first row with True followed by a second row with False ends with
                            ' only Nein checked.
                            If myreader.IsDBNull(8) Then
                                CheckEditJa.CheckState = CheckState.Unchecked
                                CheckEditNein.CheckState = CheckState.Unchecked
                            ElseIf myreader.GetBoolean(8) Then
                                CheckEditJa.CheckState = CheckState.Checked
                            Else
                                CheckEditNein.CheckState = CheckState.Checked
                            End If

                        End While
                    End If

                    myreader.Close()


                End Using
                connection.Close()

            End Using
        Catch ex As Exception
            ' An error while opening or reading only shows this message, and the fields keep
            ' whatever they held at that point.
            MsgBox("Fehler beim Auslesen.")
        End Try
        ' This runs after both success and failure, so the baseline matches what is on screen
        ' after loading and istgeandert starts out False.
        _orginhalt = Begruendung_Liste
    End Sub

    ''' <summary>
    ''' This runs before Nein's value changes, and checking Nein unchecks Ja. Unchecking Nein leaves
    ''' Ja alone, so both boxes can end up unchecked.
    ''' </summary>
    Private Sub CheckEdit1_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles CheckEditNein.EditValueChanging
        If e.NewValue Then

            CheckEditJa.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the Nein handler: checking Ja unchecks Nein, and unchecking Ja changes nothing else.
    ''' </summary>
    Private Sub CheckEdit2_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles CheckEditJa.EditValueChanging
        If e.NewValue Then

            CheckEditNein.CheckState = CheckState.Unchecked
        End If
    End Sub
End Class
