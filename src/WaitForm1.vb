''' <summary>
''' The program's wait form (SplashScreenManager1.ShowWaitForm): shows the description the program
''' sets with SetWaitFormDescription.
''' </summary>
Public Class WaitForm1
    Inherits DevExpress.XtraWaitForm.WaitForm

    Friend WithEvents LabelBeschreibung As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Text = "Bitte warten ..."}

    Public Sub New()
        ClientSize = New Size(300, 70)
        Controls.Add(LabelBeschreibung)
    End Sub

    Public Overrides Sub SetDescription(ByVal description As String)
        LabelBeschreibung.Text = description
    End Sub
End Class
