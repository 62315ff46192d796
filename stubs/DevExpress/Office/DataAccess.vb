' Stand-in for DevExpress.DataAccess (SqlDataSource, CustomSqlQuery, QueryParameter, MsSqlConnectionParameters): Fill runs the queries through System.Data.SqlClient.
Imports System.ComponentModel
Imports System.Configuration
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.DataAccess.ConnectionParameters

Namespace DevExpress.DataAccess

    ''' <summary>A value given as an expression, e.g. "?parID" for the report parameter parID.</summary>
    Public Class Expression
        Public Property ExpressionString As String
        Public Property ResultType As Type

        Public Sub New(expressionString As String, resultType As Type)
            Me.ExpressionString = expressionString
            Me.ResultType = resultType
        End Sub
    End Class

End Namespace

Namespace DevExpress.DataAccess.ConnectionParameters

    Public Enum MsSqlAuthorizationType
        Windows
        SqlServer
    End Enum

    Public MustInherit Class DataConnectionParametersBase
        Friend MustOverride Function ConnectionString() As String
    End Class

    Public Class MsSqlConnectionParameters
        Inherits DataConnectionParametersBase
        Public Property ServerName As String = ""
        Public Property DatabaseName As String = ""
        Public Property UserName As String = ""
        Public Property Password As String = ""
        Public Property AuthorizationType As MsSqlAuthorizationType = MsSqlAuthorizationType.Windows

        Friend Overrides Function ConnectionString() As String
            Dim b As New SqlConnectionStringBuilder With {.DataSource = ServerName, .InitialCatalog = DatabaseName}
            If AuthorizationType = MsSqlAuthorizationType.Windows Then
                b.IntegratedSecurity = True
            Else
                b.UserID = UserName
                b.Password = Password
            End If
            Return b.ConnectionString
        End Function
    End Class

End Namespace

Namespace DevExpress.DataAccess.Sql

    Public Class QueryParameter
        Public Property Name As String
        Public Property Type As Type = GetType(String)
        ''' <summary>A plain value or an Expression such as "?parID".</summary>
        Public Property Value As Object
        ''' <summary>The value as the designer stores it, used while Value is not set.</summary>
        Public Property ValueInfo As String
    End Class

    Public MustInherit Class SqlQuery
        Public Property Name As String
        Public ReadOnly Property Parameters As New List(Of QueryParameter)
    End Class

    Public Class CustomSqlQuery
        Inherits SqlQuery
        Public Property Sql As String
    End Class

    ''' <summary>The queries of a data source; each one gets a result table of its name.</summary>
    Public Class SqlQueryCollection
        Inherits ObjectModel.Collection(Of SqlQuery)
        Private ReadOnly _quelle As SqlDataSource

        Friend Sub New(quelle As SqlDataSource)
            _quelle = quelle
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As SqlQuery
            Get
                Return Me.FirstOrDefault(Function(q) q.Name = name)
            End Get
        End Property

        Public Sub AddRange(queries As IEnumerable(Of SqlQuery))
            For Each q In queries
                Add(q)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As SqlQuery)
            MyBase.InsertItem(index, item)
            _quelle.Tabelle(item.Name)
        End Sub
    End Class

    ''' <summary>The connection string a data source uses; set by the program or resolved on Fill.</summary>
    Public Class SqlDataConnection
        Public Property ConnectionString As String
    End Class

    ''' <summary>
    ''' Runs its queries against SQL Server and holds the results as tables named by the queries, to be bound
    ''' (IListSource, with the query name as DataMember). The connection is, in this order: the string the program
    ''' set on Connection; the application's connection string of the name ConnectionName (app.config); the
    ''' ConnectionParameters.
    ''' </summary>
    Public Class SqlDataSource
        Inherits Component
        Implements IListSource

        Friend ReadOnly Daten As New DataSet("SqlDataSource")

        Public Sub New()
            Queries = New SqlQueryCollection(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        Public Sub New(connectionParameters As DataConnectionParametersBase)
            Me.New()
            Me.ConnectionParameters = connectionParameters
        End Sub

        Public Property Name As String
        Public Property ConnectionName As String
        Public Property ConnectionParameters As DataConnectionParametersBase
        Public ReadOnly Property Connection As New SqlDataConnection
        Public ReadOnly Property Queries As SqlQueryCollection
        Public Property ResultSchemaSerializable As String

        Friend Function Tabelle(queryName As String) As DataTable
            If Not Daten.Tables.Contains(queryName) Then Daten.Tables.Add(queryName)
            Return Daten.Tables(queryName)
        End Function

        Friend Function Verbindung() As String
            If Not String.IsNullOrEmpty(Connection.ConnectionString) Then Return Connection.ConnectionString
            Dim eintrag = If(String.IsNullOrEmpty(ConnectionName), Nothing, ConfigurationManager.ConnectionStrings(ConnectionName))
            If eintrag IsNot Nothing Then Return eintrag.ConnectionString
            If ConnectionParameters IsNot Nothing Then Return ConnectionParameters.ConnectionString()
            Throw New InvalidOperationException("SqlDataSource '" & Name & "': connection '" & ConnectionName & "' not found.")
        End Function

        Public Sub Fill()
            FillMit(Nothing)
        End Sub

        ''' <summary>Fills at once; the task it gives back has already finished.</summary>
        Public Function FillAsync() As Threading.Tasks.Task
            Fill()
            Return Threading.Tasks.Task.FromResult(True)
        End Function

        ''' <summary>Reads the queries anew (the stand-in keeps no separate schema).</summary>
        Public Sub RebuildResultSchema()
            Fill()
        End Sub

        ''' <summary>Runs every query; parameter expressions "?name" are looked up through wert (a report's parameters).</summary>
        Friend Sub FillMit(wert As Func(Of String, Object))
            Using con As New SqlConnection(Verbindung())
                con.Open()
                For Each q In Queries.OfType(Of CustomSqlQuery)()
                    Using cmd As New SqlCommand(q.Sql, con)
                        For Each p In q.Parameters
                            cmd.Parameters.AddWithValue(If(p.Name.StartsWith("@"), p.Name, "@" & p.Name), If(ParameterWert(p, wert), DBNull.Value))
                        Next
                        Dim t = Tabelle(q.Name)
                        t.Clear()
                        Using da As New SqlDataAdapter(cmd)
                            da.Fill(t)
                        End Using
                    End Using
                Next
            End Using
        End Sub

        Private Shared Function ParameterWert(p As QueryParameter, wert As Func(Of String, Object)) As Object
            Dim ausdruck = TryCast(p.Value, Expression)
            If ausdruck IsNot Nothing Then
                Dim text = ausdruck.ExpressionString.Trim()
                If text.StartsWith("?") AndAlso wert IsNot Nothing Then Return wert(text.Substring(1))
                Return Nothing
            End If
            If p.Value IsNot Nothing Then Return p.Value
            If p.ValueInfo Is Nothing Then Return Nothing
            Return Convert.ChangeType(p.ValueInfo, p.Type, Globalization.CultureInfo.InvariantCulture)
        End Function

        Private ReadOnly Property ContainsListCollection As Boolean Implements IListSource.ContainsListCollection
            Get
                Return True
            End Get
        End Property

        Private Function GetList() As IList Implements IListSource.GetList
            Return CType(Daten, IListSource).GetList()
        End Function
    End Class

End Namespace
