' Stand-in for Crystal Reports (a host), CrystalDecisions.CrystalReports.Engine: a report holds the template
' name, the data source and the parameters the program hands it, and writes them out as text on export.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Public ReadOnly Property FileName As String = ""
        Public ReadOnly Property DataSource As Object
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property PrintOptions As New PrintOptions

        Public ReadOnly Property ParameterFields As ParameterFieldDefinitions
            Get
                Return DataDefinition.ParameterFields
            End Get
        End Property

        ''' <summary>Takes the template file; its layout is not read by this stand-in.</summary>
        Public Overridable Sub Load(filename As String, Optional openMethod As Object = Nothing)
            ' Only checks that the file exists, after turning backslashes into the local
            ' separator; unlike Crystal Reports, the template's layout, fields and parameters are
            ' never read.
            If Not File.Exists(filename.Replace("\"c, Path.DirectorySeparatorChar)) Then Throw New LoadSaveReportException("Load report failed: " & filename)
            _FileName = filename
        End Sub

        Public Sub SetDataSource(dataSource As Object)
            _DataSource = dataSource
        End Sub

        ''' <summary>
        ''' Unlike Crystal Reports, whose parameters come from the loaded template, an index or name
        ''' not yet seen adds a new parameter here.
        ''' </summary>
        Public Sub SetParameterValue(index As Integer, val As Object)
            ParameterFields.Feld(index).CurrentValues.Setzen(val)
        End Sub

        Public Sub SetParameterValue(name As String, val As Object)
            ParameterFields.Feld(name).CurrentValues.Setzen(val)
        End Sub

        ''' <summary>The report as text: its name, its parameters, then the rows of its data source.</summary>
        Public Function Berichtstext() As String
            Dim sb As New StringBuilder
            sb.AppendLine(If(TypeOf Me Is ReportClass, DirectCast(Me, ReportClass).ResourceName, FileName))
            For Each p In ParameterFields.Liste
                sb.AppendLine(p.Name & ": " & String.Join(", ", p.CurrentValues.OfType(Of ParameterDiscreteValue).Select(Function(v) Convert.ToString(v.Value))))
            Next
            Dim tabelle = If(TypeOf DataSource Is DataSet, DirectCast(DataSource, DataSet).Tables.Cast(Of DataTable).FirstOrDefault(), TryCast(DataSource, DataTable))
            If tabelle IsNot Nothing Then
                sb.AppendLine(String.Join(vbTab, tabelle.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each r As DataRow In tabelle.Rows
                    sb.AppendLine(String.Join(vbTab, r.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            ElseIf TypeOf DataSource Is IEnumerable Then
                For Each o In DirectCast(DataSource, IEnumerable)
                    sb.AppendLine(Convert.ToString(o))
                Next
            End If
            Return sb.ToString()
        End Function

        Public Sub ExportToDisk(formatType As ExportFormatType, fileName As String)
            ' Ignores formatType: every export is the plain text of Berichtstext, whatever format
            ' Crystal Reports would have written.
            File.WriteAllText(fileName.Replace("\"c, Path.DirectorySeparatorChar), Berichtstext())
        End Sub

        ''' <summary>
        ''' Empty here, while Crystal Reports releases the loaded report.
        ''' </summary>
        Public Sub Close()
        End Sub
    End Class

    ''' <summary>A report compiled into the program (a designer class); its template is named by ResourceName.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String = ""
        Public Overridable Property FullResourceName As String = ""
        Public Overridable Property NewGenerator As Boolean
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New ParameterFieldDefinitions
    End Class

    ''' <summary>The report's parameters; one comes into being when the program first addresses it.</summary>
    Public Class ParameterFieldDefinitions
        Implements IEnumerable
        Friend ReadOnly Liste As New List(Of ParameterFieldDefinition)

        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As ParameterFieldDefinition
            Get
                Return Feld(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As ParameterFieldDefinition
            Get
                Return Feld(name)
            End Get
        End Property

        Friend Function Feld(index As Integer) As ParameterFieldDefinition
            While Liste.Count <= index
                Liste.Add(New ParameterFieldDefinition With {.Name = "Parameter" & (Liste.Count + 1)})
            End While
            Return Liste(index)
        End Function

        Friend Function Feld(name As String) As ParameterFieldDefinition
            Dim p = Liste.FirstOrDefault(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
            If p Is Nothing Then
                p = New ParameterFieldDefinition With {.Name = name}
                Liste.Add(p)
            End If
            Return p
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Liste.GetEnumerator()
        End Function
    End Class

    Public Class ParameterFieldDefinition
        Implements IParameterField
        Public Property Name As String Implements IParameterField.Name
        Public ReadOnly Property CurrentValues As New ParameterValues Implements IParameterField.CurrentValues
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class Sections
        Private ReadOnly _liste As New List(Of Section)

        Public ReadOnly Property Count As Integer
            Get
                Return _liste.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Section
            Get
                ' Sections are made up on first use rather than taken from a template, so
                ' SuppressSection changes no output here.
                While _liste.Count <= index
                    _liste.Add(New Section With {.Name = "Section" & (_liste.Count + 1)})
                End While
                Return _liste(index)
            End Get
        End Property
    End Class

    Public Class Section
        Public Property Name As String
        Public Property SuppressSection As Boolean
    End Class

    Public Class PrintOptions
        Public Property PaperOrientation As PaperOrientation
        Public Property PrinterName As String = ""
    End Class

    Public Class LoadSaveReportException
        Inherits Exception

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
