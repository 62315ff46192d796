' Lets the user pick a JPEG logo, previews it and converts its pixel size to centimetres using the
' image's horizontal resolution, then stores the file's bytes as a new row in the Logo table. The
' file-selection handler fills the form fields and sets _DateiPfad and _dirtyJPGFile, which the
' save handler checks before writing. Saving runs an optional reset of the default flag and the
' insert in one SQL transaction. Only when that succeeds does it refresh the logos on frmStart and
' close the form.
Imports DevExpress.Skins.XtraForm

Public Class frmLogoVerwalten
    ''' <summary>
    ''' True when the last chosen file decoded to a non-JPEG format; it is reset at the start of
    ''' each selection and blocks saving.
    ''' </summary>
    Dim _dirtyJPGFile As Boolean = False
    ''' <summary>
    ''' Path of the last successfully loaded file. It stays empty until a selection succeeds and is
    ''' not cleared when a later dialog is cancelled, so the earlier file would still be saved.
    ''' </summary>
    Dim _DateiPfad As String = ""
    Private Sub frmLogoVerwalten_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor
        ' Right-aligns Cancel with a 10 px margin, places OK 20 px to its left, and centres both
        ' buttons vertically in the panel.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20
        BtnAbbrechen.Top = (PanelControl1.Height - BtnAbbrechen.Height) / 2
        BtnAnmelden.Top = BtnAbbrechen.Top
    End Sub

    Protected Overrides Function CreateFormBorderPainter() As FormPainter
        Return New MyFormPainter(Me, Me.LookAndFeel)
    End Function
    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        _dirtyJPGFile = False
        Me.XtraOpenFileDialog1.InitialDirectory = "c:\"
        Me.XtraOpenFileDialog1.Filter = "jpg Dateien (*.jpg)|*.jpg"
        Me.XtraOpenFileDialog1.FileName = ""
        If Me.XtraOpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim resFilePath As String = XtraOpenFileDialog1.FileName

            '---open the file...---
            Dim fs As System.IO.Stream = XtraOpenFileDialog1.OpenFile()

            '---create a stream reader to read the file...---
            Using sr As New System.IO.StreamReader(fs)

                '---display the image selected by the user...---
                Dim Bildinfo As Image = Image.FromStream(fs)

                PictureBox1.Image = New Bitmap(Bildinfo)
                Dim HoeheBreite As SizeF = Bildinfo.PhysicalDimension
                Dim msgtxtHoehe As String = HoeheBreite.Height.ToString()
                Dim msgtxtBreite As String = HoeheBreite.Width.ToString()
                Dim dpix As Integer = Bildinfo.HorizontalResolution
                Dim depth_s As String = System.Drawing.Image.GetPixelFormatSize(Bildinfo.PixelFormat).ToString()
                ' Pixels per centimetre from the horizontal dots per inch, used for both axes; for
                ' raster images PhysicalDimension is in pixels. For example, 300 dpi gives 118.11,
                ' so a 1181 px wide image shows as 10.0 cm.
                Dim dpiCM As Double = Math.Round(dpix / 2.54, 2)

                TextEditBreite.Text = Math.Round(CDbl(msgtxtBreite) / dpiCM, 2).ToString() & vbCrLf
                TextEditHoehe.Text = Math.Round(CDbl(msgtxtHoehe) / dpiCM, 2).ToString() & vbCrLf

                ' Checks the decoded content rather than the file extension, so a PNG renamed to
                ' .jpg still counts as invalid.
                _dirtyJPGFile = Not Imaging.ImageFormat.Jpeg.Equals(Bildinfo.RawFormat)

                TextEditLogoName.Text = IO.Path.GetFileNameWithoutExtension(XtraOpenFileDialog1.FileName)
                _DateiPfad = XtraOpenFileDialog1.FileName
            End Using
        End If
    End Sub

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        ' Checks run in order: name, selected file, size limits, then image format; the first
        ' failure shows a message and stops.
        If TextEditLogoName.Text.Length < 1 Then
            MsgBox("Bitte geben Sie einen Logo-Namen ein.", MsgBoxStyle.Information)
            Exit Sub
        ElseIf _DateiPfad.Length < 1 Then
            MsgBox("Keine Gültige JPG Datei ausgewählt.", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextEditHoehe.Text > 2.5 Or TextEditBreite.Text > 10 Then
            MsgBox("Falsche Logo-Grösse. Bitte verwenden Sie nur JPEG Dateien mit höchstens 2,5 cm Höhe und 10 cm Breite", MsgBoxStyle.Information)
            Exit Sub
        ElseIf _dirtyJPGFile Then
            MsgBox("Keine Gültige JPG Datei ausgewählt.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Reads the file again from disk, so the stored bytes are the original file rather than
        ' the preview bitmap.
        Dim LogoBytes() As Byte = modFunction.GetFile(_DateiPfad)
        Using conn As New SqlClient.SqlConnection(Settings.Default.TELTANOR_ConnectionString)
            conn.Open()
            Dim tran As SqlClient.SqlTransaction = conn.BeginTransaction()

            ' Create Command
            Using cmd As New SqlClient.SqlCommand
                Dim sql As String = "UPDATE [Logo] set [STD] = 0"
                cmd.Connection = conn
                cmd.Transaction = tran
                cmd.CommandType = System.Data.CommandType.Text
                cmd.CommandText = sql
                ' When the new logo becomes the default, this first clears the flag on every
                ' existing row inside the same transaction, so after commit only the new row is
                ' the default.
                If CheckEditSTD.Checked Then
                    cmd.ExecuteNonQuery()
                End If

                sql = "insert into [Logo] ([Logo]
                              ,[Logoname]
                              ,[Eingespieltam]
                              ,[EingespieltVon]
                              ,[deleted]
                              ,[STD]
                              ) Values (@Logo,@Logoname,@Eingespieltam,@EingespieltVon,@deleted,@STD)"
                cmd.CommandText = sql
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@Logo", SqlDbType.Image, LogoBytes.Length).Value = LogoBytes
                cmd.Parameters.AddWithValue("@Logoname", TextEditLogoName.Text)
                cmd.Parameters.Add("@Eingespieltam", SqlDbType.DateTime).Value = Now()
                cmd.Parameters.Add("@EingespieltVon", SqlDbType.NVarChar).Value = frmStart.angemeldeterBenutzer.Kuerzel
                cmd.Parameters.Add("@deleted", SqlDbType.Bit).Value = False
                cmd.Parameters.Add("@STD", SqlDbType.Bit).Value = CheckEditSTD.Checked

                Try
                    cmd.ExecuteScalar()
                    tran.Commit()
                Catch ex As Exception
                    ' Rollback also undoes the default-flag reset. The form stays open so the user
                    ' can try again.
                    tran.Rollback()
                    MsgBox("Fehler beim Speichern des Logos.")
                    Exit Sub
                End Try
            End Using
            conn.Close()
        End Using

        ' Reached only after a successful commit, so the start form refreshes its logos with the
        ' new row in place.
        frmStart.LogosSpeichern()
        Me.Close()
    End Sub
End Class
