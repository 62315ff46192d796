' Paints form captions with a fixed blue fill and a bold white title, vertically centred in the
' text area with a shadow under it.
Imports DevExpress.Skins
Imports DevExpress.Utils.Drawing
Imports DevExpress.Skins.XtraForm
Imports DevExpress.Utils
Imports System.Drawing

Public Class MyFormPainter
    Inherits FormPainter

    Private Shared ReadOnly TitleFont As New Font("Arial", 11.0F, FontStyle.Bold)

    Public Sub New(ByVal owner As System.Windows.Forms.Control, ByVal provider As DevExpress.Skins.ISkinProvider)
        MyBase.New(owner, provider)
    End Sub

    Protected Overrides Sub DrawBackground(ByVal cache As GraphicsCache)
        cache.FillRectangle(System.Drawing.Color.FromArgb(78, 109, 156), Me.CaptionBounds)
    End Sub
    Protected Overrides Sub DrawText(ByVal cache As GraphicsCache)
        ' Nothing to draw without a title or room for it.
        If String.IsNullOrEmpty(MyBase.Text) OrElse MyBase.TextBounds.IsEmpty Then Return
        Dim appearance As New DevExpress.Utils.AppearanceObject(Me.GetDefaultAppearance())
        appearance.Font = TitleFont
        appearance.ForeColor = Color.White
        appearance.TextOptions.Trimming = Trimming.EllipsisCharacter

        ' Width stays full and height is the measured text height, so centring is vertical only; a
        ' 30px area with 18px text starts 6px down.
        Dim bounds As Rectangle = DevExpress.Skins.RectangleHelper.GetCenterBounds(MyBase.TextBounds, New Size(MyBase.TextBounds.Width, appearance.CalcDefaultTextSize(cache.Graphics).Height))
        ' Shadow goes first so the title paints over it.
        Me.DrawTextShadow(cache, appearance, bounds)
        cache.DrawString(MyBase.Text, appearance.Font, appearance.GetForeBrush(cache), bounds, appearance.GetStringFormat())
    End Sub
End Class
