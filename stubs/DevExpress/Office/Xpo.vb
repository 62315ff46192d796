' Stand-in for DevExpress.Xpo: the UnitOfWork component frmPDF's designer places; it holds nothing.
Imports System.ComponentModel

Namespace DevExpress.Xpo

    Public Class UnitOfWork
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
