' Stand-in for Crystal Reports (a host), CrystalDecisions.Shared: parameters, their values and the export
' and paper settings the program names.
Namespace CrystalDecisions.Shared

    Public Interface IParameterField
        Property Name As String
        ReadOnly Property CurrentValues As ParameterValues
    End Interface

    Public Class ParameterValues
        Inherits List(Of ParameterValue)

        Friend Sub Setzen(wert As Object)
            Clear()
            Add(New ParameterDiscreteValue With {.Value = wert})
        End Sub
    End Class

    Public MustInherit Class ParameterValue
    End Class

    Public Class ParameterDiscreteValue
        Inherits ParameterValue
        Public Property Value As Object
    End Class

    Public Class ExportOptions
        Public Property ExportFormatType As ExportFormatType
    End Class

    Public Class RequestContext
    End Class

    Public Enum ExportFormatType
        NoFormat = 0
        CrystalReport = 1
        RichText = 2
        WordForWindows = 3
        Excel = 4
        PortableDocFormat = 5
        Text = 8
    End Enum

    Public Enum PaperOrientation
        DefaultPaperOrientation = 0
        Portrait = 1
        Landscape = 2
    End Enum

End Namespace
