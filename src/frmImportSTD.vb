' Creates a new version of a handbook record from an existing one. The constructor puts the source
' ID, module and year into text boxes. The first button lets the user pick a Word file into the
' path box, and the second runs save. Save copies the source row and stores the chosen file's
' bytes in the copy. It then moves that year's link and the matching tree entries from the old ID
' to the new one, all on a single open connection.
Imports System.Data.SqlClient
Public Class frmImportSTD
    ''' <summary>
    ''' Save reads these text boxes back and applies CInt to the ID and year, so both must hold
    ''' integers.
    ''' </summary>
    Sub New(ByVal ID As Integer, ByVal Modul As String, ByVal Jahr As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txtID.Text = ID.ToString
        txtJahr.Text = Jahr
        txtTabelle.Text = Modul
    End Sub
    Private Sub save()
        Dim con As String
        Dim sql As String
        Dim newID As Integer


        con = My.Settings.TELTANOR_ConnectionString

        ' Copies the listed columns of row @1 into a new row. Daten is not among them and is
        ' filled in by the next statement. SCOPE_IDENTITY returns the new row's identity, which
        ' ExecuteScalar reads back as newID.
        sql = "                insert into BILMOG_JAP_Handbuch(      
      [Dateiname]
      ,[Modul]
      ,[Art]
      ,[STD]
      ,[Document_Index]
      ,[Endung]
      ,[GueltigAb]
      ,[GueltigBis]
      ,[Eingespielt]
      ,[VersionUp]
      ,[VersionLo]
      ,[name]
      ,[letzteAenderung]
      ,[Logo]
      ,[Vorgaenger]) 
	  Select [Dateiname]
      ,[Modul]
      ,[Art]
      ,[STD]
      ,[Document_Index]
      ,[Endung]
      ,[GueltigAb]
      ,[GueltigBis]
      ,[Eingespielt]
      ,[VersionUp]
      ,[VersionLo]
      ,[name]
      ,[letzteAenderung]
      ,[Logo]
      ,[Vorgaenger] from BILMOG_JAP_Handbuch where ID = @1; SELECT SCOPE_IDENTITY()"

        ' The file is read before the connection opens, so a bad path fails before anything is
        ' written.
        Dim b As Byte() = GetFile(TextEditPath.Text)
        Using con2 As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)

            con2.Open()

            Using cmd As New SqlClient.SqlCommand(sql, con2)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@1", SqlDbType.Int).Value = CInt(txtID.Text)
                Try
                    newID = CInt(cmd.ExecuteScalar)
                Catch ex As Exception
                    ' Exiting here skips every later statement, so no update runs without a new
                    ' ID.
                    MsgBox("ERROR")
                    Exit Sub
                End Try

            End Using
            ' Replaces the copied Vorgaenger with the source ID. For example, copying row 5 into
            ' new row 12 sets row 12's Vorgaenger to 5.
            sql = "Update BILMOG_JAP_Handbuch Set Daten = @2, Vorgaenger = @3 where ID = @1"

            Using cmd As New SqlClient.SqlCommand(sql, con2)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@1", SqlDbType.Int).Value = newID
                cmd.Parameters.Add("@2", SqlDbType.Image, b.Length).Value = b
                cmd.Parameters.Add("@3", SqlDbType.Int).Value = CInt(txtID.Text)
                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("ERROR")
                    Exit Sub
                End Try
            End Using
            ' Only the link for the displayed year moves to the new row, so other years keep
            ' pointing at the old version.
            sql = "Update BILMOG_JAP_Handbuch_Jahr Set ID_Handbuch = @3 where ID_Handbuch = @1 and Jahr = @2"

            Using cmd As New SqlClient.SqlCommand(sql, con2)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@1", SqlDbType.Int).Value = CInt(txtID.Text)
                cmd.Parameters.Add("@2", SqlDbType.Int).Value = CInt(txtJahr.Text)
                cmd.Parameters.Add("@3", SqlDbType.Int).Value = newID
                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    ' Unlike the earlier steps, this only reports the error, and the tree update
                    ' below still runs.
                    MsgBox("ERROR")
                End Try
            End Using
            ' Tree nodes of the same module and year that referenced the old ID now reference the
            ' new one.
            sql = "Update Baum Set Dokumente = @4 where Modus = @1 and Jahr = @2 and Dokumente=@3"

            Using cmd As New SqlClient.SqlCommand(sql, con2)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@1", SqlDbType.NVarChar).Value = txtTabelle.Text
                cmd.Parameters.Add("@2", SqlDbType.Int).Value = CInt(txtJahr.Text)
                cmd.Parameters.Add("@3", SqlDbType.Int).Value = CInt(txtID.Text)
                cmd.Parameters.Add("@4", SqlDbType.Int).Value = newID
                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("ERROR")
                End Try
            End Using
            con2.Close()
        End Using
    End Sub

    Private Sub openDiag()
        Dim pzm As String = String.Empty
        Dim file As String = String.Empty

        Using dig As New OpenFileDialog
            dig.InitialDirectory = "c:\\"
            dig.Filter &= "Word Dateien (*.doc,*.docx)|*.doc;*.docx"
            dig.FilterIndex = 2
            dig.RestoreDirectory = True

            ' On cancel the path box keeps its previous value, which save will use.
            If dig.ShowDialog() = DialogResult.OK Then
                file = dig.FileName
                Me.TextEditPath.Text = file
            End If
        End Using
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        openDiag()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        save()
    End Sub
End Class
