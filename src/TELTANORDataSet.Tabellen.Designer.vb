Option Strict Off
Option Explicit On

' The rest of the typed DataSet: the DataSet itself, the members of the three generated tables that the pieces
' beside this file lack, and the tables filled by the TableAdapters in TELTANORDataSetTableAdapters. Tables that
' no caller uses typed are plain DataTables whose columns come from a list.
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class TELTANORDataSet
    Inherits Global.System.Data.DataSet

    Public ReadOnly Property Arbeitshilfen() As ArbeitshilfenDataTable = New ArbeitshilfenDataTable()
    Public ReadOnly Property Arbeitshilfen_Ablage() As Arbeitshilfen_AblageDataTable = New Arbeitshilfen_AblageDataTable()
    Public ReadOnly Property Baum() As BaumDataTable = New BaumDataTable()
    Public ReadOnly Property CheckAP() As CheckAPDataTable = New CheckAPDataTable()
    Public ReadOnly Property CheckAPINDHandbuch() As CheckAPINDHandbuchDataTable = New CheckAPINDHandbuchDataTable()
    Public ReadOnly Property CheckOutMandanten() As CheckOutMandantenDataTable = New CheckOutMandantenDataTable()
    Public ReadOnly Property EreignisseTabelle() As EreignisseTabelleDataTable = New EreignisseTabelleDataTable()
    Public ReadOnly Property Fachhandbuch_Auswahl() As Fachhandbuch_AuswahlDataTable = New Fachhandbuch_AuswahlDataTable()
    Public ReadOnly Property Handbuch_Baum_OHB() As Handbuch_Baum_OHBDataTable = New Handbuch_Baum_OHBDataTable()
    Public ReadOnly Property IND_Handbuch() As IND_HandbuchDataTable = New IND_HandbuchDataTable()
    Public ReadOnly Property JAP_282x() As JAP_282xDataTable = New JAP_282xDataTable()
    Public ReadOnly Property JAP_2_8_2_X_Inhalt_AH() As JAP_2_8_2_X_Inhalt_AHDataTable = New JAP_2_8_2_X_Inhalt_AHDataTable()
    Public ReadOnly Property JAP_2_8_3_x_Inhalt_AH() As JAP_2_8_3_x_Inhalt_AHDataTable = New JAP_2_8_3_x_Inhalt_AHDataTable()
    Public ReadOnly Property JAP_Arbeitshilfe_285() As JAP_Arbeitshilfe_285DataTable = New JAP_Arbeitshilfe_285DataTable()
    Public ReadOnly Property Logo() As LogoDataTable = New LogoDataTable()
    Public ReadOnly Property Mandant() As MandantDataTable = New MandantDataTable()
    Public ReadOnly Property Mandant_Wechsel() As Mandant_WechselDataTable = New Mandant_WechselDataTable()
    Public ReadOnly Property Mandant_Wechseln_Jahr() As Mandant_Wechseln_JahrDataTable = New Mandant_Wechseln_JahrDataTable()
    Public ReadOnly Property PruefungsstrategieTabelle() As PruefungsstrategieTabelleDataTable = New PruefungsstrategieTabelleDataTable()
    Public ReadOnly Property PruefungsstrategieTabelle2024() As PruefungsstrategieTabelle2024DataTable = New PruefungsstrategieTabelle2024DataTable()
    Public ReadOnly Property Session() As SessionDataTable = New SessionDataTable()
    Public ReadOnly Property [User]() As UserDataTable = New UserDataTable()
    Public ReadOnly Property User_Session() As User_SessionDataTable = New User_SessionDataTable()
    Public ReadOnly Property UserProfilOptionen() As UserProfilOptionenDataTable = New UserProfilOptionenDataTable()

    Public Sub New()
        MyBase.New
        Me.InitClass
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "TELTANORDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/TELTANORDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.Tables.AddRange(New Global.System.Data.DataTable() {Me.Arbeitshilfen, Me.Arbeitshilfen_Ablage, Me.Baum, Me.CheckAP, Me.CheckAPINDHandbuch, Me.CheckOutMandanten, _
                Me.EreignisseTabelle, Me.Fachhandbuch_Auswahl, Me.Handbuch_Baum_OHB, Me.IND_Handbuch, Me.JAP_282x, _
                Me.JAP_2_8_2_X_Inhalt_AH, Me.JAP_2_8_3_x_Inhalt_AH, Me.JAP_Arbeitshilfe_285, Me.Logo, Me.Mandant, _
                Me.Mandant_Wechsel, Me.Mandant_Wechseln_Jahr, Me.PruefungsstrategieTabelle, Me.PruefungsstrategieTabelle2024, _
                Me.Session, Me.[User], Me.User_Session, Me.UserProfilOptionen})
        ' ucArbeitsplatz shows the attachments as the detail level of the paper grid; the attachments are loaded
        ' for all clients, so the relation has no constraint.
        Me.Relations.Add(New Global.System.Data.DataRelation("FK_Arbeitshilfen_Ablage_Arbeitshilfen", Me.Arbeitshilfen.Columns("ID"), Me.Arbeitshilfen_Ablage.Columns("ID_Arbeitshilfen"), false))
    End Sub

    Public Delegate Sub ArbeitshilfenRowChangeEventHandler(ByVal sender As Object, ByVal e As ArbeitshilfenRowChangeEvent)

    Public Delegate Sub EreignisseTabelleRowChangeEventHandler(ByVal sender As Object, ByVal e As EreignisseTabelleRowChangeEvent)

    Public Delegate Sub PruefungsstrategieTabelle2024RowChangeEventHandler(ByVal sender As Object, ByVal e As PruefungsstrategieTabelle2024RowChangeEvent)

    Partial Public Class ArbeitshilfenDataTable
        Private columnID, columnDateiname, columnModul, columnArt, columnDocument_Index, columnEndung, columnGueltigAb, _
                columnGueltigBis, columnEingespielt, columnVersionUp, columnVersionLo, columnID_User, columnID_Mandant, _
                columnAbschlussJahr, columnletzteAenderung, columnFreigabeAM, columnFreigabeVon, columnDurchgesehenAm, _
                columnDurchgesehenVon, columnQSAm, columnQSVon, columnLogo, columnErstelltvon, columnErstelltAm, columngesperrt, _
                columngesperrtVon, columngesperrtAm, columnKommentar, columnletzteAenderungVon, columninPapierkorb, columnZusatz, _
                columnCheckSumme, columnaktiv, columnAHgesperrtAm, columnAHgesperrtVon, columnausHandbuch, _
                columnletzteAenderung_AH, columnprozent, columnGroupCaptionName, columnF, columnD, columnQ, columnlast, _
                columnSortIndex As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Arbeitshilfen"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
    End Class

    Partial Public Class ArbeitshilfenRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class ArbeitshilfenRowChangeEvent
        Inherits Global.System.EventArgs

        Public Sub New(ByVal row As ArbeitshilfenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.Row = row
            Me.Action = action
        End Sub

        Public ReadOnly Property Row() As ArbeitshilfenRow

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
    End Class

    Partial Public Class EreignisseTabelleDataTable

        Private Sub InitClass()
            Me.columnID_VORLAGE = MyBase.Columns.Add("ID_VORLAGE", GetType(Integer))
            Me.columnReihenfolge = MyBase.Columns.Add("Reihenfolge", GetType(Integer))
            Me.columnName = MyBase.Columns.Add("Name", GetType(String))
            Me.columnFormat = MyBase.Columns.Add("Format", GetType(Boolean))
            Me.columnJahr = MyBase.Columns.Add("Jahr", GetType(Integer))
            Me.columnGruppe = MyBase.Columns.Add("Gruppe", GetType(Integer))
            Me.columnBold = MyBase.Columns.Add("Bold", GetType(Boolean))
            Me.columnID_INHALT = MyBase.Columns.Add("ID_INHALT", GetType(Integer))
            Me.columnId_Mandant = MyBase.Columns.Add("Id_Mandant", GetType(Integer))
            Me.columnId_Risiken = MyBase.Columns.Add("Id_Risiken", GetType(Integer))
            Me.columnId_AH = MyBase.Columns.Add("Id_AH", GetType(Integer))
            Me.columnBeschreibung = MyBase.Columns.Add("Beschreibung", GetType(String))
            Me.columnPrueffeldFehlerrisiken = MyBase.Columns.Add("PrueffeldFehlerrisiken", GetType(String))
            Me.columnID_AH_Ausgewertet = MyBase.Columns.Add("ID_AH_Ausgewertet", GetType(Integer))
            Me.column1 = MyBase.Columns.Add("1", GetType(Integer))
            Me.column2 = MyBase.Columns.Add("2", GetType(Integer))
            Me.column3 = MyBase.Columns.Add("3", GetType(Integer))
            Me.column4 = MyBase.Columns.Add("4", GetType(Integer))
            Me.column5 = MyBase.Columns.Add("5", GetType(Integer))
            Me.column6 = MyBase.Columns.Add("6", GetType(Integer))
            Me.column7 = MyBase.Columns.Add("7", GetType(Integer))
            Me.column8 = MyBase.Columns.Add("8", GetType(Integer))
            Me.column9 = MyBase.Columns.Add("9", GetType(Integer))
            Me.column10 = MyBase.Columns.Add("10", GetType(Integer))
            Me.column11 = MyBase.Columns.Add("11", GetType(Integer))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EreignisseTabelleRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EreignisseTabelleRow)
        End Function
    End Class

    Partial Public Class EreignisseTabelleRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class EreignisseTabelleRowChangeEvent
        Inherits Global.System.EventArgs

        Public Sub New(ByVal row As EreignisseTabelleRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.Row = row
            Me.Action = action
        End Sub

        Public ReadOnly Property Row() As EreignisseTabelleRow

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
    End Class

    Partial Public Class PruefungsstrategieTabelle2024DataTable
        Private columnID_VORLAGE, columnNummer, columnReihenfolge, columnAHIndex, columnName, column0, column1, column2, column3, _
                columnPostenwesentlichkeit_VORLAGE, columnGesamtrisiko_VORLAGE, columnFormat, columnReihenfolge2, columnJahr, _
                columnID_INHALT, columnId_Mandant, columnId_Bilanz, columnId_AH, columnBetrag, columnProzent, columnAusgewertet, _
                columnNachweis_NachKontrolle, columnBewertung_NachKontrolle, columnAusweis_NachKontrolle, _
                columnIKS_NachKontrolle, columnSTD_S0, columnSTD_S1, columnSTD_Nachweis, columnSTD_Bewertung, columnSTD_Ausweis, _
                columnSTD_IKS, columnAnpassung_Nachweis, columnAnpassung_Bewertung, columnAnpassung_Ausweis, columnAnpassung_IKS, _
                columnBemerkung, columnnurS0S1, columnPHdokumentiert_Ja, columnPHdokumentiert_Nein, columnA_STD_S0, _
                columnA_STD_S1, columnA_STD_Nachweis, columnA_STD_Bewertung, columnA_STD_Ausweis, _
                columnA_STD_IKS As Global.System.Data.DataColumn

        Public Event PruefungsstrategieTabelle2024RowChanging As PruefungsstrategieTabelle2024RowChangeEventHandler

        Public Event PruefungsstrategieTabelle2024RowChanged As PruefungsstrategieTabelle2024RowChangeEventHandler

        Public Event PruefungsstrategieTabelle2024RowDeleting As PruefungsstrategieTabelle2024RowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "PruefungsstrategieTabelle2024"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property

        Public ReadOnly Property _0Column() As Global.System.Data.DataColumn
            Get
                Return Me.column0
            End Get
        End Property

        Public ReadOnly Property _1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column1
            End Get
        End Property

        Public ReadOnly Property _2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column2
            End Get
        End Property

        Public ReadOnly Property _3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column3
            End Get
        End Property

        Public ReadOnly Property Postenwesentlichkeit_VORLAGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostenwesentlichkeit_VORLAGE
            End Get
        End Property

        Public ReadOnly Property Gesamtrisiko_VORLAGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGesamtrisiko_VORLAGE
            End Get
        End Property

        Public ReadOnly Property FormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormat
            End Get
        End Property

        Public ReadOnly Property Reihenfolge2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnReihenfolge2
            End Get
        End Property

        Public ReadOnly Property JahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJahr
            End Get
        End Property

        Public ReadOnly Property ID_INHALTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_INHALT
            End Get
        End Property

        Public ReadOnly Property Id_MandantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_Mandant
            End Get
        End Property

        Public ReadOnly Property Id_BilanzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_Bilanz
            End Get
        End Property

        Public ReadOnly Property Id_AHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_AH
            End Get
        End Property

        Public ReadOnly Property BetragColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBetrag
            End Get
        End Property

        Public ReadOnly Property ProzentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProzent
            End Get
        End Property

        Public ReadOnly Property AusgewertetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAusgewertet
            End Get
        End Property

        Public ReadOnly Property Nachweis_NachKontrolleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNachweis_NachKontrolle
            End Get
        End Property

        Public ReadOnly Property Bewertung_NachKontrolleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBewertung_NachKontrolle
            End Get
        End Property

        Public ReadOnly Property Ausweis_NachKontrolleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAusweis_NachKontrolle
            End Get
        End Property

        Public ReadOnly Property IKS_NachKontrolleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIKS_NachKontrolle
            End Get
        End Property

        Public ReadOnly Property STD_S0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTD_S0
            End Get
        End Property

        Public ReadOnly Property STD_S1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTD_S1
            End Get
        End Property

        Public ReadOnly Property STD_NachweisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTD_Nachweis
            End Get
        End Property

        Public ReadOnly Property STD_BewertungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTD_Bewertung
            End Get
        End Property

        Public ReadOnly Property STD_AusweisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTD_Ausweis
            End Get
        End Property

        Public ReadOnly Property STD_IKSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTD_IKS
            End Get
        End Property

        Public ReadOnly Property Anpassung_NachweisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnpassung_Nachweis
            End Get
        End Property

        Public ReadOnly Property Anpassung_BewertungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnpassung_Bewertung
            End Get
        End Property

        Public ReadOnly Property Anpassung_AusweisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnpassung_Ausweis
            End Get
        End Property

        Public ReadOnly Property Anpassung_IKSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnpassung_IKS
            End Get
        End Property

        Public ReadOnly Property BemerkungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBemerkung
            End Get
        End Property

        Public ReadOnly Property nurS0S1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnurS0S1
            End Get
        End Property

        Public ReadOnly Property PHdokumentiert_JaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPHdokumentiert_Ja
            End Get
        End Property
    End Class

    Partial Public Class PruefungsstrategieTabelle2024Row

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePruefungsstrategieTabelle2024 = CType(Me.Table,PruefungsstrategieTabelle2024DataTable)
        End Sub
    End Class

    Public Class PruefungsstrategieTabelle2024RowChangeEvent
        Inherits Global.System.EventArgs

        Public Sub New(ByVal row As PruefungsstrategieTabelle2024Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.Row = row
            Me.Action = action
        End Sub

        Public ReadOnly Property Row() As PruefungsstrategieTabelle2024Row

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
    End Class

    ''' <summary>
    ''' Base of the tables below. The columns come from a list "Name:Typ,..." (a System type; String where no
    ''' type is given), named as the TableAdapter's SELECT and the bound FieldNames name them.
    ''' </summary>
    Public MustInherit Class TELTANORDataTable
        Inherits Global.System.Data.DataTable

        Protected Sub New(ByVal tableName As String, ByVal spalten As String)
            MyBase.New(tableName)
            For Each spalte As String In spalten.Split(","c)
                Dim teile() As String = spalte.Split(":"c)
                Me.Columns.Add(teile(0), If(teile.Length > 1, Global.System.Type.GetType("System." & teile(1)), GetType(String)))
            Next
        End Sub
    End Class

    ''' <summary>The columns of Baum (the document tree) as the tree views bind them.</summary>
    Private Const BaumSpalten As String = "ID:Int32,ID_Index:Int32,ID_Parent:Int32,SuchIndex,Nummer,Name,Jahr:Int16,Icon:Int16,Modus,Dokumente,Sortindex,ROOT_Name,TreeListName,AktualisiertAm:DateTime,istSTD:Boolean,istSichtbar:Boolean"

    Public Class Arbeitshilfen_AblageDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("Arbeitshilfen_Ablage", "ID:Int32,ID_Arbeitshilfen:Int32,Anzeigename,Dateiname")
        End Sub
    End Class

    Public Class BaumDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("Baum", BaumSpalten)
        End Sub
    End Class

    Public Class CheckAPDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("CheckAP", "ID:Int32,Dateiname,GroupCaptionName,SortIndex,test,Modul,Art,Document_Index,Endung," & _
                "GueltigAb:DateTime,GueltigBis:DateTime,Eingespielt:DateTime,IST:Int32,SOLL:Object,test1")
        End Sub
    End Class

    Public Class CheckAPINDHandbuchDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("CheckAPINDHandbuch", "Name,id:Int32,Document_Index,Ist:Int32,soll:Int32")
        End Sub
    End Class

    Public Class CheckOutMandantenDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("CheckOutMandanten", "ID:Int32,name,Jahr:Int32,Abschlussstichtag:DateTime")
        End Sub
    End Class

    Public Class Fachhandbuch_AuswahlDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("Fachhandbuch_Auswahl", "Modul,Displayname")
        End Sub
    End Class

    Public Class Handbuch_Baum_OHBDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("Handbuch_Baum_OHB", BaumSpalten)
        End Sub
    End Class

    Public Class IND_HandbuchDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("IND_Handbuch", "ID:Int32,Dateiname,Modul,ausHandbuch,Jahr:Int32,Art,Document_Index,Endung,Eingespielt:DateTime," & _
                "VersionUp:Int32,VersionLo:Int32,Name,Vorgaenger:Int32,Eingespielt von,Geändert von," & _
                "GroupCaptionName,Kommentar")
        End Sub
    End Class

    Public Class JAP_282xDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("JAP_282x", "ID_Formattabelle:Int32,Reihenfolge:Int32,Risikofaktoren,Jahr:Int32,ID_Inhalt:Int32," & _
                "Id_Mandant:Int32,ID_Format:Int32,Nachweis_Vollstaendig:Object,Nachweis_Eintritt:Object," & _
                "Nachweis_Periodenabgrenzung:Object,Bewertung_Genauigkeit:Object,Ausweis_Kontenzuordnung:Object," & _
                "Ausweis_Darstellung:Object,Id_AH:Int32")
        End Sub
    End Class

    Public Class JAP_2_8_2_X_Inhalt_AHDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("JAP_2_8_2_X_Inhalt_AH", "ID:Int32,ID_AH:Int32,ID_MANDANT:Int32,ID_Prueffeld:Int32,Abschlussjahr," & _
                "Relativ_R_falscher_Darstellungen,Risiko_PH_nicht_ausreichend:Int32,KR:Int32,RB_MK_N:Int32," & _
                "RB_MK_B:Int32,RB_MK_A:Int32,G_RB_MK_A:Int32,G_RB_MK_B:Int32")
        End Sub
    End Class

    Public Class JAP_2_8_3_x_Inhalt_AHDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("JAP_2_8_3_x_Inhalt_AH", "ID:Int32,ID_AH:Int32,ID_MANDANT:Int32,Abschlussjahr,Beschreibung," & _
                "Risiko_PH_nicht_ausreichend:Int32,G_RB_MK_N:Int32,G_RB_MK_B:Int32,G_RB_MK_A:Int32,RB_MK_N:Int32," & _
                "RB_MK_B:Int32,RB_MK_A:Int32")
        End Sub
    End Class

    Public Class JAP_Arbeitshilfe_285DataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("JAP_Arbeitshilfe_285", "ID_AH:Int32,Name,Relativ_R_falscher_Darstellungen,KR:Int32,BRB_Begruendung_des_Kontrollrisikos," & _
                "BRB_Auswirkung_auf_IT_Pruefung:Boolean,BRB_Begruendung_IT_Risiko,Massnahme_durch_it")
        End Sub
    End Class

    Public Class LogoDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("Logo", "ID:Int32,Logo:Byte[],Logoname,Eingespieltam:DateTime,EingespieltVon,STD:Boolean,deleted:Boolean")
        End Sub
    End Class

    Public Class MandantDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("Mandant", "Id:Int32,Nr:Int32,Name,Rechtsform,Kapitalorientiert:Boolean,Branche,Sitz,GegruendetAm:DateTime," & _
                "Adresse_str,Adresse_plz_ort,Abschlussstichtag:DateTime,Groesse,Siegel:Boolean,Notizen," & _
                "Auftragserweiterung,Rechnungslegungsnorm,Ausgelagert:Boolean,Kanzlei:Boolean,Logo:Object," & _
                "Abgeschlossen:Boolean,AusgelagertAm:DateTime,AbgeschlossenAm:DateTime,AbgeschlossenVon," & _
                "AusgelagertVon,Kommentar")
        End Sub
    End Class

    Public Class Mandant_WechselDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("Mandant_Wechsel", "Name,MandantName,Nr:Int32")
        End Sub
    End Class

    Public Class Mandant_Wechseln_JahrDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("Mandant_Wechseln_Jahr", "Abschlussstichtag:DateTime,ID:Int32,Displayname")
        End Sub
    End Class

    Public Class PruefungsstrategieTabelleDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("PruefungsstrategieTabelle", "ID_VORLAGE:Int32,Nummer,Reihenfolge:Int32,AHIndex,Name,Name08,0,1,2,3,Prueffeld:Object," & _
                "Postenwesentlichkeit_VORLAGE:Boolean,Gesamtrisiko_VORLAGE:Boolean,Format:Boolean," & _
                "Reihenfolge2:Int32,Jahr:Int32,ID_INHALT:Int32,Id_Mandant:Int32,Id_Bilanz:Int32,Id_AH:Int32," & _
                "Betrag,Prozent,Postenwesentlichkeit_INHALT:Object,Gesamtrisiko_INHALT:Object," & _
                "Pruefungsstrategie:Object,Bemerkung,Ausgewertet:Int32,Krit_PZiele:Object,Krit_PZiele_Anp:Object," & _
                "FRN:Object,FRB:Object,FRA:Object,N:Object,B:Object,A:Object,Risikoanalyse_INHALT:Object")
        End Sub
    End Class

    Public Class SessionDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("Session", "ID_Session,ID_User:Int32,logindate:DateTime,checkdate:DateTime,ClientName")
        End Sub
    End Class

    Public Class UserDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("User", "Id:Int32,Vorname,Nachname,kuerzel,Passwort,lastlogin:DateTime,Email,KanzleiName,KanzleiId:Int32," & _
                "Sprache,Kommentar,PassGeandertAm:DateTime,alleMandanten:Boolean,ClientCode,ModusTELTANORZugang," & _
                "Anmeldung")
        End Sub
    End Class

    Public Class User_SessionDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("User_Session", "Anzeigename,ClientName,logindate:DateTime,checkdate:DateTime")
        End Sub
    End Class

    Public Class UserProfilOptionenDataTable
        Inherits TELTANORDataTable
        Public Sub New()
            MyBase.New("UserProfilOptionen", "profil_id:Int32,name,V_Benutzer:Boolean,V_Mandanten:Boolean,V_Rollen:Boolean," & _
                "V_Handbücher:Boolean,K_Fertig:Boolean,K_Durchgesehen:Boolean,K_Qualitaetssicherung:Boolean," & _
                "K_DatumswerteAendern:Boolean,AH_sperren:Boolean,Zugang_Eigene_Praxis:Boolean," & _
                "Zugang_Einstellungen:Boolean,AH_Uebernahme_altSystem:Boolean")
        End Sub
    End Class

End Class
