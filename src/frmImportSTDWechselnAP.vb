' Lets the user drop a file onto a path box, then, on button click, stores that file's bytes and
' extension in one row of a module-specific Handbuch table. The row is matched by the ID given to
' the constructor, and the table name is built from the module string with closing brackets
' doubled. After the update the start form's tree is refreshed for that module and this form
' closes.
Imports System.Data.SqlClient
Imports TELTANOR.modFunction

Public Class frmImportSTDWechselnAP
    Private _Modul As String
    Private _ID As String


    Sub New(ID As Integer, Modul As String)
        _Modul = Modul
        ' The integer ID is held as a string and converted back with CInt in Save.
        _ID = ID
        InitializeComponent()
    End Sub

    Private Sub SimpleButton11_Click(sender As Object, e As EventArgs) Handles SimpleButton11.Click
        Save()

    End Sub

    Private Sub Save()
        Dim MyPreFix As String = ""
        Dim Zeilen As Integer

        Zeilen = 0

        Dim iD As Integer = CInt(_ID)
        Dim Modul As String = _Modul

        Dim objConnection As String = My.Settings.TELTANOR_ConnectionString
        ' For example, Modul "AP" gives the table [AP_Handbuch], and a null Modul gives
        ' [_Handbuch].
        Dim sqlString As String = String.Format("Update [{0}_Handbuch] Set Daten = @2, Endung=@3 where ID = @1", If(Modul, "").Replace("]", "]]"))

        Using cn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            cn.Open()
            Using cmd As New SqlCommand(sqlString, cn)

                Dim file As Byte() = modFunction.GetFile(TextEditPath.Text)
                Dim MyFilePfad As String() = TextEditPath.Text.Split("\"c)
                Dim MLastEntry As String = MyFilePfad(MyFilePfad.Count - 1)
                ' For example, "C:\x\plan.pdf" yields "pdf", and a name without a dot yields an
                ' empty string.
                Dim MEndung As String = System.IO.Path.GetExtension(MLastEntry).TrimStart("."c)

                cmd.Parameters.Clear()
                cmd.Parameters.Add("@1", SqlDbType.Int).Value = iD
                cmd.Parameters.Add("@2", SqlDbType.Image, file.Length).Value = file
                cmd.Parameters.Add("@3", SqlDbType.NVarChar).Value = MEndung


                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("ERROR")
                End Try
            End Using
            cn.Close()
        End Using

        frmStart.AnzeigeArbeitsplatz_Treerefresh(Modul)
        Me.Close()

    End Sub

    Private Sub TextEditPath_DragDrop(sender As Object, e As DragEventArgs) Handles TextEditPath.DragDrop
        Dim files As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())

        If files Is Nothing Then

        Else
            ' Only the first of several dropped files is taken.
            TextEditPath.Text = files(0)
        End If
    End Sub

    Private Sub TextEditPath_DragEnter(sender As Object, e As DragEventArgs) Handles TextEditPath.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Setting Copy here is what allows the DragDrop handler to receive the drop.
            e.Effect = DragDropEffects.Copy
        End If
    End Sub
End Class
