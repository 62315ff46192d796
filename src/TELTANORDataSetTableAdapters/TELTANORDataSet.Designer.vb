Namespace TELTANORDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class PruefungsstrategieTabelleTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "PruefungsstrategieTabelle"
            tableMapping.ColumnMappings.Add("ID_VORLAGE", "ID_VORLAGE")
            tableMapping.ColumnMappings.Add("Nummer", "Nummer")
            tableMapping.ColumnMappings.Add("Reihenfolge", "Reihenfolge")
            tableMapping.ColumnMappings.Add("AHIndex", "AHIndex")
            tableMapping.ColumnMappings.Add("Name", "Name")
            tableMapping.ColumnMappings.Add("Name08", "Name08")
            tableMapping.ColumnMappings.Add("0", "0")
            tableMapping.ColumnMappings.Add("1", "1")
            tableMapping.ColumnMappings.Add("2", "2")
            tableMapping.ColumnMappings.Add("3", "3")
            tableMapping.ColumnMappings.Add("Prueffeld", "Prueffeld")
            tableMapping.ColumnMappings.Add("Postenwesentlichkeit_VORLAGE", "Postenwesentlichkeit_VORLAGE")
            tableMapping.ColumnMappings.Add("Gesamtrisiko_VORLAGE", "Gesamtrisiko_VORLAGE")
            tableMapping.ColumnMappings.Add("Format", "Format")
            tableMapping.ColumnMappings.Add("Reihenfolge2", "Reihenfolge2")
            tableMapping.ColumnMappings.Add("Jahr", "Jahr")
            tableMapping.ColumnMappings.Add("ID_INHALT", "ID_INHALT")
            tableMapping.ColumnMappings.Add("Id_Mandant", "Id_Mandant")
            tableMapping.ColumnMappings.Add("Id_Bilanz", "Id_Bilanz")
            tableMapping.ColumnMappings.Add("Id_AH", "Id_AH")
            tableMapping.ColumnMappings.Add("Betrag", "Betrag")
            tableMapping.ColumnMappings.Add("Prozent", "Prozent")
            tableMapping.ColumnMappings.Add("Postenwesentlichkeit_INHALT", "Postenwesentlichkeit_INHALT")
            tableMapping.ColumnMappings.Add("Gesamtrisiko_INHALT", "Gesamtrisiko_INHALT")
            tableMapping.ColumnMappings.Add("Pruefungsstrategie", "Pruefungsstrategie")
            tableMapping.ColumnMappings.Add("Bemerkung", "Bemerkung")
            tableMapping.ColumnMappings.Add("Ausgewertet", "Ausgewertet")
            tableMapping.ColumnMappings.Add("Krit_PZiele", "Krit_PZiele")
            tableMapping.ColumnMappings.Add("Krit_PZiele_Anp", "Krit_PZiele_Anp")
            tableMapping.ColumnMappings.Add("FRN", "FRN")
            tableMapping.ColumnMappings.Add("FRB", "FRB")
            tableMapping.ColumnMappings.Add("FRA", "FRA")
            tableMapping.ColumnMappings.Add("N", "N")
            tableMapping.ColumnMappings.Add("B", "B")
            tableMapping.ColumnMappings.Add("A", "A")
            tableMapping.ColumnMappings.Add("Risikoanalyse_INHALT", "Risikoanalyse_INHALT")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.TELTANOR.My.MySettings.Default.TELTANOR_ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "select a.[ID] as ""ID_VORLAGE""" & vbCrLf & _
                "      ,[Nummer]" & vbCrLf & _
                "      ,[Reihenfolge]" & vbCrLf & _
                "      ,[AHIndex]" & vbCrLf & _
                "      ,[Name]" & vbCrLf & _
                "      ,[Name08]" & vbCrLf & _
                "      ,[0]" & vbCrLf & _
                "      ,[1]" & vbCrLf & _
                "      ,[2]" & vbCrLf & _
                "      ,[3]" & vbCrLf & _
                "      ,[Prueffeld]" & vbCrLf & _
                "      ,a.[Postenwesentlichkeit] as [Postenwesentlichkeit_VORLAGE]" & vbCrLf & _
                "      ,a.[Gesamtrisiko] as [Gesamtrisiko_VORLAGE]" & vbCrLf & _
                "      ,[Format]" & vbCrLf & _
                "      ,[Reihenfolge2]" & vbCrLf & _
                "      ,[Jahr]" & vbCrLf & _
                " ,b.[ID] as ID_INHALT" & vbCrLf & _
                " ,[Id_Mandant]" & vbCrLf & _
                "      ,[Id_Bilanz]" & vbCrLf & _
                "      ,[Id_AH]" & vbCrLf & _
                "      ,[Betrag]" & vbCrLf & _
                "      ,[Prozent]" & vbCrLf & _
                "      ,b.[Postenwesentlichkeit] as [Postenwesentlichkeit_INHALT]" & vbCrLf & _
                "      ,[Risikoanalyse] as [Risikoanalyse_INHALT]" & vbCrLf & _
                "      ,b.[Gesamtrisiko] as  [Gesamtrisiko_INHALT]" & vbCrLf & _
                "      ,[Pruefungsstrategie]" & vbCrLf & _
                "      ,[Bemerkung]" & vbCrLf & _
                "      ,[Ausgewertet]" & vbCrLf & _
                "      ,[Krit_PZiele]" & vbCrLf & _
                "      ,[Krit_PZiele_Anp]" & vbCrLf & _
                "      ,[FRN]" & vbCrLf & _
                "      ,[FRB]" & vbCrLf & _
                "      ,[FRA]" & vbCrLf & _
                "      ,[N]" & vbCrLf & _
                "      ,[B]" & vbCrLf & _
                "      ,[A]" & vbCrLf & _
                vbTab & "  from (SELECT * FROM [TELTANOR].[dbo].[BilMoG_JAP_Bilanz] where jahr = @jahr) a left"& _ 
                " join  BilMoG_JAP_Bilanz_Auswertung b on a.id = b.Id_Bilanz and b.Id_AH = @IDAH"& _ 
                vbCrLf & "order by Reihenfolge2 "
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IDAH", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "Id_AH", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@jahr", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function FillbyJahrIDAH(ByVal dataTable As TELTANORDataSet.PruefungsstrategieTabelleDataTable, ByVal IDAH As Global.System.Nullable(Of Integer), ByVal jahr As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (IDAH.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(IDAH.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (jahr.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(jahr.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData(ByVal IDAH As Global.System.Nullable(Of Integer), ByVal jahr As Global.System.Nullable(Of Integer)) As TELTANORDataSet.PruefungsstrategieTabelleDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (IDAH.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(IDAH.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (jahr.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(jahr.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As TELTANORDataSet.PruefungsstrategieTabelleDataTable = New TELTANORDataSet.PruefungsstrategieTabelleDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class PruefungsstrategieTabelle2024TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "PruefungsstrategieTabelle2024"
            tableMapping.ColumnMappings.Add("ID_VORLAGE", "ID_VORLAGE")
            tableMapping.ColumnMappings.Add("Nummer", "Nummer")
            tableMapping.ColumnMappings.Add("Reihenfolge", "Reihenfolge")
            tableMapping.ColumnMappings.Add("AHIndex", "AHIndex")
            tableMapping.ColumnMappings.Add("Name", "Name")
            tableMapping.ColumnMappings.Add("0", "0")
            tableMapping.ColumnMappings.Add("1", "1")
            tableMapping.ColumnMappings.Add("2", "2")
            tableMapping.ColumnMappings.Add("3", "3")
            tableMapping.ColumnMappings.Add("Postenwesentlichkeit_VORLAGE", "Postenwesentlichkeit_VORLAGE")
            tableMapping.ColumnMappings.Add("Gesamtrisiko_VORLAGE", "Gesamtrisiko_VORLAGE")
            tableMapping.ColumnMappings.Add("Format", "Format")
            tableMapping.ColumnMappings.Add("Reihenfolge2", "Reihenfolge2")
            tableMapping.ColumnMappings.Add("Jahr", "Jahr")
            tableMapping.ColumnMappings.Add("ID_INHALT", "ID_INHALT")
            tableMapping.ColumnMappings.Add("Id_Mandant", "Id_Mandant")
            tableMapping.ColumnMappings.Add("Id_Bilanz", "Id_Bilanz")
            tableMapping.ColumnMappings.Add("Id_AH", "Id_AH")
            tableMapping.ColumnMappings.Add("Betrag", "Betrag")
            tableMapping.ColumnMappings.Add("Prozent", "Prozent")
            tableMapping.ColumnMappings.Add("Ausgewertet", "Ausgewertet")
            tableMapping.ColumnMappings.Add("Nachweis_NachKontrolle", "Nachweis_NachKontrolle")
            tableMapping.ColumnMappings.Add("Bewertung_NachKontrolle", "Bewertung_NachKontrolle")
            tableMapping.ColumnMappings.Add("Ausweis_NachKontrolle", "Ausweis_NachKontrolle")
            tableMapping.ColumnMappings.Add("IKS_NachKontrolle", "IKS_NachKontrolle")
            tableMapping.ColumnMappings.Add("STD_S0", "STD_S0")
            tableMapping.ColumnMappings.Add("STD_S1", "STD_S1")
            tableMapping.ColumnMappings.Add("STD_Nachweis", "STD_Nachweis")
            tableMapping.ColumnMappings.Add("STD_Bewertung", "STD_Bewertung")
            tableMapping.ColumnMappings.Add("STD_Ausweis", "STD_Ausweis")
            tableMapping.ColumnMappings.Add("STD_IKS", "STD_IKS")
            tableMapping.ColumnMappings.Add("Anpassung_Nachweis", "Anpassung_Nachweis")
            tableMapping.ColumnMappings.Add("Anpassung_Bewertung", "Anpassung_Bewertung")
            tableMapping.ColumnMappings.Add("Anpassung_Ausweis", "Anpassung_Ausweis")
            tableMapping.ColumnMappings.Add("Anpassung_IKS", "Anpassung_IKS")
            tableMapping.ColumnMappings.Add("Bemerkung", "Bemerkung")
            tableMapping.ColumnMappings.Add("nurS0S1", "nurS0S1")
            tableMapping.ColumnMappings.Add("PHdokumentiert_Ja", "PHdokumentiert_Ja")
            tableMapping.ColumnMappings.Add("PHdokumentiert_Nein", "PHdokumentiert_Nein")
            tableMapping.ColumnMappings.Add("A_STD_S0", "A_STD_S0")
            tableMapping.ColumnMappings.Add("A_STD_S1", "A_STD_S1")
            tableMapping.ColumnMappings.Add("A_STD_Nachweis", "A_STD_Nachweis")
            tableMapping.ColumnMappings.Add("A_STD_Bewertung", "A_STD_Bewertung")
            tableMapping.ColumnMappings.Add("A_STD_Ausweis", "A_STD_Ausweis")
            tableMapping.ColumnMappings.Add("A_STD_IKS", "A_STD_IKS")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.TELTANOR.My.MySettings.Default.TELTANOR_ConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "select a.[ID] as ""ID_VORLAGE""" & vbCrLf & _
                "      ,[Nummer]" & vbCrLf & _
                "      ,[Reihenfolge]" & vbCrLf & _
                "      ,[AHIndex]" & vbCrLf & _
                "      ,[Name]" & vbCrLf & _
                "      ,[0]" & vbCrLf & _
                "      ,[1]" & vbCrLf & _
                "      ,[2]" & vbCrLf & _
                "      ,[3]" & vbCrLf & _
                "      ,[nurS0S1]" & vbCrLf & _
                "      ,a.[Postenwesentlichkeit] as [Postenwesentlichkeit_VORLAGE]" & vbCrLf & _
                "      ,a.[Gesamtrisiko] as [Gesamtrisiko_VORLAGE]" & vbCrLf & _
                "      ,[Format]" & vbCrLf & _
                "      ,[Reihenfolge2]" & vbCrLf & _
                "      ,a.[Jahr]" & vbCrLf & _
                " ,b.[ID] as ID_INHALT" & vbCrLf & _
                "      ,[Id_Mandant]" & vbCrLf & _
                "      ,[Id_Bilanz]" & vbCrLf & _
                "      ,[Id_AH]" & vbCrLf & _
                "      ,[Betrag]" & vbCrLf & _
                "      ,[Prozent]" & vbCrLf & _
                "      ,[Nachweis_NachKontrolle]" & vbCrLf & _
                "      ,[Bewertung_NachKontrolle]" & vbCrLf & _
                "      ,[Ausweis_NachKontrolle]" & vbCrLf & _
                "      ,[IKS_NachKontrolle]" & vbCrLf & _
                "      ,[STD_S0]" & vbCrLf & _
                "      ,[STD_S1]" & vbCrLf & _
                "      ,[STD_Nachweis]" & vbCrLf & _
                "      ,[STD_Bewertung]" & vbCrLf & _
                "      ,[STD_Ausweis]" & vbCrLf & _
                "      ,[STD_IKS]" & vbCrLf & _
                "      ,[Anpassung_Nachweis]" & vbCrLf & _
                "      ,[Anpassung_Bewertung]" & vbCrLf & _
                "      ,[Anpassung_Ausweis]" & vbCrLf & _
                "      ,[Anpassung_IKS]" & vbCrLf & _
                "      ,[Ausgewertet]" & vbCrLf & _
                "      ,[PHdokumentiert_Ja]" & vbCrLf & _
                "      ,[PHdokumentiert_Nein]" & vbCrLf & _
                "      ,[Bemerkung]" & vbCrLf & _
                "      ,[A_STD_S0]" & vbCrLf & _
                "      ,[A_STD_S1]" & vbCrLf & _
                "      ,[A_STD_Nachweis]" & vbCrLf & _
                "      ,[A_STD_Bewertung]" & vbCrLf & _
                "      ,[A_STD_Ausweis]" & vbCrLf & _
                "      ,[A_STD_IKS]" & vbCrLf & _
                vbTab & "  from (SELECT * FROM [TELTANOR].[dbo].[JAP_Pruefungsstrategie] where jahr = @Jahr) a left "& _ 
                "join  JAP_Pruefungsstrategie_Tabelle_AH b on a.id = b.Id_Bilanz and b.Id_AH = @ID"& _ 
                "AH order by Reihenfolge2 "
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IDAH", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "Id_AH", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Jahr", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function FillbyJahrIDAH(ByVal dataTable As TELTANORDataSet.PruefungsstrategieTabelle2024DataTable, ByVal IDAH As Global.System.Nullable(Of Integer), ByVal Jahr As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (IDAH.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(IDAH.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Jahr.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Jahr.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData(ByVal IDAH As Global.System.Nullable(Of Integer), ByVal Jahr As Global.System.Nullable(Of Integer)) As TELTANORDataSet.PruefungsstrategieTabelle2024DataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (IDAH.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(IDAH.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Jahr.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Jahr.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As TELTANORDataSet.PruefungsstrategieTabelle2024DataTable = New TELTANORDataSet.PruefungsstrategieTabelle2024DataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
End Namespace
