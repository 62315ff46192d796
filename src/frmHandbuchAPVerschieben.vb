' Dialog that moves one handbook document to another folder of the module tree and can change its
' kind at the same time. The constructor stores the document's identity and preselects the kind,
' and Load fills the folder lookup. The accept button checks that a folder was chosen, runs
' speichereINDArbeitshilfe and closes. That method works inside one SQL transaction: it reads the
' chosen folder row from Baum, updates the IND_Handbuch row, takes the next ID_Index, deletes the
' document's tree rows with istSTD = 0 and inserts one new row under the folder. Besides the
' lookup and the kind combo, the save step reads only the fields set in the constructor.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public Class frmHandbuchAPVerschieben
   ''' <summary>
   ''' _ModulDBName and _ModulJahr restrict every Baum query to one module (the Modus column) and
   ''' one year (the Jahr column).
   ''' </summary>
   Private _ModulDBName As String
    Private _ModulJahr As String
    ''' <summary>
    ''' Read only to pick the icon number. The test is a lowercase substring check, so "DOCX" also
    ''' counts as "doc".
    ''' </summary>
    Private _Endung As String
    ''' <summary>
    ''' Key of the IND_Handbuch row, and also the Dokumente value that links tree rows to this
    ''' document.
    ''' </summary>
    Private _ID As Integer
    ''' <summary>
    ''' Becomes the Name of the new tree row and the tail of its Sortindex.
    ''' </summary>
    Private _Name As String
    Public Sub New(ByVal Name As String, ByVal ID As Integer, ByVal ModulDBName As String, ByVal ModulJahr As String, ByVal Art As String, ByVal Endung As String)
        _ModulDBName = ModulDBName
        _ModulJahr = ModulJahr
        _Endung = Endung
        _ID = ID
        _Name = Name
        InitializeComponent()
        ComboBoxEditArt.Properties.Items.Clear()
        ComboBoxEditArt.Properties.Items.Add("Arbeitshilfe")
        ComboBoxEditArt.Properties.Items.Add("Regelung")
        ComboBoxEditArt.Properties.Items.Add("Weitere Info")

        ' Maps the stored kind code onto the combo order built above: RE selects Regelung (1), AH
        ' selects Arbeitshilfe (0), and any other code selects Weitere Info (2). The save step
        ' maps these indices back to RE, AH or WI.
        Select Case UCase(Art)
            Case "RE"
                ComboBoxEditArt.SelectedIndex = 1
            Case "AH"
                ComboBoxEditArt.SelectedIndex = 0
            Case Else
                ComboBoxEditArt.SelectedIndex = 2
        End Select
    End Sub
    ' Create the skinned border form painter.
    Protected Overloads Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, MyBase.LookAndFeel)
    End Function

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Close()
    End Sub
    ''' <summary>
    ''' Reloads the dataset's Baum table for this module and year, then repaints the lookup editor.
    ''' </summary>
    Public Sub refresh_ModulTree()
        BaumTableAdapter.FillByModulJahrNurOrdner(Me.TELTANORDataSet.Baum, _ModulDBName, _ModulJahr)
        TreeListLookUpEdit1.Refresh()
    End Sub

    Private Sub frmHandbuchAPVerschieben_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        refresh_ModulTree()
    End Sub

    Private Sub speichereINDArbeitshilfe()
        ' The lookup's EditValue is used as the folder's Suchindex and its Text as the folder's
        ' Name. Both are matched against Baum below.
        Dim Ziel_Arbeitshilfe As String = TreeListLookUpEdit1.EditValue.ToString
        Dim Ziel_Zusammen As String = TreeListLookUpEdit1.Text

        Dim SQLcmdIDParent As String = "select [ID_Index], [Sortindex], [ROOT_Name] from Baum where Jahr = @Jahr and Modus = @Modus and Suchindex=@Suchindex and Name=@Name and Icon = 0"
        Dim ID_Index As String
        Dim NeueNummer As Integer
        Dim ID_Parent As String
        Dim root As String
        Dim art As String

        Dim Zahl As Integer

        Dim SQLcmd As String

        ' Picks the icon number from the kind and the extension. For example, ".xlsx" under
        ' Arbeitshilfe gives 10, and under Regelung it gives 9. An extension matching none of the
        ' tests gives 14. Weitere Info always gives 12, whatever the extension.
        Select Case ComboBoxEditArt.SelectedIndex
            Case 0
                art = "AH"
                If _Endung.ToLower.Contains("doc") Then
                    Zahl = 8
                ElseIf _Endung.ToLower.Contains("xls") Then
                    Zahl = 10
                ElseIf _Endung.ToLower.Contains("pdf") Then
                    Zahl = 12
                Else
                    Zahl = 14
                End If
            Case 1
                art = "RE"
                If _Endung.ToLower.Contains("doc") Then
                    Zahl = 7
                ElseIf _Endung.ToLower.Contains("xls") Then
                    Zahl = 9
                ElseIf _Endung.ToLower.Contains("pdf") Then
                    Zahl = 11
                Else
                    Zahl = 14
                End If
            Case 2
                art = "WI"
                Zahl = 12
        End Select

        SQLcmd = " Update [dbo].[IND_Handbuch] set [Art]=@Art, [Document_Index]=@Document_Index, [GroupCaptionName]=@GroupCaptionName where ID =@ID"

        Using DBConn As SqlConnection = New SqlConnection With {
            .ConnectionString = My.Settings.TELTANOR_ConnectionString
        }
            DBConn.Open()
            ' SqlClient requires every command on a connection with an open transaction to set its
            ' Transaction property, which is why each command below assigns tx.
            Dim tx As SqlTransaction = DBConn.BeginTransaction()


            Using cmd As SqlCommand = New SqlCommand With {
                        .Connection = DBConn,
                        .CommandType = CommandType.Text,
                        .CommandText = SQLcmdIDParent
                    }
                cmd.Parameters.AddWithValue("@Jahr", _ModulJahr)
                cmd.Parameters.AddWithValue("@Name", Ziel_Zusammen)
                cmd.Transaction = tx
                cmd.Parameters.AddWithValue("@Suchindex", Ziel_Arbeitshilfe)
                cmd.Parameters.AddWithValue("@Modus", _ModulDBName)
                ' Columns are read by position, so ID_Parent gets the folder's ID_Index, root gets
                ' its Sortindex and ID_Index gets its ROOT_Name. Only rows with Icon = 0 are
                ' matched. If several rows match, the values from the last row read are kept.
                Dim myReader = cmd.ExecuteReader()
                If myReader.HasRows = True Then
                    Do While myReader.Read = True
                        ID_Parent = myReader.GetInt32(0).ToString
                        root = myReader.GetString(1)
                        ID_Index = myReader.GetString(2)
                    Loop
                End If
                ' The reader has to be closed before the same command and connection run another
                ' statement, because a connection allows only one open reader by default.
                myReader.Close()

                ' The Art and GroupCaptionName update runs before the tree row is deleted
                ' and reinserted. All steps share one transaction, and a failed step rolls back
                ' the steps already done.
                cmd.CommandText = SQLcmd
                ' The folder query's parameters have to be cleared, because none of their names
                ' match the update's parameters.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@ID", _ID)
                cmd.Parameters.AddWithValue("@Art", art)
                cmd.Parameters.AddWithValue("@Document_Index", Ziel_Arbeitshilfe)
                ' The document takes over the folder's ROOT_Name as its group caption.
                cmd.Parameters.AddWithValue("@GroupCaptionName", ID_Index)
                Try
                    cmd.ExecuteScalar()

                Catch ex As Exception
                    MsgBox("Fehler beim Update von IND AP (Code IAP145).")
                    My.Application.Log.WriteEntry("Fehler beim Update von IND AP (Code IAP145, " + ex.Message + ")", TraceEventType.Error)
                    tx.Rollback()
                    Exit Sub
                End Try
            End Using

            ' The new ID_Index is one above the highest one in this module and year; for example,
            ' a maximum of 57 gives 58. It is read inside the transaction, before the delete and
            ' the insert.
            SQLcmdIDParent = "select max(ID_Index)+1 from Baum where Jahr = @Jahr and Modus=@Modul"
            Using cmd As SqlCommand = New SqlCommand With {
                        .Connection = DBConn,
                        .CommandType = CommandType.Text,
                        .CommandText = SQLcmdIDParent
                    }
                cmd.Parameters.AddWithValue("@Jahr", _ModulJahr)
                cmd.Parameters.AddWithValue("@Modul", _ModulDBName)
                cmd.Transaction = tx

                NeueNummer = Convert.ToInt32(cmd.ExecuteScalar)
            End Using

            ' Removes the document's current tree rows in this module and year, so the insert
            ' below leaves it as one node under the new folder. Rows with istSTD set are kept.
            SQLcmd = " Delete from [dbo].[Baum] where Jahr=@Jahr and Modus=@Modus and dokumente=@dokumente and istSTD = 0"
            Using cmd As SqlCommand = New SqlCommand With {
                    .Connection = DBConn,
                    .CommandType = CommandType.Text,
                    .CommandText = SQLcmd
                    }
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Jahr", _ModulJahr)
                cmd.Parameters.AddWithValue("@Modus", _ModulDBName)
                cmd.Parameters.AddWithValue("@dokumente", _ID)
                cmd.Transaction = tx

                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Löschenn (Code AH285).")
                    My.Application.Log.WriteEntry("Fehler beim Löschen (Code AH285, " + ex.Message + ")", TraceEventType.Error)
                    tx.Rollback()
                    Exit Sub
                End Try
            End Using

            SQLcmd = " INSERT INTO [dbo].[Baum]
           ([ID_Index]
           ,[SuchIndex]
           ,[Nummer]
           ,[Name]
           ,[Jahr]
           ,[Icon]
           ,[Modus]
           ,[Dokumente]
           ,[ID_Parent]
           ,[Sortindex]
           ,[ROOT_Name]
           ,[AktualisiertAm]
           ,[istSTD]
           ,[istSichtbar])
     VALUES
           (@ID_Index
           ,@SuchIndex
           ,@Nummer
           ,@Name
           ,@Jahr
           ,@Icon
           ,@Modus
           ,@Dokumente
           ,@ID_Parent
           ,@Sortindex
           ,@ROOT_Name
           ,@AktualisiertAm
           ,@istSTD
           ,@istSichtbar)"

            Using cmd As SqlCommand = New SqlCommand With {
                .Connection = DBConn,
                .CommandType = CommandType.Text,
                .CommandText = SQLcmd
                    }
                cmd.Parameters.AddWithValue("@ID_Index", NeueNummer)
                ' The same folder Suchindex fills both SuchIndex and Nummer of the new row.
                cmd.Parameters.AddWithValue("@SuchIndex", Ziel_Arbeitshilfe)
                cmd.Parameters.AddWithValue("@Nummer", Ziel_Arbeitshilfe)
                cmd.Parameters.AddWithValue("@Name", _Name)
                cmd.Parameters.AddWithValue("@Jahr", _ModulJahr)
                cmd.Parameters.AddWithValue("@Icon", Zahl)
                cmd.Parameters.AddWithValue("@Modus", _ModulDBName)
                cmd.Parameters.AddWithValue("@Dokumente", _ID)
                ' Links the new row to the folder through the folder's own ID_Index.
                cmd.Parameters.AddWithValue("@ID_Parent", ID_Parent)
                ' Sortindex is the folder's Sortindex with the document name appended; for
                ' example, "A01" and "Plan" give "A01Plan".
                cmd.Parameters.AddWithValue("@Sortindex", root + _Name)
                cmd.Parameters.AddWithValue("@ROOT_Name", ID_Index)
                cmd.Parameters.AddWithValue("@AktualisiertAm", System.DateTime.Now)
                ' CInt(False) is 0 in Visual Basic. This matches the delete's istSTD = 0 filter,
                ' so this row is removed again on the next move.
                cmd.Parameters.AddWithValue("@istSTD", CInt(False))
                cmd.Parameters.AddWithValue("@istSichtbar", 1)
                cmd.Transaction = tx

                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH285).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern (Code AH285, " + ex.Message + ")", TraceEventType.Error)
                    tx.Rollback()
                    Exit Sub
                End Try

            End Using
            ' Reached only when every step succeeded, because each catch rolls back and leaves the
            ' method before this point.
            tx.Commit()
            DBConn.Close()
        End Using

    End Sub
    Private Sub BtnUebernahme_Click(sender As Object, e As EventArgs) Handles BtnUebernahme.Click
        ' Without a chosen folder there is no Suchindex to look up, so saving is refused.
        If TreeListLookUpEdit1.EditValue Is Nothing Then
            MsgBox("Bitte einen Zielordner auswählen.")
            Exit Sub
        End If
        speichereINDArbeitshilfe()
        ' The dialog also closes after a caught and rolled-back error, because the save method
        ' reports such errors itself and then returns normally.
        Close()
    End Sub

End Class
