' A dialog for picking one logo from the Logo table and assigning it to the Arbeitshilfen rows
' whose IDs are passed to the constructor. On load it fills the combo with the names of
' non-deleted logos and preselects the logo name of the first ID's Arbeitspapier. Each change of
' the combo looks up the matching logo ID into _LogoID and shows the JPEG named after that ID from
' the logo folder. Confirming writes _LogoID to every listed row. Closing the dialog disposes the
' preview image.
Imports System.Data.SqlClient
Imports System.IO

Public Class frmLogoAuswaehlen
    ''' <summary>
    ''' IDs of the Arbeitshilfen rows to update; it needs at least one entry, since Load calls First
    ''' on it.
    ''' </summary>
    Private _myIDs As List(Of Integer)
    ''' <summary>
    ''' Set on each combo change and stays 0 until a name has been looked up.
    ''' </summary>
    Private _LogoID As Integer = 0
    Sub New(IDs As List(Of Integer))
        _myIDs = IDs
        InitializeComponent()
    End Sub
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, LookAndFeel)
    End Function
    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub LadeCombo()
        Dim strConnString As String = My.Settings.TELTANOR_ConnectionString
        Dim strSQL = "Select Logoname, ID from Logo where deleted = 0"
        Using con As New SqlConnection(strConnString)
            con.Open()
            Using cmd As New SqlCommand(strSQL, con)
                Dim rd As SqlDataReader = cmd.ExecuteReader
                If rd.HasRows Then
                    ' Only the names are added and the ID column is ignored, so the ID is looked
                    ' up again by name when a name is chosen.
                    Do While rd.Read
                        Me.ComboBoxEditLogoName.Properties.Items.Add(rd.GetString(0))
                    Loop
                End If
            End Using
            con.Close()
        End Using
    End Sub

    Private Sub frmLogoAuswaehlen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LadeCombo()
        Dim objAHLt As New Arbeitspapier(CStr(_myIDs.First), frmStart.angemeldeterBenutzer)
        ' Assigning EditValue raises EditValueChanged, which loads the ID and preview for the
        ' preselected logo.
        Me.ComboBoxEditLogoName.EditValue = objAHLt.Logoname
        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor
        ' Places Cancel 10 px from the panel's right edge and OK 20 px to its left, both centered
        ' vertically. For example, with a 400 px panel and 100 px buttons, Cancel sits at 290 and
        ' OK at 170.
        Me.BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        Me.BtnAnmelden.Left = Me.BtnAbbrechen.Left - Me.BtnAnmelden.Width - 20
        Me.BtnAbbrechen.Top = CInt((PanelControl1.Height - BtnAbbrechen.Height) / 2)
        Me.BtnAnmelden.Top = Me.BtnAbbrechen.Top
    End Sub

    Private Sub ComboBoxEditLogoName_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEditLogoName.EditValueChanged

        Dim strConnString As String = My.Settings.TELTANOR_ConnectionString
        Dim strSQL = "Select ID from Logo where Logoname = @1 and deleted = 0"
        Using con As New SqlConnection(strConnString)
            con.Open()
            Using cmd As New SqlCommand(strSQL, con)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@1", SqlDbType.NVarChar).Value = Me.ComboBoxEditLogoName.Text
                ' If no row matches, ExecuteScalar returns Nothing and Convert turns it into 0. If
                ' names are duplicated, the first ID the server returns wins.
                _LogoID = Convert.ToInt32(cmd.ExecuteScalar)
            End Using
            con.Close()
        End Using

        Dim ImagePath As String = QSSUSERpathLogo & "\" & _LogoID.ToString & ".jpg"

        ' The image is detached before it is disposed, so the PictureBox never paints a disposed
        ' image.
        Dim oldImage As Image = PictureBox1.Image
        PictureBox1.Image = Nothing
        If oldImage IsNot Nothing Then oldImage.Dispose()

        If File.Exists(ImagePath) Then
            Using objReader As New StreamReader(ImagePath)
                ' Image.FromFile keeps the file locked until the image is disposed, which is why
                ' the old image is released on every change and on close.
                Dim myImage As Image = Image.FromFile(ImagePath)
                PictureBox1.Image = myImage

                Dim dimensions As SizeF = myImage.PhysicalDimension
                Dim height As String = dimensions.Height.ToString
                Dim width As String = dimensions.Width.ToString

                Dim pxSize As Integer = CInt(myImage.HorizontalResolution)
                Dim bitsPerPixel As String = (Image.GetPixelFormatSize(myImage.PixelFormat)).ToString
                Dim CmSize As Double = Math.Round((pxSize / 2.54), 2)
            End Using
        End If
    End Sub

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        Dim strConnString As String = My.Settings.TELTANOR_ConnectionString
        ' The IDs are joined into literal text, so {3,7} becomes "where ID in (3,7)". Only the
        ' logo value is passed as a parameter.
        Dim myIDsString As String = String.Join(",", _myIDs.ToArray())
        Dim strSQL As String = String.Format("Update Arbeitshilfen set Logo = @Logo where ID in ({0})", myIDsString)

        Using con As New SqlConnection(strConnString)
            con.Open()
            Using cmd As New SqlCommand(strSQL, con)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@Logo", SqlDbType.Int).Value = _LogoID
                cmd.ExecuteNonQuery()
            End Using
            con.Close()
        End Using
        Me.Close()
    End Sub

    ''' <summary>
    ''' Releases the last preview image and its file lock when the dialog closes.
    ''' </summary>
    Private Sub frmLogoAuswaehlen_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Dim oldImage As Image = PictureBox1.Image
        PictureBox1.Image = Nothing
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub
End Class
