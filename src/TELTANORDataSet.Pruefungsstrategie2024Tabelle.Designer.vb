Option Strict Off
Option Explicit On

Partial Public Class TELTANORDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PruefungsstrategieTabelle2024DataTable
        Inherits Global.System.Data.TypedTableBase(Of PruefungsstrategieTabelle2024Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event PruefungsstrategieTabelle2024RowDeleted As PruefungsstrategieTabelle2024RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddPruefungsstrategieTabelle2024Row(ByVal row As PruefungsstrategieTabelle2024Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddPruefungsstrategieTabelle2024Row( _
                    ByVal Nummer As String,  _
                    ByVal Reihenfolge As Integer,  _
                    ByVal AHIndex As String,  _
                    ByVal Name As String,  _
                    ByVal _0 As String,  _
                    ByVal _1 As String,  _
                    ByVal _2 As String,  _
                    ByVal _3 As String,  _
                    ByVal Postenwesentlichkeit_VORLAGE As Boolean,  _
                    ByVal Gesamtrisiko_VORLAGE As Boolean,  _
                    ByVal Format As Boolean,  _
                    ByVal Reihenfolge2 As Integer,  _
                    ByVal Jahr As Integer,  _
                    ByVal Id_Mandant As Integer,  _
                    ByVal Id_Bilanz As Integer,  _
                    ByVal Id_AH As Integer,  _
                    ByVal Betrag As String,  _
                    ByVal Prozent As String,  _
                    ByVal Ausgewertet As Integer,  _
                    ByVal Nachweis_NachKontrolle As Integer,  _
                    ByVal Bewertung_NachKontrolle As Integer,  _
                    ByVal Ausweis_NachKontrolle As Integer,  _
                    ByVal IKS_NachKontrolle As Integer,  _
                    ByVal STD_S0 As Boolean,  _
                    ByVal STD_S1 As Boolean,  _
                    ByVal STD_Nachweis As Integer,  _
                    ByVal STD_Bewertung As Integer,  _
                    ByVal STD_Ausweis As Integer,  _
                    ByVal STD_IKS As Integer,  _
                    ByVal Anpassung_Nachweis As Boolean,  _
                    ByVal Anpassung_Bewertung As Boolean,  _
                    ByVal Anpassung_Ausweis As Boolean,  _
                    ByVal Anpassung_IKS As Boolean,  _
                    ByVal Bemerkung As String,  _
                    ByVal nurS0S1 As Boolean,  _
                    ByVal PHdokumentiert_Ja As Boolean,  _
                    ByVal PHdokumentiert_Nein As Boolean,  _
                    ByVal A_STD_S0 As Boolean,  _
                    ByVal A_STD_S1 As Boolean,  _
                    ByVal A_STD_Nachweis As Integer,  _
                    ByVal A_STD_Bewertung As Integer,  _
                    ByVal A_STD_Ausweis As Integer,  _
                    ByVal A_STD_IKS As Integer) As PruefungsstrategieTabelle2024Row
            Dim rowPruefungsstrategieTabelle2024Row As PruefungsstrategieTabelle2024Row = CType(Me.NewRow,PruefungsstrategieTabelle2024Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nummer, Reihenfolge, AHIndex, Name, _0, _1, _2, _3, Postenwesentlichkeit_VORLAGE, Gesamtrisiko_VORLAGE, Format, Reihenfolge2, Jahr, Nothing, Id_Mandant, Id_Bilanz, Id_AH, Betrag, Prozent, Ausgewertet, Nachweis_NachKontrolle, Bewertung_NachKontrolle, Ausweis_NachKontrolle, IKS_NachKontrolle, STD_S0, STD_S1, STD_Nachweis, STD_Bewertung, STD_Ausweis, STD_IKS, Anpassung_Nachweis, Anpassung_Bewertung, Anpassung_Ausweis, Anpassung_IKS, Bemerkung, nurS0S1, PHdokumentiert_Ja, PHdokumentiert_Nein, A_STD_S0, A_STD_S1, A_STD_Nachweis, A_STD_Bewertung, A_STD_Ausweis, A_STD_IKS}
            rowPruefungsstrategieTabelle2024Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowPruefungsstrategieTabelle2024Row)
            Return rowPruefungsstrategieTabelle2024Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PruefungsstrategieTabelle2024DataTable = CType(MyBase.Clone,PruefungsstrategieTabelle2024DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PruefungsstrategieTabelle2024DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID_VORLAGE = MyBase.Columns("ID_VORLAGE")
            Me.columnNummer = MyBase.Columns("Nummer")
            Me.columnReihenfolge = MyBase.Columns("Reihenfolge")
            Me.columnAHIndex = MyBase.Columns("AHIndex")
            Me.columnName = MyBase.Columns("Name")
            Me.column0 = MyBase.Columns("0")
            Me.column1 = MyBase.Columns("1")
            Me.column2 = MyBase.Columns("2")
            Me.column3 = MyBase.Columns("3")
            Me.columnPostenwesentlichkeit_VORLAGE = MyBase.Columns("Postenwesentlichkeit_VORLAGE")
            Me.columnGesamtrisiko_VORLAGE = MyBase.Columns("Gesamtrisiko_VORLAGE")
            Me.columnFormat = MyBase.Columns("Format")
            Me.columnReihenfolge2 = MyBase.Columns("Reihenfolge2")
            Me.columnJahr = MyBase.Columns("Jahr")
            Me.columnID_INHALT = MyBase.Columns("ID_INHALT")
            Me.columnId_Mandant = MyBase.Columns("Id_Mandant")
            Me.columnId_Bilanz = MyBase.Columns("Id_Bilanz")
            Me.columnId_AH = MyBase.Columns("Id_AH")
            Me.columnBetrag = MyBase.Columns("Betrag")
            Me.columnProzent = MyBase.Columns("Prozent")
            Me.columnAusgewertet = MyBase.Columns("Ausgewertet")
            Me.columnNachweis_NachKontrolle = MyBase.Columns("Nachweis_NachKontrolle")
            Me.columnBewertung_NachKontrolle = MyBase.Columns("Bewertung_NachKontrolle")
            Me.columnAusweis_NachKontrolle = MyBase.Columns("Ausweis_NachKontrolle")
            Me.columnIKS_NachKontrolle = MyBase.Columns("IKS_NachKontrolle")
            Me.columnSTD_S0 = MyBase.Columns("STD_S0")
            Me.columnSTD_S1 = MyBase.Columns("STD_S1")
            Me.columnSTD_Nachweis = MyBase.Columns("STD_Nachweis")
            Me.columnSTD_Bewertung = MyBase.Columns("STD_Bewertung")
            Me.columnSTD_Ausweis = MyBase.Columns("STD_Ausweis")
            Me.columnSTD_IKS = MyBase.Columns("STD_IKS")
            Me.columnAnpassung_Nachweis = MyBase.Columns("Anpassung_Nachweis")
            Me.columnAnpassung_Bewertung = MyBase.Columns("Anpassung_Bewertung")
            Me.columnAnpassung_Ausweis = MyBase.Columns("Anpassung_Ausweis")
            Me.columnAnpassung_IKS = MyBase.Columns("Anpassung_IKS")
            Me.columnBemerkung = MyBase.Columns("Bemerkung")
            Me.columnnurS0S1 = MyBase.Columns("nurS0S1")
            Me.columnPHdokumentiert_Ja = MyBase.Columns("PHdokumentiert_Ja")
            Me.columnPHdokumentiert_Nein = MyBase.Columns("PHdokumentiert_Nein")
            Me.columnA_STD_S0 = MyBase.Columns("A_STD_S0")
            Me.columnA_STD_S1 = MyBase.Columns("A_STD_S1")
            Me.columnA_STD_Nachweis = MyBase.Columns("A_STD_Nachweis")
            Me.columnA_STD_Bewertung = MyBase.Columns("A_STD_Bewertung")
            Me.columnA_STD_Ausweis = MyBase.Columns("A_STD_Ausweis")
            Me.columnA_STD_IKS = MyBase.Columns("A_STD_IKS")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID_VORLAGE = New Global.System.Data.DataColumn("ID_VORLAGE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_VORLAGE)
            Me.columnNummer = New Global.System.Data.DataColumn("Nummer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNummer)
            Me.columnReihenfolge = New Global.System.Data.DataColumn("Reihenfolge", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReihenfolge)
            Me.columnAHIndex = New Global.System.Data.DataColumn("AHIndex", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAHIndex)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.column0 = New Global.System.Data.DataColumn("0", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column0.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column0")
            Me.column0.ExtendedProperties.Add("Generator_UserColumnName", "0")
            MyBase.Columns.Add(Me.column0)
            Me.column1 = New Global.System.Data.DataColumn("1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column1.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column1")
            Me.column1.ExtendedProperties.Add("Generator_UserColumnName", "1")
            MyBase.Columns.Add(Me.column1)
            Me.column2 = New Global.System.Data.DataColumn("2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column2.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column2")
            Me.column2.ExtendedProperties.Add("Generator_UserColumnName", "2")
            MyBase.Columns.Add(Me.column2)
            Me.column3 = New Global.System.Data.DataColumn("3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.column3.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "column3")
            Me.column3.ExtendedProperties.Add("Generator_UserColumnName", "3")
            MyBase.Columns.Add(Me.column3)
            Me.columnPostenwesentlichkeit_VORLAGE = New Global.System.Data.DataColumn("Postenwesentlichkeit_VORLAGE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostenwesentlichkeit_VORLAGE)
            Me.columnGesamtrisiko_VORLAGE = New Global.System.Data.DataColumn("Gesamtrisiko_VORLAGE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGesamtrisiko_VORLAGE)
            Me.columnFormat = New Global.System.Data.DataColumn("Format", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormat)
            Me.columnReihenfolge2 = New Global.System.Data.DataColumn("Reihenfolge2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReihenfolge2)
            Me.columnJahr = New Global.System.Data.DataColumn("Jahr", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJahr)
            Me.columnID_INHALT = New Global.System.Data.DataColumn("ID_INHALT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_INHALT)
            Me.columnId_Mandant = New Global.System.Data.DataColumn("Id_Mandant", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId_Mandant)
            Me.columnId_Bilanz = New Global.System.Data.DataColumn("Id_Bilanz", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId_Bilanz)
            Me.columnId_AH = New Global.System.Data.DataColumn("Id_AH", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId_AH)
            Me.columnBetrag = New Global.System.Data.DataColumn("Betrag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBetrag)
            Me.columnProzent = New Global.System.Data.DataColumn("Prozent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProzent)
            Me.columnAusgewertet = New Global.System.Data.DataColumn("Ausgewertet", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAusgewertet)
            Me.columnNachweis_NachKontrolle = New Global.System.Data.DataColumn("Nachweis_NachKontrolle", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNachweis_NachKontrolle)
            Me.columnBewertung_NachKontrolle = New Global.System.Data.DataColumn("Bewertung_NachKontrolle", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBewertung_NachKontrolle)
            Me.columnAusweis_NachKontrolle = New Global.System.Data.DataColumn("Ausweis_NachKontrolle", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAusweis_NachKontrolle)
            Me.columnIKS_NachKontrolle = New Global.System.Data.DataColumn("IKS_NachKontrolle", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIKS_NachKontrolle)
            Me.columnSTD_S0 = New Global.System.Data.DataColumn("STD_S0", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTD_S0)
            Me.columnSTD_S1 = New Global.System.Data.DataColumn("STD_S1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTD_S1)
            Me.columnSTD_Nachweis = New Global.System.Data.DataColumn("STD_Nachweis", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTD_Nachweis)
            Me.columnSTD_Bewertung = New Global.System.Data.DataColumn("STD_Bewertung", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTD_Bewertung)
            Me.columnSTD_Ausweis = New Global.System.Data.DataColumn("STD_Ausweis", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTD_Ausweis)
            Me.columnSTD_IKS = New Global.System.Data.DataColumn("STD_IKS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTD_IKS)
            Me.columnAnpassung_Nachweis = New Global.System.Data.DataColumn("Anpassung_Nachweis", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnpassung_Nachweis)
            Me.columnAnpassung_Bewertung = New Global.System.Data.DataColumn("Anpassung_Bewertung", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnpassung_Bewertung)
            Me.columnAnpassung_Ausweis = New Global.System.Data.DataColumn("Anpassung_Ausweis", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnpassung_Ausweis)
            Me.columnAnpassung_IKS = New Global.System.Data.DataColumn("Anpassung_IKS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnpassung_IKS)
            Me.columnBemerkung = New Global.System.Data.DataColumn("Bemerkung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBemerkung)
            Me.columnnurS0S1 = New Global.System.Data.DataColumn("nurS0S1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnurS0S1)
            Me.columnPHdokumentiert_Ja = New Global.System.Data.DataColumn("PHdokumentiert_Ja", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPHdokumentiert_Ja)
            Me.columnPHdokumentiert_Nein = New Global.System.Data.DataColumn("PHdokumentiert_Nein", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPHdokumentiert_Nein)
            Me.columnA_STD_S0 = New Global.System.Data.DataColumn("A_STD_S0", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA_STD_S0)
            Me.columnA_STD_S1 = New Global.System.Data.DataColumn("A_STD_S1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA_STD_S1)
            Me.columnA_STD_Nachweis = New Global.System.Data.DataColumn("A_STD_Nachweis", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA_STD_Nachweis)
            Me.columnA_STD_Bewertung = New Global.System.Data.DataColumn("A_STD_Bewertung", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA_STD_Bewertung)
            Me.columnA_STD_Ausweis = New Global.System.Data.DataColumn("A_STD_Ausweis", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA_STD_Ausweis)
            Me.columnA_STD_IKS = New Global.System.Data.DataColumn("A_STD_IKS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA_STD_IKS)
            Me.columnID_VORLAGE.AutoIncrement = true
            Me.columnID_VORLAGE.AutoIncrementSeed = -1
            Me.columnID_VORLAGE.AutoIncrementStep = -1
            Me.columnID_VORLAGE.AllowDBNull = false
            Me.columnID_VORLAGE.ReadOnly = true
            Me.columnNummer.MaxLength = 50
            Me.columnAHIndex.MaxLength = 50
            Me.columnName.MaxLength = 255
            Me.column0.MaxLength = 50
            Me.column1.MaxLength = 50
            Me.column2.MaxLength = 50
            Me.column3.MaxLength = 50
            Me.columnID_INHALT.AutoIncrement = true
            Me.columnID_INHALT.AutoIncrementSeed = -1
            Me.columnID_INHALT.AutoIncrementStep = -1
            Me.columnID_INHALT.ReadOnly = true
            Me.columnBetrag.MaxLength = 50
            Me.columnProzent.MaxLength = 50
            Me.columnBemerkung.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewPruefungsstrategieTabelle2024Row() As PruefungsstrategieTabelle2024Row
            Return CType(Me.NewRow,PruefungsstrategieTabelle2024Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PruefungsstrategieTabelle2024Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PruefungsstrategieTabelle2024Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PruefungsstrategieTabelle2024RowChangedEvent) Is Nothing) Then
                RaiseEvent PruefungsstrategieTabelle2024RowChanged(Me, New PruefungsstrategieTabelle2024RowChangeEvent(CType(e.Row,PruefungsstrategieTabelle2024Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PruefungsstrategieTabelle2024RowChangingEvent) Is Nothing) Then
                RaiseEvent PruefungsstrategieTabelle2024RowChanging(Me, New PruefungsstrategieTabelle2024RowChangeEvent(CType(e.Row,PruefungsstrategieTabelle2024Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PruefungsstrategieTabelle2024RowDeletedEvent) Is Nothing) Then
                RaiseEvent PruefungsstrategieTabelle2024RowDeleted(Me, New PruefungsstrategieTabelle2024RowChangeEvent(CType(e.Row,PruefungsstrategieTabelle2024Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PruefungsstrategieTabelle2024RowDeletingEvent) Is Nothing) Then
                RaiseEvent PruefungsstrategieTabelle2024RowDeleting(Me, New PruefungsstrategieTabelle2024RowChangeEvent(CType(e.Row,PruefungsstrategieTabelle2024Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemovePruefungsstrategieTabelle2024Row(ByVal row As PruefungsstrategieTabelle2024Row)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As TELTANORDataSet = New TELTANORDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "PruefungsstrategieTabelle2024DataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class EreignisseTabelleDataTable
        Inherits Global.System.Data.TypedTableBase(Of EreignisseTabelleRow)
        
        Private columnID_VORLAGE As Global.System.Data.DataColumn
        
        Private columnReihenfolge As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnFormat As Global.System.Data.DataColumn
        
        Private columnJahr As Global.System.Data.DataColumn
        
        Private columnGruppe As Global.System.Data.DataColumn
        
        Private columnBold As Global.System.Data.DataColumn
        
        Private columnID_INHALT As Global.System.Data.DataColumn
        
        Private columnId_Mandant As Global.System.Data.DataColumn
        
        Private columnId_Risiken As Global.System.Data.DataColumn
        
        Private columnId_AH As Global.System.Data.DataColumn
        
        Private columnBeschreibung As Global.System.Data.DataColumn
        
        Private columnPrueffeldFehlerrisiken As Global.System.Data.DataColumn
        
        Private columnID_AH_Ausgewertet As Global.System.Data.DataColumn
        
        Private column1 As Global.System.Data.DataColumn
        
        Private column2 As Global.System.Data.DataColumn
        
        Private column3 As Global.System.Data.DataColumn
        
        Private column4 As Global.System.Data.DataColumn
        
        Private column5 As Global.System.Data.DataColumn
        
        Private column6 As Global.System.Data.DataColumn
        
        Private column7 As Global.System.Data.DataColumn
        
        Private column8 As Global.System.Data.DataColumn
        
        Private column9 As Global.System.Data.DataColumn
        
        Private column10 As Global.System.Data.DataColumn
        
        Private column11 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "EreignisseTabelle"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EreignisseTabelleRowChanging As EreignisseTabelleRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EreignisseTabelleRowChanged As EreignisseTabelleRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EreignisseTabelleRowDeleting As EreignisseTabelleRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EreignisseTabelleRowDeleted As EreignisseTabelleRowChangeEventHandler
        
    End Class
    
End Class
