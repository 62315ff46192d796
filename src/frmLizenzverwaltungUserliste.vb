' Shows the user and session records from the TELTANOR dataset in a read-only grid on a fixed-size
' dialog. When the form loads, it fills the User_Session and Session tables, then styles the OK
' button and the grid. Resizing the form keeps the OK button right-aligned, and clicking OK closes
' the dialog.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.DataAccess.Excel
Imports DevExpress.Data

Public Class frmLizenzverwaltungUserliste
    Public Sub New()
        InitializeComponent()
        ' A fixed border and no maximize or minimize buttons keep the dialog at its designed size.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False

    End Sub

    Private Sub frmLizenzverwaltungUserliste_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim fontstyle As FontStyle = (FontStyle.Bold)

        ' Both tables are filled before any grid styling, so the data is already in the dataset
        ' when the form first paints.
        Me.User_SessionTableAdapter.Fill(Me.TELTANORDataSet.User_Session)
        Me.SessionTableAdapter.Fill(Me.TELTANORDataSet.Session)

        '' normal
        btnOK.Appearance.BackColor = btnOkColor
        btnOK.Appearance.ForeColor = btnOKForeColor
        btnOK.Appearance.Font = btndFontOK

        Dim fontVerdana As New FontFamily("Verdana")
        ' Despite its name, font11 is bold 10-point Verdana and is used for the header and group
        ' rows; font12 is regular 10-point Verdana and is used for the data rows.
        Dim font11 As New Font(fontVerdana, 10.0F, fontstyle)
        Dim font12 As New Font(fontVerdana, 10.0F, FontStyle.Regular)

        ' ----------------------------
        ' Benutzer Steuerung
        ' ----------------------------
        GridView1.OptionsBehavior.Editable = False
        GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        GridView1.OptionsSelection.MultiSelect = True
        GridView1.RowHeight = 32

        GridView1.GroupRowHeight = 20
        GridView1.Appearance.GroupRow.Font = font11

        '' Kopfdaten
        GridView1.Appearance.Row.Font = font12
        GridView1.Appearance.Row.Options.UseFont = True
        GridView1.ColumnPanelRowHeight = 20
        GridView1.Appearance.HeaderPanel.Font = font11
        GridView1.OptionsView.ShowGroupPanel = False
        GridView1.OptionsMenu.EnableColumnMenu = False
        GridView1.OptionsMenu.EnableFooterMenu = False
        GridView1.OptionsMenu.EnableGroupPanelMenu = False
        GridView1.OptionsMenu.EnableGroupRowMenu = False
        GridView1.OptionsCustomization.AllowFilter = False
        GridView1.OptionsCustomization.AllowSort = False


    End Sub
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, LookAndFeel)
    End Function

    Private Sub frmLizenzverwaltungUserliste_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' This keeps the OK button 10 pixels from the panel's right edge; for example, a panel 400
        ' wide and a button 80 wide give Left = 310.
        BtnOK.Left = PanelControl1.Width - BtnOK.Width - 10
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Me.Close()
    End Sub

End Class
