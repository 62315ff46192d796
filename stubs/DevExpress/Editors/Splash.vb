' Stand-in for DevExpress.XtraSplashScreen / XtraWaitForm: splash and wait forms as plain bookkeeping, nothing is shown.
Imports System.ComponentModel

Namespace DevExpress.XtraSplashScreen
    ' A splash form class; SendCommand hands commands to ProcessCommand of the instance ShowForm made.
    Public Class SplashScreen
        Inherits XtraEditors.XtraForm
        Public Overridable Sub ProcessCommand(cmd As [Enum], arg As Object)
        End Sub
    End Class

    Public Class SplashScreenManager
        Inherits Component
        Private Shared _default As SplashScreenManager
        Private ReadOnly formType As Type
        Private form As Form
        ''' <summary>
        ''' parentForm, useFadeIn and useFadeOut are ignored, and ClosingDelay is only stored.
        ''' DevExpress uses them for the owner form, the fade effects and the closing delay.
        ''' </summary>
        Public Sub New(parentForm As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            Me.formType = formType
        End Sub
        Public Property ClosingDelay As Integer
        Public ReadOnly Property IsSplashFormVisible As Boolean
            Get
                Return form IsNot Nothing
            End Get
        End Property
        Public Shared ReadOnly Property [Default] As SplashScreenManager
            Get
                Return _default
            End Get
        End Property

        ''' <summary>
        ''' This stub creates the form instance but never shows it. DevExpress displays a splash
        ''' form on a separate thread.
        ''' </summary>
        Public Shared Sub ShowForm(parentForm As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            _default = New SplashScreenManager(parentForm, formType, useFadeIn, useFadeOut)
            _default.form = DirectCast(Activator.CreateInstance(formType), Form)
        End Sub
        Public Shared Sub CloseForm(throwExceptionIfAlreadyClosed As Boolean)
            If _default Is Nothing OrElse _default.form Is Nothing Then
                If throwExceptionIfAlreadyClosed Then Throw New InvalidOperationException("Splash form is not shown.")
                Return
            End If
            _default.form.Dispose()
            _default.form = Nothing
            _default = Nothing
        End Sub
        Public Sub SendCommand(cmd As [Enum], arg As Object)
            Dim s = TryCast(form, SplashScreen)
            If s IsNot Nothing Then s.ProcessCommand(cmd, arg)
        End Sub

        ''' <summary>
        ''' As with ShowForm, the wait form is only created and never displayed, whereas DevExpress
        ''' shows it over the parent form.
        ''' </summary>
        Public Sub ShowWaitForm()
            If form Is Nothing Then form = If(formType Is Nothing, New XtraWaitForm.WaitForm, DirectCast(Activator.CreateInstance(formType), Form))
        End Sub
        Public Sub CloseWaitForm()
            If form Is Nothing Then Return
            form.Dispose()
            form = Nothing
        End Sub
        Public Sub SetWaitFormCaption(caption As String)
            Dim w = TryCast(form, XtraWaitForm.WaitForm)
            If w IsNot Nothing Then w.SetCaption(caption)
        End Sub
        Public Sub SetWaitFormDescription(description As String)
            Dim w = TryCast(form, XtraWaitForm.WaitForm)
            If w IsNot Nothing Then w.SetDescription(description)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraWaitForm
    Public Class WaitForm
        Inherits XtraEditors.XtraForm
        Public Overridable Sub SetCaption(caption As String)
            Text = caption
        End Sub
        Public Overridable Sub SetDescription(description As String)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Skins
    ' What a form's look comes from; the form's LookAndFeel.
    Public Interface ISkinProvider
    End Interface

    Public NotInheritable Class RectangleHelper
        Private Sub New()
        End Sub
        ' The rectangle of the given size centred in bounds.
        Public Shared Function GetCenterBounds(bounds As Rectangle, size As Size) As Rectangle
            Return New Rectangle(bounds.X + (bounds.Width - size.Width) \ 2, bounds.Y + (bounds.Height - size.Height) \ 2, size.Width, size.Height)
        End Function
    End Class
End Namespace

Namespace DevExpress.Skins.XtraForm
    ' Paints a form's title bar. Forms here keep the native title bar, so nothing calls the drawing members.
    Public Class FormPainter
        Private ReadOnly owner As Control
        Public Sub New(owner As Control, provider As ISkinProvider)
            Me.owner = owner
        End Sub
        Public ReadOnly Property Text As String
            Get
                Return owner.Text
            End Get
        End Property
        Public ReadOnly Property CaptionBounds As Rectangle
            Get
                Return New Rectangle(0, 0, owner.Width, SystemInformation.CaptionHeight)
            End Get
        End Property
        Public ReadOnly Property TextBounds As Rectangle
            Get
                Return CaptionBounds
            End Get
        End Property
        Protected Overridable Sub DrawBackground(cache As Utils.Drawing.GraphicsCache)
        End Sub
        Protected Overridable Sub DrawText(cache As Utils.Drawing.GraphicsCache)
        End Sub
        Protected Function GetDefaultAppearance() As Utils.AppearanceObject
            Return New Utils.AppearanceObject With {.Font = owner.Font, .ForeColor = owner.ForeColor}
        End Function
        Protected Sub DrawTextShadow(cache As Utils.Drawing.GraphicsCache, appearance As Utils.AppearanceObject, bounds As Rectangle)
        End Sub
    End Class
End Namespace
