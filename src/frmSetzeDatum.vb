' Lets a user view and set the release, review and QS initials and dates for one Arbeitshilfen
' row, identified by the ID passed to the constructor. On load, the kuerzel column of the USER
' table fills all three initials drop-downs, and then the row's stored values are shown. Shortcut
' buttons either stamp a section with the logged-in user's kuerzel and the current time or clear
' it. Saving checks that each section has both initials and a date or neither, and that review and
' QS both need a release. It then writes every field in one UPDATE and flags the start form to
' refresh.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.Skins
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Office.PInvoke.Win32
Imports DevExpress.XtraEditors.Repository

Public Class frmSetzeDatum

    ''' <summary>
    ''' Row ID set once in the constructor; both the load query and the UPDATE filter on it.
    ''' </summary>
    Private _AP_ID As Integer

    Public Sub New(ByVal AP_ID As Integer)
        _AP_ID = AP_ID
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Border painting is handed to MyFormPainter, built with this form and its LookAndFeel.
    ''' </summary>
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, Me.LookAndFeel)
    End Function

    ''' <summary>
    ''' Styles the buttons and editors, then opens one connection for two reads in turn: first the
    ''' user list for the drop-downs, then the stored values of the row.
    ''' </summary>
    Private Sub frmSetzeDatum_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor
        SimpleLabelItem1.AppearanceItemCaption.Font = stdFont
        SimpleLabelItem2.AppearanceItemCaption.Font = stdFont
        SimpleLabelItem3.AppearanceItemCaption.Font = stdFont
        SimpleLabelItem4.AppearanceItemCaption.Font = stdFont
        ComboBoxEditFreigegebenvon.Font = stdFont
        ComboBoxEditDurchgesehenvon.Font = stdFont
        ComboBoxEditQSvon.Font = stdFont
        DateEditFreigegeben.Font = stdFont
        DateEditDurchgesehen.Font = stdFont
        DateEditQS.Font = stdFont
        ComboBoxEditFreigegebenvon.Properties.AppearanceDropDown.Font = stdFont
        ComboBoxEditDurchgesehenvon.Properties.AppearanceDropDown.Font = stdFont
        ComboBoxEditQSvon.Properties.AppearanceDropDown.Font = stdFont

        Dim connectionString As String = My.Settings.TELTANOR_ConnectionString
        Dim captionString As String = "select letzteAenderung, FreigabeAM, FreigabeVon, DurchgesehenAm, DurchgesehenVon, QSAm, QSVon, Logo, Erstelltvon, ErstelltAm, gesperrt, gesperrtVon 
                                , gesperrtAm, Kommentar, letzteAenderungVon from Arbeitshilfen where ID = @ID"

        Dim strsql As String = "SELECT id,kuerzel FROM [USER]"

        Using conn As New SqlConnection(connectionString)

            conn.Open()

            Using cmd As New SqlCommand(strsql, conn)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@ID", SqlDbType.Int).Value = _AP_ID
                Dim rdr As SqlDataReader = cmd.ExecuteReader()
                ' With no users, the three drop-downs stay without items.
                If rdr.HasRows Then

                    While rdr.Read
                        ComboBoxEditFreigegebenvon.Properties.Items.Add(rdr.GetString(1))
                        ComboBoxEditDurchgesehenvon.Properties.Items.Add(rdr.GetString(1))
                        ComboBoxEditQSvon.Properties.Items.Add(rdr.GetString(1))
                    End While
                End If
                rdr.Close()
            End Using

            Using cmd As New SqlCommand(captionString, conn)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@ID", SqlDbType.Int).Value = _AP_ID
                Dim rdr As SqlDataReader = cmd.ExecuteReader()
                If rdr.HasRows Then

                    ' Ordinals follow the select list: 0 letzteAenderung, 3 DurchgesehenAm, 4
                    ' DurchgesehenVon, 5 QSAm, 6 QSVon, 14 letzteAenderungVon. Each column is
                    ' tested with IsDBNull first because GetDateTime and GetString throw on NULL,
                    ' so a NULL column leaves its editor empty.
                    While rdr.Read
                        If rdr.IsDBNull(0) = False Then
                            ' The release date editor shows letzteAenderung; when a release is
                            ' set, the save writes that column with the same day as FreigabeAM.
                            DateEditFreigegeben.EditValue = rdr.GetDateTime(0)
                        End If
                        If rdr.IsDBNull(14) = False Then
                            ' The release initials come from letzteAenderungVon, which the save
                            ' fills with the same text as FreigabeVon.
                            ComboBoxEditFreigegebenvon.Text = rdr.GetString(14)
                        End If
                        If rdr.IsDBNull(3) = False Then
                            DateEditDurchgesehen.EditValue = rdr.GetDateTime(3)
                        End If
                        If rdr.IsDBNull(4) = False Then
                            ComboBoxEditDurchgesehenvon.Text = rdr.GetString(4)
                        End If
                        If rdr.IsDBNull(5) = False Then
                            DateEditQS.EditValue = rdr.GetDateTime(5)
                        End If
                        If rdr.IsDBNull(6) = False Then
                            ComboBoxEditQSvon.Text = rdr.GetString(6)
                        End If
                    End While
                End If
                rdr.Close()
            End Using
            conn.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Stamps the release section with the logged-in user's kuerzel and the current date and time.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ComboBoxEditFreigegebenvon.Text = frmStart.angemeldeterBenutzer.Kuerzel
        DateEditFreigegeben.EditValue = Now()
    End Sub

    ''' <summary>
    ''' Clears the release section; EditValue Nothing counts as no date in the save checks, and the
    ''' save then writes NULL.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ComboBoxEditFreigegebenvon.Text = ""
        DateEditFreigegeben.EditValue = Nothing
    End Sub

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The rules run in order, and the first one that fails shows a message and leaves without
    ''' writing, with the form still open.
    ''' </summary>
    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click

        If Trim(ComboBoxEditFreigegebenvon.Text) = "" Then
            ' Len of Nothing is 0, so a cleared editor counts as no date, while any set date gives
            ' a non-zero length. Initials without a date, or a date without initials, are
            ' rejected.
            If Len(DateEditFreigegeben.EditValue) <> 0 Then
                MsgBox("Bitte gültiges Kürzel eingeben!", vbCritical)
                Exit Sub
            End If
        Else
            If DateEditFreigegeben.EditValue = Nothing Then
                MsgBox("Bitte gültiges Datum eingeben!", vbCritical)
                Exit Sub
            End If
        End If

        If Trim(ComboBoxEditDurchgesehenvon.Text) = "" Then
            If Len(DateEditDurchgesehen.EditValue) <> 0 Then
                MsgBox("Bitte gültiges Kürzel eingeben!", vbCritical)
                Exit Sub
            End If
        Else
            If DateEditDurchgesehen.EditValue = Nothing Then
                MsgBox("Bitte gültiges Datum eingeben!", vbCritical)
                Exit Sub
            End If
        End If

        If Trim(ComboBoxEditQSvon.Text) = "" Then
            If Len(DateEditQS.EditValue) <> 0 Then
                MsgBox("Bitte gültiges Kürzel eingeben!", vbCritical)
                Exit Sub
            End If
        Else
            If DateEditQS.EditValue = Nothing Then
                MsgBox("Bitte gültiges Datum eingeben!", vbCritical)
                Exit Sub
            End If
        End If

        ' A QS entry needs a release entry; the next check applies the same rule to review.
        If Trim(ComboBoxEditQSvon.Text) <> "" And Trim(ComboBoxEditFreigegebenvon.Text) = "" Then
            MsgBox("QS ohne Freigabe nicht möglich!", vbCritical)
            Exit Sub
        End If

        If Trim(ComboBoxEditDurchgesehenvon.Text) <> "" And Trim(ComboBoxEditFreigegebenvon.Text) = "" Then
            MsgBox("Durchsicht ohne Freigabe nicht möglich!", vbCritical)
            Exit Sub
        End If

        ' One statement rewrites all three sections plus the change stamps and prozent for the row
        ' with this ID.
        Dim captionString As String = "Update Arbeitshilfen set 
                                    letzteAenderung_AH = @letzteAenderung_AH
                                    ,letzteAenderung = @letzteAenderung
                                    ,FreigabeAM = @FreigabeAM
                                    ,FreigabeVon = @FreigabeVon
                                    ,DurchgesehenAm = @DurchgesehenAm
                                    ,DurchgesehenVon = @DurchgesehenVon
                                    ,QSAm = @QSAm
                                    ,QSVon = @QSVon
                                    ,letzteAenderungVon = @letzteAenderungVon
                                    ,prozent = @prozent
                                    where ID =@ID"

        Dim connectionString As String = My.Settings.TELTANOR_ConnectionString
        Dim strsql As String = "SELECT id,kuerzel FROM [USER]"

        Using conn As New SqlConnection(connectionString)

            conn.Open()

            Using cmd As New SqlCommand(captionString, conn)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@ID", SqlDbType.Int).Value = _AP_ID
                ' letzteAenderung_AH always receives the time of the save, whichever sections
                ' changed.
                cmd.Parameters.Add("@letzteAenderung_AH", SqlDbType.DateTime).Value = Now()
                cmd.Parameters.Add("@FreigabeVon", SqlDbType.NVarChar).Value = ComboBoxEditFreigegebenvon.Text
                ' The last-changer column takes the release initials, so with no release it is
                ' written as an empty string.
                cmd.Parameters.Add("@letzteAenderungVon", SqlDbType.NVarChar).Value = ComboBoxEditFreigegebenvon.Text

                ' Without release initials, FreigabeAM and letzteAenderung become NULL and prozent
                ' 33; with them, prozent becomes 100.
                If Trim(ComboBoxEditFreigegebenvon.Text) = "" Then
                    cmd.Parameters.Add("@FreigabeAM", SqlDbType.DateTime).Value = DBNull.Value
                    cmd.Parameters.Add("@letzteAenderung", SqlDbType.DateTime).Value = DBNull.Value
                    cmd.Parameters.Add("@prozent", SqlDbType.Int).Value = 33
                Else
                    cmd.Parameters.Add("@FreigabeAM", SqlDbType.DateTime).Value = DateEditFreigegeben.EditValue
                    ' Joins the chosen release day with the current clock time, then parses the
                    ' result back with CDate. For example, release day D saved at 14:30:15 gives D
                    ' 14:30:15.
                    cmd.Parameters.Add("@letzteAenderung", SqlDbType.DateTime).Value = CDate(CDate(DateEditFreigegeben.EditValue).ToString("dd.MM.yyyy") & " " & Now().ToString("HH:mm:ss"))
                    cmd.Parameters.Add("@prozent", SqlDbType.Int).Value = 100
                End If

                cmd.Parameters.Add("@DurchgesehenVon", SqlDbType.NVarChar).Value = ComboBoxEditDurchgesehenvon.Text
                ' Empty review initials store NULL as the review date; the checks above ensure the
                ' date is set whenever initials are.
                If Trim(ComboBoxEditDurchgesehenvon.Text) = "" Then
                    cmd.Parameters.Add("@DurchgesehenAm", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    cmd.Parameters.Add("@DurchgesehenAm", SqlDbType.DateTime).Value = DateEditDurchgesehen.EditValue
                End If
                cmd.Parameters.Add("@QSVon", SqlDbType.NVarChar).Value = ComboBoxEditQSvon.Text
                If Trim(ComboBoxEditQSvon.Text) = "" Then
                    cmd.Parameters.Add("@QSAm", SqlDbType.DateTime).Value = DBNull.Value
                Else
                    cmd.Parameters.Add("@QSAm", SqlDbType.DateTime).Value = DateEditQS.EditValue
                End If
                ' Finally sets the refresh flag even when the UPDATE throws. After the error
                ' message, the form still closes below.
                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler: " & ex.Message)
                Finally
                    frmStart.AHAnzeigeRefresh = True
                End Try
            End Using
            conn.Close()
        End Using

        Me.Close()
    End Sub

    Private Sub frmSetzeDatum_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Right-aligns the buttons in PanelControl1 and centers them vertically. With a panel 400
        ' wide and both buttons 80 wide, Cancel sits at 310 and OK at 400-80-10-80-20 = 210.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20
        BtnAbbrechen.Top = (PanelControl1.Height - BtnAbbrechen.Height) / 2
        BtnAnmelden.Top = BtnAbbrechen.Top
    End Sub

    ''' <summary>
    ''' Stamps the review section with the logged-in user's kuerzel and the current time.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        ComboBoxEditDurchgesehenvon.Text = frmStart.angemeldeterBenutzer.Kuerzel
        DateEditDurchgesehen.EditValue = Now()
    End Sub

    ''' <summary>
    ''' Clears the review section so it saves as empty initials and a NULL date.
    ''' </summary>
    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        ComboBoxEditDurchgesehenvon.Text = ""
        DateEditDurchgesehen.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Stamps the QS section with the logged-in user's kuerzel and the current time; saving still
    ''' needs a release.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ComboBoxEditQSvon.Text = frmStart.angemeldeterBenutzer.Kuerzel
        DateEditQS.EditValue = Now()
    End Sub

    ''' <summary>
    ''' Clears the QS section so it saves as empty initials and a NULL date.
    ''' </summary>
    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        ComboBoxEditQSvon.Text = ""
        DateEditQS.EditValue = Nothing
    End Sub
End Class
