<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssImportTELTANOR_ALT
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim MsSqlConnectionParameters1 As DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters = New DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters()
        Dim CustomSqlQuery1 As DevExpress.DataAccess.Sql.CustomSqlQuery = New DevExpress.DataAccess.Sql.CustomSqlQuery()
        Dim CustomSqlQuery2 As DevExpress.DataAccess.Sql.CustomSqlQuery = New DevExpress.DataAccess.Sql.CustomSqlQuery()
        Dim QueryParameter1 As DevExpress.DataAccess.Sql.QueryParameter = New DevExpress.DataAccess.Sql.QueryParameter()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssImportTELTANOR_ALT))
        Dim CustomSqlQuery3 As DevExpress.DataAccess.Sql.CustomSqlQuery = New DevExpress.DataAccess.Sql.CustomSqlQuery()
        Dim QueryParameter2 As DevExpress.DataAccess.Sql.QueryParameter = New DevExpress.DataAccess.Sql.QueryParameter()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.SqlDataSource1 = New DevExpress.DataAccess.Sql.SqlDataSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateiname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModul = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colArt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocument_Index = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEndung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGueltigAb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGueltigBis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEingespielt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVersionUp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVersionLo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_User = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_Mandant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAbschlussJahr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colletzteAenderung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFreigabeAM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFreigabeVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDurchgesehenAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDurchgesehenVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQSAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQSVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLogo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colErstelltvon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colErstelltAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgesperrt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgesperrtVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgesperrtAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKommentar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colletzteAenderungVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colinPapierkorb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colZusatz = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCheckSumme = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colaktiv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAHgesperrtAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAHgesperrtVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colausHandbuch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colletzteAenderung_AH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprozent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGroupCaptionName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDaten = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnAbbrechen = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAnmelden = New DevExpress.XtraEditors.SimpleButton()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ComboBoxEdit11 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SqlDataSourceAH = New DevExpress.DataAccess.Sql.SqlDataSource(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.ComboBoxEdit1)
        Me.LayoutControl1.Controls.Add(Me.ComboBoxEdit11)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1108, 624)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GridControl1
        '
        Me.GridControl1.DataMember = "Query_AH"
        Me.GridControl1.DataSource = Me.SqlDataSource1
        Me.GridControl1.Location = New System.Drawing.Point(12, 100)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1084, 431)
        Me.GridControl1.TabIndex = 9
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'SqlDataSource1
        '
        Me.SqlDataSource1.ConnectionName = "localhost_TELTANOR_Connection"
        MsSqlConnectionParameters1.AuthorizationType = DevExpress.DataAccess.ConnectionParameters.MsSqlAuthorizationType.Windows
        MsSqlConnectionParameters1.DatabaseName = "TELTANOR"
        MsSqlConnectionParameters1.ServerName = "dbhost.example\MYQSS"
        Me.SqlDataSource1.ConnectionParameters = MsSqlConnectionParameters1
        Me.SqlDataSource1.Name = "SqlDataSource1"
        CustomSqlQuery1.Name = "Query_Mandant"
        CustomSqlQuery1.Sql = "select distinct Nr from Mandant"
        CustomSqlQuery2.Name = "Query_AH"
        QueryParameter1.Name = "1"
        QueryParameter1.Type = GetType(Integer)
        QueryParameter1.ValueInfo = "1"
        CustomSqlQuery2.Parameters.Add(QueryParameter1)
        CustomSqlQuery2.Sql = resources.GetString("CustomSqlQuery2.Sql")
        Me.SqlDataSource1.Queries.AddRange(New DevExpress.DataAccess.Sql.SqlQuery() {CustomSqlQuery1, CustomSqlQuery2})
        Me.SqlDataSource1.ResultSchemaSerializable = resources.GetString("SqlDataSource1.ResultSchemaSerializable")
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colDateiname, Me.colModul, Me.colArt, Me.colDocument_Index, Me.colEndung, Me.colGueltigAb, Me.colGueltigBis, Me.colEingespielt, Me.colVersionUp, Me.colVersionLo, Me.colID_User, Me.colID_Mandant, Me.colAbschlussJahr, Me.colletzteAenderung, Me.colFreigabeAM, Me.colFreigabeVon, Me.colDurchgesehenAm, Me.colDurchgesehenVon, Me.colQSAm, Me.colQSVon, Me.colLogo, Me.colErstelltvon, Me.colErstelltAm, Me.colgesperrt, Me.colgesperrtVon, Me.colgesperrtAm, Me.colKommentar, Me.colletzteAenderungVon, Me.colinPapierkorb, Me.colZusatz, Me.colCheckSumme, Me.colaktiv, Me.colAHgesperrtAm, Me.colAHgesperrtVon, Me.colausHandbuch, Me.colletzteAenderung_AH, Me.colprozent, Me.colGroupCaptionName, Me.colDaten})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupCount = 2
        Me.GridView1.GroupFormat = "[#image]{1} {2}"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView1.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colModul, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colGroupCaptionName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.MinWidth = 30
        Me.colID.Name = "colID"
        Me.colID.Width = 112
        '
        'colDateiname
        '
        Me.colDateiname.FieldName = "Dateiname"
        Me.colDateiname.MinWidth = 30
        Me.colDateiname.Name = "colDateiname"
        Me.colDateiname.Visible = True
        Me.colDateiname.VisibleIndex = 3
        Me.colDateiname.Width = 112
        '
        'colModul
        '
        Me.colModul.FieldName = "Modul"
        Me.colModul.MinWidth = 30
        Me.colModul.Name = "colModul"
        Me.colModul.Width = 112
        '
        'colArt
        '
        Me.colArt.FieldName = "Art"
        Me.colArt.MaxWidth = 60
        Me.colArt.MinWidth = 60
        Me.colArt.Name = "colArt"
        Me.colArt.Visible = True
        Me.colArt.VisibleIndex = 2
        Me.colArt.Width = 60
        '
        'colDocument_Index
        '
        Me.colDocument_Index.Caption = "Index"
        Me.colDocument_Index.FieldName = "Document_Index"
        Me.colDocument_Index.MaxWidth = 120
        Me.colDocument_Index.MinWidth = 120
        Me.colDocument_Index.Name = "colDocument_Index"
        Me.colDocument_Index.Visible = True
        Me.colDocument_Index.VisibleIndex = 1
        Me.colDocument_Index.Width = 120
        '
        'colEndung
        '
        Me.colEndung.FieldName = "Endung"
        Me.colEndung.MinWidth = 30
        Me.colEndung.Name = "colEndung"
        Me.colEndung.Width = 112
        '
        'colGueltigAb
        '
        Me.colGueltigAb.FieldName = "GueltigAb"
        Me.colGueltigAb.MinWidth = 30
        Me.colGueltigAb.Name = "colGueltigAb"
        Me.colGueltigAb.Width = 112
        '
        'colGueltigBis
        '
        Me.colGueltigBis.FieldName = "GueltigBis"
        Me.colGueltigBis.MinWidth = 30
        Me.colGueltigBis.Name = "colGueltigBis"
        Me.colGueltigBis.Width = 112
        '
        'colEingespielt
        '
        Me.colEingespielt.FieldName = "Eingespielt"
        Me.colEingespielt.MinWidth = 30
        Me.colEingespielt.Name = "colEingespielt"
        Me.colEingespielt.Width = 112
        '
        'colVersionUp
        '
        Me.colVersionUp.FieldName = "VersionUp"
        Me.colVersionUp.MinWidth = 30
        Me.colVersionUp.Name = "colVersionUp"
        Me.colVersionUp.Width = 112
        '
        'colVersionLo
        '
        Me.colVersionLo.FieldName = "VersionLo"
        Me.colVersionLo.MinWidth = 30
        Me.colVersionLo.Name = "colVersionLo"
        Me.colVersionLo.Width = 112
        '
        'colID_User
        '
        Me.colID_User.FieldName = "ID_User"
        Me.colID_User.MinWidth = 30
        Me.colID_User.Name = "colID_User"
        Me.colID_User.Width = 112
        '
        'colID_Mandant
        '
        Me.colID_Mandant.FieldName = "ID_Mandant"
        Me.colID_Mandant.MinWidth = 30
        Me.colID_Mandant.Name = "colID_Mandant"
        Me.colID_Mandant.Width = 112
        '
        'colAbschlussJahr
        '
        Me.colAbschlussJahr.FieldName = "AbschlussJahr"
        Me.colAbschlussJahr.MinWidth = 30
        Me.colAbschlussJahr.Name = "colAbschlussJahr"
        Me.colAbschlussJahr.Width = 112
        '
        'colletzteAenderung
        '
        Me.colletzteAenderung.FieldName = "letzteAenderung"
        Me.colletzteAenderung.MinWidth = 30
        Me.colletzteAenderung.Name = "colletzteAenderung"
        Me.colletzteAenderung.Width = 112
        '
        'colFreigabeAM
        '
        Me.colFreigabeAM.FieldName = "FreigabeAM"
        Me.colFreigabeAM.MinWidth = 30
        Me.colFreigabeAM.Name = "colFreigabeAM"
        Me.colFreigabeAM.Width = 112
        '
        'colFreigabeVon
        '
        Me.colFreigabeVon.FieldName = "FreigabeVon"
        Me.colFreigabeVon.MinWidth = 30
        Me.colFreigabeVon.Name = "colFreigabeVon"
        Me.colFreigabeVon.Width = 112
        '
        'colDurchgesehenAm
        '
        Me.colDurchgesehenAm.FieldName = "DurchgesehenAm"
        Me.colDurchgesehenAm.MinWidth = 30
        Me.colDurchgesehenAm.Name = "colDurchgesehenAm"
        Me.colDurchgesehenAm.Width = 112
        '
        'colDurchgesehenVon
        '
        Me.colDurchgesehenVon.FieldName = "DurchgesehenVon"
        Me.colDurchgesehenVon.MinWidth = 30
        Me.colDurchgesehenVon.Name = "colDurchgesehenVon"
        Me.colDurchgesehenVon.Width = 112
        '
        'colQSAm
        '
        Me.colQSAm.FieldName = "QSAm"
        Me.colQSAm.MinWidth = 30
        Me.colQSAm.Name = "colQSAm"
        Me.colQSAm.Width = 112
        '
        'colQSVon
        '
        Me.colQSVon.FieldName = "QSVon"
        Me.colQSVon.MinWidth = 30
        Me.colQSVon.Name = "colQSVon"
        Me.colQSVon.Width = 112
        '
        'colLogo
        '
        Me.colLogo.FieldName = "Logo"
        Me.colLogo.MinWidth = 30
        Me.colLogo.Name = "colLogo"
        Me.colLogo.Width = 112
        '
        'colErstelltvon
        '
        Me.colErstelltvon.FieldName = "Erstelltvon"
        Me.colErstelltvon.MinWidth = 30
        Me.colErstelltvon.Name = "colErstelltvon"
        Me.colErstelltvon.Width = 112
        '
        'colErstelltAm
        '
        Me.colErstelltAm.FieldName = "ErstelltAm"
        Me.colErstelltAm.MinWidth = 30
        Me.colErstelltAm.Name = "colErstelltAm"
        Me.colErstelltAm.Width = 112
        '
        'colgesperrt
        '
        Me.colgesperrt.FieldName = "gesperrt"
        Me.colgesperrt.MinWidth = 30
        Me.colgesperrt.Name = "colgesperrt"
        Me.colgesperrt.Width = 112
        '
        'colgesperrtVon
        '
        Me.colgesperrtVon.FieldName = "gesperrtVon"
        Me.colgesperrtVon.MinWidth = 30
        Me.colgesperrtVon.Name = "colgesperrtVon"
        Me.colgesperrtVon.Width = 112
        '
        'colgesperrtAm
        '
        Me.colgesperrtAm.FieldName = "gesperrtAm"
        Me.colgesperrtAm.MinWidth = 30
        Me.colgesperrtAm.Name = "colgesperrtAm"
        Me.colgesperrtAm.Width = 112
        '
        'colKommentar
        '
        Me.colKommentar.FieldName = "Kommentar"
        Me.colKommentar.MinWidth = 30
        Me.colKommentar.Name = "colKommentar"
        Me.colKommentar.Width = 112
        '
        'colletzteAenderungVon
        '
        Me.colletzteAenderungVon.FieldName = "letzteAenderungVon"
        Me.colletzteAenderungVon.MinWidth = 30
        Me.colletzteAenderungVon.Name = "colletzteAenderungVon"
        Me.colletzteAenderungVon.Width = 112
        '
        'colinPapierkorb
        '
        Me.colinPapierkorb.FieldName = "inPapierkorb"
        Me.colinPapierkorb.MinWidth = 30
        Me.colinPapierkorb.Name = "colinPapierkorb"
        Me.colinPapierkorb.Width = 112
        '
        'colZusatz
        '
        Me.colZusatz.FieldName = "Zusatz"
        Me.colZusatz.MinWidth = 30
        Me.colZusatz.Name = "colZusatz"
        Me.colZusatz.Width = 112
        '
        'colCheckSumme
        '
        Me.colCheckSumme.FieldName = "CheckSumme"
        Me.colCheckSumme.MinWidth = 30
        Me.colCheckSumme.Name = "colCheckSumme"
        Me.colCheckSumme.Width = 112
        '
        'colaktiv
        '
        Me.colaktiv.FieldName = "aktiv"
        Me.colaktiv.MinWidth = 30
        Me.colaktiv.Name = "colaktiv"
        Me.colaktiv.Width = 112
        '
        'colAHgesperrtAm
        '
        Me.colAHgesperrtAm.FieldName = "AHgesperrtAm"
        Me.colAHgesperrtAm.MinWidth = 30
        Me.colAHgesperrtAm.Name = "colAHgesperrtAm"
        Me.colAHgesperrtAm.Width = 112
        '
        'colAHgesperrtVon
        '
        Me.colAHgesperrtVon.FieldName = "AHgesperrtVon"
        Me.colAHgesperrtVon.MinWidth = 30
        Me.colAHgesperrtVon.Name = "colAHgesperrtVon"
        Me.colAHgesperrtVon.Width = 112
        '
        'colausHandbuch
        '
        Me.colausHandbuch.FieldName = "ausHandbuch"
        Me.colausHandbuch.MinWidth = 30
        Me.colausHandbuch.Name = "colausHandbuch"
        Me.colausHandbuch.Width = 112
        '
        'colletzteAenderung_AH
        '
        Me.colletzteAenderung_AH.FieldName = "letzteAenderung_AH"
        Me.colletzteAenderung_AH.MinWidth = 30
        Me.colletzteAenderung_AH.Name = "colletzteAenderung_AH"
        Me.colletzteAenderung_AH.Width = 112
        '
        'colprozent
        '
        Me.colprozent.FieldName = "prozent"
        Me.colprozent.MinWidth = 30
        Me.colprozent.Name = "colprozent"
        Me.colprozent.Width = 112
        '
        'colGroupCaptionName
        '
        Me.colGroupCaptionName.FieldName = "GroupCaptionName"
        Me.colGroupCaptionName.MinWidth = 30
        Me.colGroupCaptionName.Name = "colGroupCaptionName"
        Me.colGroupCaptionName.Visible = True
        Me.colGroupCaptionName.VisibleIndex = 3
        Me.colGroupCaptionName.Width = 112
        '
        'colDaten
        '
        Me.colDaten.FieldName = "Daten"
        Me.colDaten.MinWidth = 30
        Me.colDaten.Name = "colDaten"
        Me.colDaten.Width = 112
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnAbbrechen)
        Me.PanelControl1.Controls.Add(Me.BtnAnmelden)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 535)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PanelControl1.MinimumSize = New System.Drawing.Size(0, 57)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1084, 77)
        Me.PanelControl1.TabIndex = 9
        '
        'BtnAbbrechen
        '
        Me.BtnAbbrechen.Location = New System.Drawing.Point(540, 6)
        Me.BtnAbbrechen.Name = "BtnAbbrechen"
        Me.BtnAbbrechen.Size = New System.Drawing.Size(136, 39)
        Me.BtnAbbrechen.TabIndex = 8
        Me.BtnAbbrechen.Text = "ABBRECHEN"
        '
        'BtnAnmelden
        '
        Me.BtnAnmelden.Appearance.BackColor = System.Drawing.Color.Black
        Me.BtnAnmelden.Appearance.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnAnmelden.Appearance.ForeColor = System.Drawing.Color.White
        Me.BtnAnmelden.Appearance.Options.UseBackColor = True
        Me.BtnAnmelden.Appearance.Options.UseFont = True
        Me.BtnAnmelden.Appearance.Options.UseForeColor = True
        Me.BtnAnmelden.Location = New System.Drawing.Point(399, 6)
        Me.BtnAnmelden.Name = "BtnAnmelden"
        Me.BtnAnmelden.Size = New System.Drawing.Size(136, 39)
        Me.BtnAnmelden.TabIndex = 7
        Me.BtnAnmelden.Text = "ÜBERNAHME"
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(154, 12)
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.NullText = ""
        Me.ComboBoxEdit1.Properties.PopupSizeable = False
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(942, 26)
        Me.ComboBoxEdit1.StyleController = Me.LayoutControl1
        Me.ComboBoxEdit1.TabIndex = 4
        '
        'ComboBoxEdit11
        '
        Me.ComboBoxEdit11.Location = New System.Drawing.Point(154, 42)
        Me.ComboBoxEdit11.Name = "ComboBoxEdit11"
        Me.ComboBoxEdit11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit11.Properties.NullText = ""
        Me.ComboBoxEdit11.Properties.PopupSizeable = False
        Me.ComboBoxEdit11.Size = New System.Drawing.Size(942, 26)
        Me.ComboBoxEdit11.StyleController = Me.LayoutControl1
        Me.ComboBoxEdit11.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem3, Me.EmptySpaceItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1108, 624)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ComboBoxEdit1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1088, 30)
        Me.LayoutControlItem1.Text = "Mandant:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(130, 19)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ComboBoxEdit11
        Me.LayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1088, 30)
        Me.LayoutControlItem2.Text = "Abschlussstichtag:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(130, 19)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.PanelControl1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 523)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(1088, 81)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.GridControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 88)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1088, 435)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1088, 28)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SqlDataSourceAH
        '
        Me.SqlDataSourceAH.ConnectionName = "localhost_TELTANOR_Connection"
        Me.SqlDataSourceAH.Name = "SqlDataSourceAH"
        CustomSqlQuery3.Name = "Query"
        QueryParameter2.Name = "1"
        QueryParameter2.Type = GetType(Integer)
        QueryParameter2.ValueInfo = "0"
        CustomSqlQuery3.Parameters.Add(QueryParameter2)
        CustomSqlQuery3.Sql = resources.GetString("CustomSqlQuery3.Sql")
        Me.SqlDataSourceAH.Queries.AddRange(New DevExpress.DataAccess.Sql.SqlQuery() {CustomSqlQuery3})
        Me.SqlDataSourceAH.ResultSchemaSerializable = resources.GetString("SqlDataSourceAH.ResultSchemaSerializable")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "word-icon-png-3999-64px.png")
        Me.ImageList1.Images.SetKeyName(1, "xls-icon-3392-64px.png")
        Me.ImageList1.Images.SetKeyName(2, "pdf_icon.jpg")
        '
        'frmAssImportTELTANOR_ALT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1108, 624)
        Me.Controls.Add(Me.LayoutControl1)
        Me.IconOptions.LargeImage = CType(resources.GetObject("frmAssImportTELTANOR_ALT.IconOptions.LargeImage"), System.Drawing.Image)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAssImportTELTANOR_ALT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ASSISTENT - IMPORT AP AUS TELTANOR"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnAbbrechen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAnmelden As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SqlDataSource1 As DevExpress.DataAccess.Sql.SqlDataSource
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ComboBoxEdit11 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SqlDataSourceAH As DevExpress.DataAccess.Sql.SqlDataSource
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateiname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModul As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocument_Index As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEndung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGueltigAb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGueltigBis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEingespielt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVersionUp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVersionLo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_User As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_Mandant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAbschlussJahr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colletzteAenderung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFreigabeAM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFreigabeVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDurchgesehenAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDurchgesehenVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQSAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQSVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLogo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colErstelltvon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colErstelltAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgesperrt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgesperrtVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgesperrtAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKommentar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colletzteAenderungVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colinPapierkorb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZusatz As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCheckSumme As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colaktiv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAHgesperrtAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAHgesperrtVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colausHandbuch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colletzteAenderung_AH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprozent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGroupCaptionName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colDaten As DevExpress.XtraGrid.Columns.GridColumn
End Class
