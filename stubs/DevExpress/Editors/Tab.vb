' Stand-in for DevExpress.XtraTab, XtraTabbedMdi and Data.WcfLinq: a tab control is a TabControl; the MDI tab manager and
' the server-mode source only keep what the designer sets.
Imports System.ComponentModel

Namespace DevExpress.XtraTab
    Public Class XtraTabPage
        Inherits TabPage
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property
        ''' <summary>
        ''' This stub only stores the value, so tab headers stay visible whatever it is. DevExpress
        ''' hides them when it is False.
        ''' </summary>
        Public Property ShowTabHeader As Utils.DefaultBoolean = Utils.DefaultBoolean.Default
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTabbedMdi
    Public Class XtraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property MdiParent As Form
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.Data.WcfLinq
    Public Class WcfServerModeSource
        Inherits Component
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
