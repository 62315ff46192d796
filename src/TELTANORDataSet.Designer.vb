Partial Public Class TELTANORDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ArbeitshilfenDataTable
        Inherits Global.System.Data.TypedTableBase(Of ArbeitshilfenRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property gesperrtAmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngesperrtAm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property KommentarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKommentar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property letzteAenderungVonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnletzteAenderungVon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property inPapierkorbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninPapierkorb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ZusatzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZusatz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CheckSummeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheckSumme
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property aktivColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaktiv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AHgesperrtAmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAHgesperrtAm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AHgesperrtVonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAHgesperrtVon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ausHandbuchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnausHandbuch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property letzteAenderung_AHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnletzteAenderung_AH
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property prozentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprozent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GroupCaptionNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGroupCaptionName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property QColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property lastColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlast
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SortIndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSortIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As ArbeitshilfenRow
            Get
                Return CType(Me.Rows(index),ArbeitshilfenRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ArbeitshilfenRowChanging As ArbeitshilfenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ArbeitshilfenRowChanged As ArbeitshilfenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ArbeitshilfenRowDeleting As ArbeitshilfenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ArbeitshilfenRowDeleted As ArbeitshilfenRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddArbeitshilfenRow(ByVal row As ArbeitshilfenRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddArbeitshilfenRow( _
                    ByVal Dateiname As String,  _
                    ByVal Modul As String,  _
                    ByVal Art As String,  _
                    ByVal Document_Index As String,  _
                    ByVal Endung As String,  _
                    ByVal GueltigAb As Date,  _
                    ByVal GueltigBis As Date,  _
                    ByVal Eingespielt As Date,  _
                    ByVal VersionUp As Integer,  _
                    ByVal VersionLo As Integer,  _
                    ByVal ID_User As Integer,  _
                    ByVal ID_Mandant As Integer,  _
                    ByVal AbschlussJahr As String,  _
                    ByVal letzteAenderung As Date,  _
                    ByVal FreigabeAM As Date,  _
                    ByVal FreigabeVon As String,  _
                    ByVal DurchgesehenAm As Date,  _
                    ByVal DurchgesehenVon As String,  _
                    ByVal QSAm As Date,  _
                    ByVal QSVon As String,  _
                    ByVal Logo As Integer,  _
                    ByVal Erstelltvon As String,  _
                    ByVal ErstelltAm As Date,  _
                    ByVal gesperrt As Boolean,  _
                    ByVal gesperrtVon As String,  _
                    ByVal gesperrtAm As Date,  _
                    ByVal Kommentar As String,  _
                    ByVal letzteAenderungVon As String,  _
                    ByVal inPapierkorb As Boolean,  _
                    ByVal Zusatz As String,  _
                    ByVal CheckSumme As String,  _
                    ByVal aktiv As Date,  _
                    ByVal AHgesperrtAm As Date,  _
                    ByVal AHgesperrtVon As String,  _
                    ByVal ausHandbuch As String,  _
                    ByVal letzteAenderung_AH As Date,  _
                    ByVal prozent As Integer,  _
                    ByVal GroupCaptionName As String,  _
                    ByVal F As Boolean,  _
                    ByVal D As Boolean,  _
                    ByVal Q As Boolean,  _
                    ByVal last As String,  _
                    ByVal SortIndex As String) As ArbeitshilfenRow
            Dim rowArbeitshilfenRow As ArbeitshilfenRow = CType(Me.NewRow,ArbeitshilfenRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Dateiname, Modul, Art, Document_Index, Endung, GueltigAb, GueltigBis, Eingespielt, VersionUp, VersionLo, ID_User, ID_Mandant, AbschlussJahr, letzteAenderung, FreigabeAM, FreigabeVon, DurchgesehenAm, DurchgesehenVon, QSAm, QSVon, Logo, Erstelltvon, ErstelltAm, gesperrt, gesperrtVon, gesperrtAm, Kommentar, letzteAenderungVon, inPapierkorb, Zusatz, CheckSumme, aktiv, AHgesperrtAm, AHgesperrtVon, ausHandbuch, letzteAenderung_AH, prozent, GroupCaptionName, F, D, Q, last, SortIndex}
            rowArbeitshilfenRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowArbeitshilfenRow)
            Return rowArbeitshilfenRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As ArbeitshilfenRow
            Return CType(Me.Rows.Find(New Object() {ID}),ArbeitshilfenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ArbeitshilfenDataTable = CType(MyBase.Clone,ArbeitshilfenDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ArbeitshilfenDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnDateiname = MyBase.Columns("Dateiname")
            Me.columnModul = MyBase.Columns("Modul")
            Me.columnArt = MyBase.Columns("Art")
            Me.columnDocument_Index = MyBase.Columns("Document_Index")
            Me.columnEndung = MyBase.Columns("Endung")
            Me.columnGueltigAb = MyBase.Columns("GueltigAb")
            Me.columnGueltigBis = MyBase.Columns("GueltigBis")
            Me.columnEingespielt = MyBase.Columns("Eingespielt")
            Me.columnVersionUp = MyBase.Columns("VersionUp")
            Me.columnVersionLo = MyBase.Columns("VersionLo")
            Me.columnID_User = MyBase.Columns("ID_User")
            Me.columnID_Mandant = MyBase.Columns("ID_Mandant")
            Me.columnAbschlussJahr = MyBase.Columns("AbschlussJahr")
            Me.columnletzteAenderung = MyBase.Columns("letzteAenderung")
            Me.columnFreigabeAM = MyBase.Columns("FreigabeAM")
            Me.columnFreigabeVon = MyBase.Columns("FreigabeVon")
            Me.columnDurchgesehenAm = MyBase.Columns("DurchgesehenAm")
            Me.columnDurchgesehenVon = MyBase.Columns("DurchgesehenVon")
            Me.columnQSAm = MyBase.Columns("QSAm")
            Me.columnQSVon = MyBase.Columns("QSVon")
            Me.columnLogo = MyBase.Columns("Logo")
            Me.columnErstelltvon = MyBase.Columns("Erstelltvon")
            Me.columnErstelltAm = MyBase.Columns("ErstelltAm")
            Me.columngesperrt = MyBase.Columns("gesperrt")
            Me.columngesperrtVon = MyBase.Columns("gesperrtVon")
            Me.columngesperrtAm = MyBase.Columns("gesperrtAm")
            Me.columnKommentar = MyBase.Columns("Kommentar")
            Me.columnletzteAenderungVon = MyBase.Columns("letzteAenderungVon")
            Me.columninPapierkorb = MyBase.Columns("inPapierkorb")
            Me.columnZusatz = MyBase.Columns("Zusatz")
            Me.columnCheckSumme = MyBase.Columns("CheckSumme")
            Me.columnaktiv = MyBase.Columns("aktiv")
            Me.columnAHgesperrtAm = MyBase.Columns("AHgesperrtAm")
            Me.columnAHgesperrtVon = MyBase.Columns("AHgesperrtVon")
            Me.columnausHandbuch = MyBase.Columns("ausHandbuch")
            Me.columnletzteAenderung_AH = MyBase.Columns("letzteAenderung_AH")
            Me.columnprozent = MyBase.Columns("prozent")
            Me.columnGroupCaptionName = MyBase.Columns("GroupCaptionName")
            Me.columnF = MyBase.Columns("F")
            Me.columnD = MyBase.Columns("D")
            Me.columnQ = MyBase.Columns("Q")
            Me.columnlast = MyBase.Columns("last")
            Me.columnSortIndex = MyBase.Columns("SortIndex")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnDateiname = New Global.System.Data.DataColumn("Dateiname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateiname)
            Me.columnModul = New Global.System.Data.DataColumn("Modul", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModul)
            Me.columnArt = New Global.System.Data.DataColumn("Art", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArt)
            Me.columnDocument_Index = New Global.System.Data.DataColumn("Document_Index", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocument_Index)
            Me.columnEndung = New Global.System.Data.DataColumn("Endung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndung)
            Me.columnGueltigAb = New Global.System.Data.DataColumn("GueltigAb", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGueltigAb)
            Me.columnGueltigBis = New Global.System.Data.DataColumn("GueltigBis", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGueltigBis)
            Me.columnEingespielt = New Global.System.Data.DataColumn("Eingespielt", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEingespielt)
            Me.columnVersionUp = New Global.System.Data.DataColumn("VersionUp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersionUp)
            Me.columnVersionLo = New Global.System.Data.DataColumn("VersionLo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersionLo)
            Me.columnID_User = New Global.System.Data.DataColumn("ID_User", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_User)
            Me.columnID_Mandant = New Global.System.Data.DataColumn("ID_Mandant", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_Mandant)
            Me.columnAbschlussJahr = New Global.System.Data.DataColumn("AbschlussJahr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbschlussJahr)
            Me.columnletzteAenderung = New Global.System.Data.DataColumn("letzteAenderung", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnletzteAenderung)
            Me.columnFreigabeAM = New Global.System.Data.DataColumn("FreigabeAM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreigabeAM)
            Me.columnFreigabeVon = New Global.System.Data.DataColumn("FreigabeVon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreigabeVon)
            Me.columnDurchgesehenAm = New Global.System.Data.DataColumn("DurchgesehenAm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDurchgesehenAm)
            Me.columnDurchgesehenVon = New Global.System.Data.DataColumn("DurchgesehenVon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDurchgesehenVon)
            Me.columnQSAm = New Global.System.Data.DataColumn("QSAm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQSAm)
            Me.columnQSVon = New Global.System.Data.DataColumn("QSVon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQSVon)
            Me.columnLogo = New Global.System.Data.DataColumn("Logo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo)
            Me.columnErstelltvon = New Global.System.Data.DataColumn("Erstelltvon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErstelltvon)
            Me.columnErstelltAm = New Global.System.Data.DataColumn("ErstelltAm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErstelltAm)
            Me.columngesperrt = New Global.System.Data.DataColumn("gesperrt", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngesperrt)
            Me.columngesperrtVon = New Global.System.Data.DataColumn("gesperrtVon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngesperrtVon)
            Me.columngesperrtAm = New Global.System.Data.DataColumn("gesperrtAm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngesperrtAm)
            Me.columnKommentar = New Global.System.Data.DataColumn("Kommentar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKommentar)
            Me.columnletzteAenderungVon = New Global.System.Data.DataColumn("letzteAenderungVon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnletzteAenderungVon)
            Me.columninPapierkorb = New Global.System.Data.DataColumn("inPapierkorb", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninPapierkorb)
            Me.columnZusatz = New Global.System.Data.DataColumn("Zusatz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZusatz)
            Me.columnCheckSumme = New Global.System.Data.DataColumn("CheckSumme", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheckSumme)
            Me.columnaktiv = New Global.System.Data.DataColumn("aktiv", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaktiv)
            Me.columnAHgesperrtAm = New Global.System.Data.DataColumn("AHgesperrtAm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAHgesperrtAm)
            Me.columnAHgesperrtVon = New Global.System.Data.DataColumn("AHgesperrtVon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAHgesperrtVon)
            Me.columnausHandbuch = New Global.System.Data.DataColumn("ausHandbuch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnausHandbuch)
            Me.columnletzteAenderung_AH = New Global.System.Data.DataColumn("letzteAenderung_AH", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnletzteAenderung_AH)
            Me.columnprozent = New Global.System.Data.DataColumn("prozent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprozent)
            Me.columnGroupCaptionName = New Global.System.Data.DataColumn("GroupCaptionName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupCaptionName)
            Me.columnF = New Global.System.Data.DataColumn("F", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnF)
            Me.columnD = New Global.System.Data.DataColumn("D", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD)
            Me.columnQ = New Global.System.Data.DataColumn("Q", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQ)
            Me.columnlast = New Global.System.Data.DataColumn("last", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlast)
            Me.columnSortIndex = New Global.System.Data.DataColumn("SortIndex", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSortIndex)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnDateiname.MaxLength = 218
            Me.columnModul.MaxLength = 50
            Me.columnArt.MaxLength = 50
            Me.columnDocument_Index.MaxLength = 50
            Me.columnEndung.MaxLength = 50
            Me.columnAbschlussJahr.MaxLength = 50
            Me.columnFreigabeVon.MaxLength = 50
            Me.columnDurchgesehenVon.MaxLength = 50
            Me.columnQSVon.MaxLength = 50
            Me.columnErstelltvon.MaxLength = 50
            Me.columngesperrt.AllowDBNull = false
            Me.columngesperrtVon.MaxLength = 50
            Me.columnKommentar.MaxLength = 256
            Me.columnletzteAenderungVon.MaxLength = 50
            Me.columnZusatz.MaxLength = 50
            Me.columnCheckSumme.MaxLength = 50
            Me.columnAHgesperrtVon.MaxLength = 50
            Me.columnausHandbuch.MaxLength = 50
            Me.columnGroupCaptionName.MaxLength = 500
            Me.columnF.ReadOnly = true
            Me.columnD.ReadOnly = true
            Me.columnQ.ReadOnly = true
            Me.columnlast.ReadOnly = true
            Me.columnlast.MaxLength = 83
            Me.columnSortIndex.MaxLength = 500
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewArbeitshilfenRow() As ArbeitshilfenRow
            Return CType(Me.NewRow,ArbeitshilfenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ArbeitshilfenRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ArbeitshilfenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ArbeitshilfenRowChanged(Me, New ArbeitshilfenRowChangeEvent(CType(e.Row,ArbeitshilfenRow), e.Action))
        End Sub
        
    End Class
    
End Class
