<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRisikostrategieTabelle
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRisikostrategieTabelle))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.PruefungsstrategieTabelleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID_VORLAGE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReihenfolge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAHIndex = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colName08 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col0 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrueffeld = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPostenwesentlichkeit_VORLAGE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGesamtrisiko_VORLAGE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFormat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReihenfolge2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJahr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_INHALT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colId_Mandant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colId_Bilanz = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colId_AH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBetrag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProzent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPostenwesentlichkeit_INHALT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colGesamtrisiko_INHALT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPruefungsstrategie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colBemerkung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAusgewertet = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKrit_PZiele = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKrit_PZiele_Anp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFRN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFRB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFRA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.PruefungsstrategieTabelleTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.PruefungsstrategieTabelleTableAdapter()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PruefungsstrategieTabelleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2019
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.Size = New System.Drawing.Size(1204, 57)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Speichern"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Auswerten"
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Berechnen"
        Me.BarButtonItem3.Id = 3
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Drucken"
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Optionen"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "RibbonPageGroup1"
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.PruefungsstrategieTabelleBindingSource
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 57)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckedComboBoxEdit1, Me.RepositoryItemComboBox1, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemImageComboBox1, Me.RepositoryItemLookUpEdit2})
        Me.GridControl1.Size = New System.Drawing.Size(1204, 393)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'PruefungsstrategieTabelleBindingSource
        '
        Me.PruefungsstrategieTabelleBindingSource.DataMember = "PruefungsstrategieTabelle"
        Me.PruefungsstrategieTabelleBindingSource.DataSource = Me.TELTANORDataSet
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID_VORLAGE, Me.colNummer, Me.colReihenfolge, Me.colAHIndex, Me.colName, Me.colName08, Me.col0, Me.col1, Me.col2, Me.col3, Me.colPrueffeld, Me.colPostenwesentlichkeit_VORLAGE, Me.colGesamtrisiko_VORLAGE, Me.colFormat, Me.colReihenfolge2, Me.colJahr, Me.colID_INHALT, Me.colId_Mandant, Me.colId_Bilanz, Me.colId_AH, Me.colBetrag, Me.colProzent, Me.colPostenwesentlichkeit_INHALT, Me.colGesamtrisiko_INHALT, Me.colPruefungsstrategie, Me.colBemerkung, Me.colAusgewertet, Me.colKrit_PZiele, Me.colKrit_PZiele_Anp, Me.colFRN, Me.colFRB, Me.colFRA, Me.colN, Me.colB, Me.colA, Me.GridColumn1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'colID_VORLAGE
        '
        Me.colID_VORLAGE.FieldName = "ID_VORLAGE"
        Me.colID_VORLAGE.Name = "colID_VORLAGE"
        '
        'colNummer
        '
        Me.colNummer.FieldName = "Nummer"
        Me.colNummer.Name = "colNummer"
        '
        'colReihenfolge
        '
        Me.colReihenfolge.FieldName = "Reihenfolge"
        Me.colReihenfolge.Name = "colReihenfolge"
        '
        'colAHIndex
        '
        Me.colAHIndex.FieldName = "AHIndex"
        Me.colAHIndex.Name = "colAHIndex"
        '
        'colName
        '
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 0
        '
        'colName08
        '
        Me.colName08.FieldName = "Name08"
        Me.colName08.Name = "colName08"
        '
        'col0
        '
        Me.col0.FieldName = "0"
        Me.col0.Name = "col0"
        '
        'col1
        '
        Me.col1.FieldName = "1"
        Me.col1.Name = "col1"
        '
        'col2
        '
        Me.col2.FieldName = "2"
        Me.col2.Name = "col2"
        '
        'col3
        '
        Me.col3.FieldName = "3"
        Me.col3.Name = "col3"
        '
        'colPrueffeld
        '
        Me.colPrueffeld.FieldName = "Prueffeld"
        Me.colPrueffeld.Name = "colPrueffeld"
        '
        'colPostenwesentlichkeit_VORLAGE
        '
        Me.colPostenwesentlichkeit_VORLAGE.FieldName = "Postenwesentlichkeit_VORLAGE"
        Me.colPostenwesentlichkeit_VORLAGE.Name = "colPostenwesentlichkeit_VORLAGE"
        '
        'colGesamtrisiko_VORLAGE
        '
        Me.colGesamtrisiko_VORLAGE.FieldName = "Gesamtrisiko_VORLAGE"
        Me.colGesamtrisiko_VORLAGE.Name = "colGesamtrisiko_VORLAGE"
        '
        'colFormat
        '
        Me.colFormat.FieldName = "Format"
        Me.colFormat.Name = "colFormat"
        '
        'colReihenfolge2
        '
        Me.colReihenfolge2.FieldName = "Reihenfolge2"
        Me.colReihenfolge2.Name = "colReihenfolge2"
        '
        'colJahr
        '
        Me.colJahr.FieldName = "Jahr"
        Me.colJahr.Name = "colJahr"
        Me.colJahr.Width = 32
        '
        'colID_INHALT
        '
        Me.colID_INHALT.FieldName = "ID_INHALT"
        Me.colID_INHALT.Name = "colID_INHALT"
        Me.colID_INHALT.Width = 32
        '
        'colId_Mandant
        '
        Me.colId_Mandant.FieldName = "Id_Mandant"
        Me.colId_Mandant.Name = "colId_Mandant"
        Me.colId_Mandant.Width = 32
        '
        'colId_Bilanz
        '
        Me.colId_Bilanz.FieldName = "Id_Bilanz"
        Me.colId_Bilanz.Name = "colId_Bilanz"
        Me.colId_Bilanz.Width = 32
        '
        'colId_AH
        '
        Me.colId_AH.FieldName = "Id_AH"
        Me.colId_AH.Name = "colId_AH"
        Me.colId_AH.Width = 32
        '
        'colBetrag
        '
        Me.colBetrag.AppearanceCell.Options.UseTextOptions = True
        Me.colBetrag.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBetrag.Caption = "Betrag (t€)"
        Me.colBetrag.FieldName = "Betrag"
        Me.colBetrag.Name = "colBetrag"
        Me.colBetrag.Visible = True
        Me.colBetrag.VisibleIndex = 1
        Me.colBetrag.Width = 121
        '
        'colProzent
        '
        Me.colProzent.AppearanceCell.Options.UseTextOptions = True
        Me.colProzent.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colProzent.Caption = "Prozent (%)"
        Me.colProzent.FieldName = "Prozent"
        Me.colProzent.Name = "colProzent"
        Me.colProzent.Visible = True
        Me.colProzent.VisibleIndex = 2
        Me.colProzent.Width = 59
        '
        'colPostenwesentlichkeit_INHALT
        '
        Me.colPostenwesentlichkeit_INHALT.Caption = "Postenwesentlichkeit"
        Me.colPostenwesentlichkeit_INHALT.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colPostenwesentlichkeit_INHALT.FieldName = "Postenwesentlichkeit_INHALT"
        Me.colPostenwesentlichkeit_INHALT.Name = "colPostenwesentlichkeit_INHALT"
        Me.colPostenwesentlichkeit_INHALT.Visible = True
        Me.colPostenwesentlichkeit_INHALT.VisibleIndex = 3
        Me.colPostenwesentlichkeit_INHALT.Width = 87
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        '
        'colGesamtrisiko_INHALT
        '
        Me.colGesamtrisiko_INHALT.Caption = "Gesamtrisiko"
        Me.colGesamtrisiko_INHALT.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colGesamtrisiko_INHALT.FieldName = "Gesamtrisiko_INHALT"
        Me.colGesamtrisiko_INHALT.Name = "colGesamtrisiko_INHALT"
        Me.colGesamtrisiko_INHALT.Width = 117
        '
        'colPruefungsstrategie
        '
        Me.colPruefungsstrategie.Caption = "Prüfungsstrategie"
        Me.colPruefungsstrategie.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.colPruefungsstrategie.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colPruefungsstrategie.FieldName = "Pruefungsstrategie"
        Me.colPruefungsstrategie.Name = "colPruefungsstrategie"
        Me.colPruefungsstrategie.Visible = True
        Me.colPruefungsstrategie.VisibleIndex = 8
        Me.colPruefungsstrategie.Width = 117
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        '
        'colBemerkung
        '
        Me.colBemerkung.FieldName = "Bemerkung"
        Me.colBemerkung.Name = "colBemerkung"
        Me.colBemerkung.Visible = True
        Me.colBemerkung.VisibleIndex = 12
        Me.colBemerkung.Width = 64
        '
        'colAusgewertet
        '
        Me.colAusgewertet.FieldName = "Ausgewertet"
        Me.colAusgewertet.Name = "colAusgewertet"
        Me.colAusgewertet.Width = 65
        '
        'colKrit_PZiele
        '
        Me.colKrit_PZiele.FieldName = "Krit_PZiele"
        Me.colKrit_PZiele.Name = "colKrit_PZiele"
        Me.colKrit_PZiele.Width = 23
        '
        'colKrit_PZiele_Anp
        '
        Me.colKrit_PZiele_Anp.FieldName = "Krit_PZiele_Anp"
        Me.colKrit_PZiele_Anp.Name = "colKrit_PZiele_Anp"
        Me.colKrit_PZiele_Anp.Width = 23
        '
        'colFRN
        '
        Me.colFRN.Caption = "Nachweis"
        Me.colFRN.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colFRN.FieldName = "FRN"
        Me.colFRN.Name = "colFRN"
        Me.colFRN.Visible = True
        Me.colFRN.VisibleIndex = 5
        Me.colFRN.Width = 33
        '
        'colFRB
        '
        Me.colFRB.Caption = "Bewertung"
        Me.colFRB.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colFRB.FieldName = "FRB"
        Me.colFRB.Name = "colFRB"
        Me.colFRB.Visible = True
        Me.colFRB.VisibleIndex = 6
        Me.colFRB.Width = 33
        '
        'colFRA
        '
        Me.colFRA.Caption = "Ausweis"
        Me.colFRA.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colFRA.FieldName = "FRA"
        Me.colFRA.Name = "colFRA"
        Me.colFRA.Visible = True
        Me.colFRA.VisibleIndex = 7
        Me.colFRA.Width = 33
        '
        'colN
        '
        Me.colN.AppearanceHeader.Options.UseTextOptions = True
        Me.colN.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colN.Caption = "N"
        Me.colN.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colN.FieldName = "N"
        Me.colN.Name = "colN"
        Me.colN.Visible = True
        Me.colN.VisibleIndex = 9
        Me.colN.Width = 33
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.RepositoryItemCheckEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Inactive
        Me.RepositoryItemCheckEdit1.ValueChecked = 1
        Me.RepositoryItemCheckEdit1.ValueGrayed = ""
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'colB
        '
        Me.colB.AppearanceHeader.Options.UseTextOptions = True
        Me.colB.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colB.Caption = "B"
        Me.colB.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colB.FieldName = "B"
        Me.colB.Name = "colB"
        Me.colB.Visible = True
        Me.colB.VisibleIndex = 10
        Me.colB.Width = 33
        '
        'colA
        '
        Me.colA.AppearanceHeader.Options.UseTextOptions = True
        Me.colA.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colA.Caption = "A"
        Me.colA.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colA.FieldName = "A"
        Me.colA.Name = "colA"
        Me.colA.Visible = True
        Me.colA.VisibleIndex = 11
        Me.colA.Width = 40
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "RA"
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn1.FieldName = "Risikoanalyse_INHALT"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 4
        Me.GridColumn1.Width = 47
        '
        'RepositoryItemCheckedComboBoxEdit1
        '
        Me.RepositoryItemCheckedComboBoxEdit1.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEdit1.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem(CType(1S, Short), System.Windows.Forms.CheckState.Checked)})
        Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"gering", "mittel", "hoch"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("gering", CType(0S, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("mittel", CType(1S, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("hoch", CType(2S, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("keine Angabe", Nothing, -1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'PruefungsstrategieTabelleTableAdapter
        '
        Me.PruefungsstrategieTabelleTableAdapter.ClearBeforeFill = True
        '
        'GridColumn2
        '
        Me.GridColumn2.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.GridColumn2.FieldName = "Postenwesentlichkeit_INHALT"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 3
        Me.GridColumn2.Width = 68
        '
        'frmRisikostrategieTabelle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1204, 450)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "frmRisikostrategieTabelle"
        Me.Text = "3.4.2. Risikostrategie (tabellarische Zusammenfassung)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PruefungsstrategieTabelleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents TELTANORDataSet As TELTANORDataSet
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents PruefungsstrategieTabelleBindingSource As BindingSource
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID_VORLAGE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNummer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReihenfolge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAHIndex As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colName08 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col0 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrueffeld As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPostenwesentlichkeit_VORLAGE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGesamtrisiko_VORLAGE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFormat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colReihenfolge2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJahr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_INHALT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colId_Mandant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colId_Bilanz As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colId_AH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBetrag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProzent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPostenwesentlichkeit_INHALT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGesamtrisiko_INHALT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPruefungsstrategie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBemerkung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAusgewertet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKrit_PZiele As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKrit_PZiele_Anp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFRN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFRB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFRA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PruefungsstrategieTabelleTableAdapter As TELTANORDataSetTableAdapters.PruefungsstrategieTabelleTableAdapter
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckedComboBoxEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
End Class
