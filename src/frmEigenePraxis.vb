Imports System.Data.SqlClient
''' <summary>
''' Edits the own practice, the Mandant row with Kanzlei = 1 in the given grid row.
''' </summary>
Public Class frmEigenePraxis
    ''' <summary>
    ''' Key of the Mandant row being edited, read from the grid's "Id" column.
    ''' </summary>
    Private _ID As Integer

    Public Sub New(myClickedHandle As Integer, GridView1 As DevExpress.XtraGrid.Views.Grid.GridView)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        _ID = CInt(GridView1.GetRowCellValue(myClickedHandle, "Id"))
        TextEditName.Text = GridView1.GetRowCellValue(myClickedHandle, "Name") & ""
        TextEditSitz.Text = GridView1.GetRowCellValue(myClickedHandle, "Sitz") & ""
        TextEditAdresse_str.Text = GridView1.GetRowCellValue(myClickedHandle, "Adresse_str") & ""
        TextEditAdresse_plz_ort.Text = GridView1.GetRowCellValue(myClickedHandle, "Adresse_plz_ort") & ""
        ' The raw cell value is taken, which may be DBNull; the save checks it.
        DateEditAbschlussstichtag.EditValue = GridView1.GetRowCellValue(myClickedHandle, "Abschlussstichtag")
        MemoEditKommentar.Text = GridView1.GetRowCellValue(myClickedHandle, "Kommentar") & ""
    End Sub

    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, LookAndFeel)
    End Function

    Private Sub frmEigenePraxis_Load(sender As Object, e As EventArgs) Handles Me.Load
        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor
    End Sub

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        ' check controls
        If TextEditName.Text.Trim.Length = 0 Then
            TextEditName.ErrorText = "Falsche Länge!"
            MsgBox("Bitte einen Namen eingeben.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' An empty date editor gives Nothing or DBNull, and both stop the save.
        If DateEditAbschlussstichtag.EditValue Is Nothing OrElse IsDBNull(DateEditAbschlussstichtag.EditValue) Then
            MsgBox("Bitte einen Abschlussstichtag eingeben.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The condition Kanzlei=1 means that an ID of another client updates no row, without
        ' raising an error.
        Dim strUpdate As String = "UPDATE [dbo].[Mandant] SET [Name]=@1,[Sitz]=@2,[Adresse_str]=@3,[Adresse_plz_ort]=@4,[Abschlussstichtag]=@5,[Kommentar]=@6 WHERE ID=@ID and Kanzlei=1"
        Using conn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            conn.Open()
            Using comm As New SqlCommand(strUpdate, conn)
                Try
                    ' Only the name is trimmed; the other texts are stored as entered.
                    comm.Parameters.Add("@1", SqlDbType.NVarChar).Value = TextEditName.Text.Trim
                    comm.Parameters.Add("@2", SqlDbType.NVarChar).Value = TextEditSitz.Text
                    comm.Parameters.Add("@3", SqlDbType.NVarChar).Value = TextEditAdresse_str.Text
                    comm.Parameters.Add("@4", SqlDbType.NVarChar).Value = TextEditAdresse_plz_ort.Text
                    ' EditValue has been checked above, so a date is passed here.
                    comm.Parameters.Add("@5", SqlDbType.DateTime).Value = DateEditAbschlussstichtag.EditValue
                    comm.Parameters.Add("@6", SqlDbType.NVarChar).Value = MemoEditKommentar.Text
                    comm.Parameters.Add("@ID", SqlDbType.Int).Value = _ID
                    comm.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern der Eigenen Praxis.")
                    My.Application.Log.WriteEntry("Fehler beim Speichern der Eigenen Praxis. " & ex.Message, TraceEventType.Error)
                    ' Leaving before DialogResult keeps the form open after an error.
                    Exit Sub
                End Try
            End Using
        End Using
        ' OK is reported only after the update has run without an exception.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
