' Confirmation dialog whose public flag starts False and becomes True only when BtnAnmelden is
' clicked, so the caller reads it after the form closes.
Imports DevExpress.XtraEditors

Public Class frmCloseWordInfo
    Public bool_schliessenohneSpeichern As Boolean

    Public Sub New(ByRef schliessenohneSpeichern As Boolean)
        bool_schliessenohneSpeichern = schliessenohneSpeichern
        bool_schliessenohneSpeichern = False
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        SimpleLabelItem1.AppearanceItemCaption.Font = stdFont

        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor
        ' Right-aligns the buttons with a 10 px margin and a 20 px gap, e.g. panel width 300 and
        ' button width 80 give Left values 210 and 110.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20
        ' Centers both buttons vertically in the panel.
        BtnAbbrechen.Top = CInt((PanelControl1.Height - BtnAbbrechen.Height) / 2)
        BtnAnmelden.Top = BtnAbbrechen.Top


    End Sub

    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, LookAndFeel)
    End Function


    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        ' Closing here leaves the flag False.
        Me.Close()
    End Sub

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        bool_schliessenohneSpeichern = True
        Me.Close()
    End Sub
End Class
