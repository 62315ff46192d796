''' <summary>
''' Progress splash of DBBaumUpdate (frmStart.test_*): a text and a progress bar that the program
''' drives with SplashScreenManager.SendCommand.
''' </summary>
Public Class SplashScreenProgress
    Inherits DevExpress.XtraSplashScreen.SplashScreen

    Public Enum SplashScreenCommand
        SetProgress
        SetMax
        SetText
    End Enum

    Friend WithEvents LabelText As New Label With {.Dock = DockStyle.Top, .Height = 30, .TextAlign = ContentAlignment.MiddleCenter}
    Friend WithEvents ProgressBar1 As New ProgressBar With {.Dock = DockStyle.Bottom}

    Public Sub New()
        ClientSize = New Size(400, 60)
        Controls.Add(LabelText)
        Controls.Add(ProgressBar1)
    End Sub

    ''' <summary>
    ''' Runs once for each SendCommand; arg is an Integer for SetMax and SetProgress and a String
    ''' for SetText.
    ''' </summary>
    Public Overrides Sub ProcessCommand(ByVal cmd As [Enum], ByVal arg As Object)
        Select Case CType(cmd, SplashScreenCommand)
            Case SplashScreenCommand.SetMax
                ProgressBar1.Maximum = CInt(arg)
            Case SplashScreenCommand.SetProgress
                ' Clamped to Maximum so that an overshooting count does not throw; with Maximum
                ' 10, a value of 12 shows as 10.
                ProgressBar1.Value = Math.Min(CInt(arg), ProgressBar1.Maximum)
            Case SplashScreenCommand.SetText
                LabelText.Text = CStr(arg)
        End Select
    End Sub
End Class
