' Shows a comparison for the user's last mandant, a given year and a handbook database, loaded
' once in the constructor. On every resize the cancel button is kept near the panel's right edge
' and centred vertically; clicking it closes the form.
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports TELTANOR.Helper.PvP.Kommunikation

Public Class frmCheckAPAktuell
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, Me.LookAndFeel)
    End Function

    Public Sub New(Benutzer As Benutzer, DBName_Handbuch As String, Jahr As Integer)

        ' Dieser Aufruf ist erforderlich.
        InitializeComponent()

        ' Must follow InitializeComponent, which creates the comparison control.
        UcVergleichJHandbuchJAP1.load_vergleich(Benutzer.lastMandantID, Jahr, DBName_Handbuch)
        UcVergleichJHandbuchJAP1.Visible = True

    End Sub

    Private Sub frmCheckAPAktuell_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Private Sub frmCheckAPAktuell_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        ' For example, panel height 50 and button height 23 give 13.5, which CInt rounds to 14.
        BtnAbbrechen.Top = CInt((PanelControl1.Height - BtnAbbrechen.Height) / 2)
    End Sub


    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub
End Class
