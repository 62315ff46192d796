Partial Class frmRisikostrategieTabelle2024
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRisikostrategieTabelle2024))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemclose = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.TELTANORDataSet = New TELTANORDataSet()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.PruefungsstrategieTabelle2024BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colName = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colBetrag = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colProzent = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colID_VORLAGE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colNummer = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colReihenfolge = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAHIndex = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col0 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPostenwesentlichkeit_VORLAGE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colGesamtrisiko_VORLAGE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFormat = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colReihenfolge2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colJahr = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colID_INHALT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colId_Mandant = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colId_Bilanz = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colId_AH = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAusgewertet = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colIKS_NachKontrolle = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colNachweis_NachKontrolle = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBewertung_NachKontrolle = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAusweis_NachKontrolle = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colPHdokumentiert = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colPHdokumentiertNein = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit10 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colSTD_S0 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colSTD_S1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colSTD_IKS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colSTD_Nachweis = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colSTD_Bewertung = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colSTD_Ausweis = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colAnpassung_IKS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colAnpassung_Nachweis = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colAnpassung_Bewertung = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colAnpassung_Ausweis = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colBemerkung = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colnurS0S1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPHdokumentiert_Ja = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPHdokumentiert_Nein = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colSchreibschutz = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PruefungsstrategieTabelle2024TableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.PruefungsstrategieTabelle2024TableAdapter()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        Me.colA_STD_Ausweis = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colA_STD_Bewertung = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colA_STD_IKS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colA_STD_Nachweis = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colA_STD_S0 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colA_STD_S1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PruefungsstrategieTabelle2024BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItemclose})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2019
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.Size = New System.Drawing.Size(1785, 57)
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
        'BarButtonItemclose
        '
        Me.BarButtonItemclose.Caption = "Schliessen"
        Me.BarButtonItemclose.Id = 5
        Me.BarButtonItemclose.ImageOptions.Image = CType(resources.GetObject("BarButtonItemclose.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemclose.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemclose.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemclose.Name = "BarButtonItemclose"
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItemclose)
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
        Me.GridControl1.DataSource = Me.PruefungsstrategieTabelle2024BindingSource
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 57)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckedComboBoxEdit1, Me.RepositoryItemComboBox1, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemImageComboBox1, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemLookUpEdit3, Me.RepositoryItemLookUpEdit4, Me.RepositoryItemLookUpEdit5, Me.RepositoryItemLookUpEdit6, Me.RepositoryItemCheckEdit2, Me.RepositoryItemCheckEdit3, Me.RepositoryItemCheckEdit4, Me.RepositoryItemCheckEdit5, Me.RepositoryItemCheckEdit6, Me.RepositoryItemCheckEdit7, Me.RepositoryItemCheckEdit8, Me.RepositoryItemCheckEdit9, Me.RepositoryItemMemoEdit1, Me.RepositoryItemMemoExEdit1, Me.RepositoryItemCheckEdit10})
        Me.GridControl1.Size = New System.Drawing.Size(1785, 393)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'PruefungsstrategieTabelle2024BindingSource
        '
        Me.PruefungsstrategieTabelle2024BindingSource.DataMember = "PruefungsstrategieTabelle2024"
        Me.PruefungsstrategieTabelle2024BindingSource.DataSource = Me.TELTANORDataSet
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridBand6, Me.gridBand5, Me.GridBand1, Me.gridBand4, Me.gridBand7, Me.gridBand3, Me.gridBand2, Me.gridBand8})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colPHdokumentiertNein, Me.colID_VORLAGE, Me.colNummer, Me.colReihenfolge, Me.colAHIndex, Me.colName, Me.col0, Me.col1, Me.col2, Me.col3, Me.colPostenwesentlichkeit_VORLAGE, Me.colGesamtrisiko_VORLAGE, Me.colnurS0S1, Me.colA_STD_Ausweis, Me.colA_STD_Bewertung, Me.colA_STD_IKS, Me.colA_STD_Nachweis, Me.colA_STD_S0, Me.colA_STD_S1, Me.colFormat, Me.colReihenfolge2, Me.colJahr, Me.colBemerkung, Me.colPHdokumentiert, Me.colID_INHALT, Me.colId_Mandant, Me.colId_Bilanz, Me.colId_AH, Me.colBetrag, Me.colProzent, Me.colAusgewertet, Me.colNachweis_NachKontrolle, Me.colBewertung_NachKontrolle, Me.colAusweis_NachKontrolle, Me.colIKS_NachKontrolle, Me.colSTD_S0, Me.colPHdokumentiert_Ja, Me.colPHdokumentiert_Nein, Me.colSTD_S1, Me.colSTD_Nachweis, Me.colSTD_Bewertung, Me.colSTD_Ausweis, Me.colSTD_IKS, Me.colAnpassung_Nachweis, Me.colAnpassung_Bewertung, Me.colAnpassung_Ausweis, Me.colAnpassung_IKS, Me.colSchreibschutz})
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsCustomization.AllowSort = False
        Me.BandedGridView1.OptionsMenu.EnableColumnMenu = False
        Me.BandedGridView1.OptionsMenu.EnableFooterMenu = False
        Me.BandedGridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.BandedGridView1.OptionsMenu.ShowGroupSortSummaryItems = False
        Me.BandedGridView1.OptionsView.RowAutoHeight = True
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        Me.BandedGridView1.RowHeight = 20
        '
        'gridBand6
        '
        Me.gridBand6.Columns.Add(Me.colName)
        Me.gridBand6.Name = "gridBand6"
        Me.gridBand6.VisibleIndex = 0
        Me.gridBand6.Width = 39
        '
        'colName
        '
        Me.colName.AppearanceCell.Options.UseTextOptions = True
        Me.colName.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.colName.AppearanceHeader.Options.UseTextOptions = True
        Me.colName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.OptionsColumn.AllowEdit = False
        Me.colName.Visible = True
        Me.colName.Width = 39
        '
        'gridBand5
        '
        Me.gridBand5.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand5.Caption = "Quantitative Aspekte"
        Me.gridBand5.Columns.Add(Me.colBetrag)
        Me.gridBand5.Columns.Add(Me.colProzent)
        Me.gridBand5.Name = "gridBand5"
        Me.gridBand5.VisibleIndex = 1
        Me.gridBand5.Width = 78
        '
        'colBetrag
        '
        Me.colBetrag.AppearanceCell.Options.UseTextOptions = True
        Me.colBetrag.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBetrag.AppearanceHeader.Options.UseTextOptions = True
        Me.colBetrag.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBetrag.Caption = "Betrag (€)"
        Me.colBetrag.FieldName = "Betrag"
        Me.colBetrag.Name = "colBetrag"
        Me.colBetrag.Visible = True
        Me.colBetrag.Width = 39
        '
        'colProzent
        '
        Me.colProzent.AppearanceCell.Options.UseTextOptions = True
        Me.colProzent.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colProzent.AppearanceHeader.Options.UseTextOptions = True
        Me.colProzent.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colProzent.Caption = "Prozent (%)"
        Me.colProzent.FieldName = "Prozent"
        Me.colProzent.Name = "colProzent"
        Me.colProzent.Visible = True
        Me.colProzent.Width = 39
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "Prüffeld für Risikoanalyse"
        Me.GridBand1.Columns.Add(Me.colID_VORLAGE)
        Me.GridBand1.Columns.Add(Me.colNummer)
        Me.GridBand1.Columns.Add(Me.colReihenfolge)
        Me.GridBand1.Columns.Add(Me.colAHIndex)
        Me.GridBand1.Columns.Add(Me.col0)
        Me.GridBand1.Columns.Add(Me.col1)
        Me.GridBand1.Columns.Add(Me.col2)
        Me.GridBand1.Columns.Add(Me.col3)
        Me.GridBand1.Columns.Add(Me.colPostenwesentlichkeit_VORLAGE)
        Me.GridBand1.Columns.Add(Me.colGesamtrisiko_VORLAGE)
        Me.GridBand1.Columns.Add(Me.colFormat)
        Me.GridBand1.Columns.Add(Me.colReihenfolge2)
        Me.GridBand1.Columns.Add(Me.colJahr)
        Me.GridBand1.Columns.Add(Me.colID_INHALT)
        Me.GridBand1.Columns.Add(Me.colId_Mandant)
        Me.GridBand1.Columns.Add(Me.colId_Bilanz)
        Me.GridBand1.Columns.Add(Me.colId_AH)
        Me.GridBand1.Columns.Add(Me.colAusgewertet)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Visible = False
        Me.GridBand1.VisibleIndex = -1
        Me.GridBand1.Width = 63
        '
        'colID_VORLAGE
        '
        Me.colID_VORLAGE.FieldName = "ID_VORLAGE"
        Me.colID_VORLAGE.Name = "colID_VORLAGE"
        Me.colID_VORLAGE.Width = 74
        '
        'colNummer
        '
        Me.colNummer.FieldName = "Nummer"
        Me.colNummer.Name = "colNummer"
        Me.colNummer.Width = 74
        '
        'colReihenfolge
        '
        Me.colReihenfolge.FieldName = "Reihenfolge"
        Me.colReihenfolge.Name = "colReihenfolge"
        Me.colReihenfolge.Width = 74
        '
        'colAHIndex
        '
        Me.colAHIndex.FieldName = "AHIndex"
        Me.colAHIndex.Name = "colAHIndex"
        Me.colAHIndex.Width = 74
        '
        'col0
        '
        Me.col0.FieldName = "0"
        Me.col0.Name = "col0"
        Me.col0.Width = 74
        '
        'col1
        '
        Me.col1.FieldName = "1"
        Me.col1.Name = "col1"
        Me.col1.Width = 74
        '
        'col2
        '
        Me.col2.FieldName = "2"
        Me.col2.Name = "col2"
        Me.col2.Width = 74
        '
        'col3
        '
        Me.col3.FieldName = "3"
        Me.col3.Name = "col3"
        Me.col3.Width = 74
        '
        'colPostenwesentlichkeit_VORLAGE
        '
        Me.colPostenwesentlichkeit_VORLAGE.FieldName = "Postenwesentlichkeit_VORLAGE"
        Me.colPostenwesentlichkeit_VORLAGE.Name = "colPostenwesentlichkeit_VORLAGE"
        Me.colPostenwesentlichkeit_VORLAGE.Width = 74
        '
        'colGesamtrisiko_VORLAGE
        '
        Me.colGesamtrisiko_VORLAGE.FieldName = "Gesamtrisiko_VORLAGE"
        Me.colGesamtrisiko_VORLAGE.Name = "colGesamtrisiko_VORLAGE"
        Me.colGesamtrisiko_VORLAGE.Width = 74
        '
        'colFormat
        '
        Me.colFormat.FieldName = "Format"
        Me.colFormat.Name = "colFormat"
        Me.colFormat.Width = 74
        '
        'colReihenfolge2
        '
        Me.colReihenfolge2.FieldName = "Reihenfolge2"
        Me.colReihenfolge2.Name = "colReihenfolge2"
        Me.colReihenfolge2.Width = 74
        '
        'colJahr
        '
        Me.colJahr.FieldName = "Jahr"
        Me.colJahr.Name = "colJahr"
        Me.colJahr.Width = 74
        '
        'colID_INHALT
        '
        Me.colID_INHALT.FieldName = "ID_INHALT"
        Me.colID_INHALT.Name = "colID_INHALT"
        Me.colID_INHALT.Width = 74
        '
        'colId_Mandant
        '
        Me.colId_Mandant.FieldName = "Id_Mandant"
        Me.colId_Mandant.Name = "colId_Mandant"
        Me.colId_Mandant.Width = 74
        '
        'colId_Bilanz
        '
        Me.colId_Bilanz.FieldName = "Id_Bilanz"
        Me.colId_Bilanz.Name = "colId_Bilanz"
        Me.colId_Bilanz.Width = 74
        '
        'colId_AH
        '
        Me.colId_AH.FieldName = "Id_AH"
        Me.colId_AH.Name = "colId_AH"
        Me.colId_AH.Width = 74
        '
        'colAusgewertet
        '
        Me.colAusgewertet.FieldName = "Ausgewertet"
        Me.colAusgewertet.Name = "colAusgewertet"
        Me.colAusgewertet.Width = 74
        '
        'gridBand4
        '
        Me.gridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand4.Caption = "Beurteilung der Fehlerrisiken nach Kontrolle bei:"
        Me.gridBand4.Columns.Add(Me.colIKS_NachKontrolle)
        Me.gridBand4.Columns.Add(Me.colNachweis_NachKontrolle)
        Me.gridBand4.Columns.Add(Me.colBewertung_NachKontrolle)
        Me.gridBand4.Columns.Add(Me.colAusweis_NachKontrolle)
        Me.gridBand4.Name = "gridBand4"
        Me.gridBand4.VisibleIndex = 2
        Me.gridBand4.Width = 136
        '
        'colIKS_NachKontrolle
        '
        Me.colIKS_NachKontrolle.AppearanceCell.Options.UseTextOptions = True
        Me.colIKS_NachKontrolle.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIKS_NachKontrolle.AppearanceHeader.Options.UseTextOptions = True
        Me.colIKS_NachKontrolle.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIKS_NachKontrolle.Caption = "IKS"
        Me.colIKS_NachKontrolle.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colIKS_NachKontrolle.FieldName = "IKS_NachKontrolle"
        Me.colIKS_NachKontrolle.Name = "colIKS_NachKontrolle"
        Me.colIKS_NachKontrolle.Visible = True
        Me.colIKS_NachKontrolle.Width = 34
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        '
        'colNachweis_NachKontrolle
        '
        Me.colNachweis_NachKontrolle.AppearanceCell.Options.UseTextOptions = True
        Me.colNachweis_NachKontrolle.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNachweis_NachKontrolle.AppearanceHeader.Options.UseTextOptions = True
        Me.colNachweis_NachKontrolle.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNachweis_NachKontrolle.Caption = "N"
        Me.colNachweis_NachKontrolle.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colNachweis_NachKontrolle.FieldName = "Nachweis_NachKontrolle"
        Me.colNachweis_NachKontrolle.Name = "colNachweis_NachKontrolle"
        Me.colNachweis_NachKontrolle.Visible = True
        Me.colNachweis_NachKontrolle.Width = 34
        '
        'colBewertung_NachKontrolle
        '
        Me.colBewertung_NachKontrolle.AppearanceCell.Options.UseTextOptions = True
        Me.colBewertung_NachKontrolle.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBewertung_NachKontrolle.AppearanceHeader.Options.UseTextOptions = True
        Me.colBewertung_NachKontrolle.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBewertung_NachKontrolle.Caption = "B"
        Me.colBewertung_NachKontrolle.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colBewertung_NachKontrolle.FieldName = "Bewertung_NachKontrolle"
        Me.colBewertung_NachKontrolle.Name = "colBewertung_NachKontrolle"
        Me.colBewertung_NachKontrolle.Visible = True
        Me.colBewertung_NachKontrolle.Width = 34
        '
        'colAusweis_NachKontrolle
        '
        Me.colAusweis_NachKontrolle.AppearanceCell.Options.UseTextOptions = True
        Me.colAusweis_NachKontrolle.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAusweis_NachKontrolle.AppearanceHeader.Options.UseTextOptions = True
        Me.colAusweis_NachKontrolle.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAusweis_NachKontrolle.Caption = "A"
        Me.colAusweis_NachKontrolle.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colAusweis_NachKontrolle.FieldName = "Ausweis_NachKontrolle"
        Me.colAusweis_NachKontrolle.Name = "colAusweis_NachKontrolle"
        Me.colAusweis_NachKontrolle.Visible = True
        Me.colAusweis_NachKontrolle.Width = 34
        '
        'gridBand7
        '
        Me.gridBand7.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand7.Caption = "Aussagenbezogene PH ausreichend"
        Me.gridBand7.Columns.Add(Me.colPHdokumentiert)
        Me.gridBand7.Columns.Add(Me.colPHdokumentiertNein)
        Me.gridBand7.Name = "gridBand7"
        Me.gridBand7.VisibleIndex = 3
        Me.gridBand7.Width = 112
        '
        'colPHdokumentiert
        '
        Me.colPHdokumentiert.AppearanceHeader.Options.UseTextOptions = True
        Me.colPHdokumentiert.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPHdokumentiert.Caption = " Ja"
        Me.colPHdokumentiert.ColumnEdit = Me.RepositoryItemCheckEdit8
        Me.colPHdokumentiert.FieldName = "PHdokumentiert_Ja"
        Me.colPHdokumentiert.Name = "colPHdokumentiert"
        Me.colPHdokumentiert.Visible = True
        Me.colPHdokumentiert.Width = 47
        '
        'RepositoryItemCheckEdit8
        '
        Me.RepositoryItemCheckEdit8.AutoHeight = False
        Me.RepositoryItemCheckEdit8.Name = "RepositoryItemCheckEdit8"
        Me.RepositoryItemCheckEdit8.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'colPHdokumentiertNein
        '
        Me.colPHdokumentiertNein.AppearanceHeader.Options.UseTextOptions = True
        Me.colPHdokumentiertNein.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPHdokumentiertNein.Caption = "Nein"
        Me.colPHdokumentiertNein.ColumnEdit = Me.RepositoryItemCheckEdit10
        Me.colPHdokumentiertNein.FieldName = "PHdokumentiert_Nein"
        Me.colPHdokumentiertNein.Name = "colPHdokumentiertNein"
        Me.colPHdokumentiertNein.Visible = True
        Me.colPHdokumentiertNein.Width = 65
        '
        'RepositoryItemCheckEdit10
        '
        Me.RepositoryItemCheckEdit10.AutoHeight = False
        Me.RepositoryItemCheckEdit10.Name = "RepositoryItemCheckEdit10"
        Me.RepositoryItemCheckEdit10.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'gridBand3
        '
        Me.gridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand3.Caption = "Standard-Prüfungsstrategie (abhängig von Risikobeurteilung bei N, B, A und IKS)"
        Me.gridBand3.Columns.Add(Me.colSTD_S0)
        Me.gridBand3.Columns.Add(Me.colSTD_S1)
        Me.gridBand3.Columns.Add(Me.colSTD_IKS)
        Me.gridBand3.Columns.Add(Me.colSTD_Nachweis)
        Me.gridBand3.Columns.Add(Me.colSTD_Bewertung)
        Me.gridBand3.Columns.Add(Me.colSTD_Ausweis)
        Me.gridBand3.Name = "gridBand3"
        Me.gridBand3.VisibleIndex = 4
        Me.gridBand3.Width = 213
        '
        'colSTD_S0
        '
        Me.colSTD_S0.AppearanceHeader.Options.UseTextOptions = True
        Me.colSTD_S0.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSTD_S0.Caption = "S0"
        Me.colSTD_S0.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colSTD_S0.FieldName = "STD_S0"
        Me.colSTD_S0.Name = "colSTD_S0"
        Me.colSTD_S0.Visible = True
        Me.colSTD_S0.Width = 33
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'colSTD_S1
        '
        Me.colSTD_S1.AppearanceHeader.Options.UseTextOptions = True
        Me.colSTD_S1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSTD_S1.Caption = "S1"
        Me.colSTD_S1.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.colSTD_S1.FieldName = "STD_S1"
        Me.colSTD_S1.Name = "colSTD_S1"
        Me.colSTD_S1.Visible = True
        Me.colSTD_S1.Width = 33
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        Me.RepositoryItemCheckEdit2.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'colSTD_IKS
        '
        Me.colSTD_IKS.AppearanceCell.Options.UseTextOptions = True
        Me.colSTD_IKS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSTD_IKS.AppearanceHeader.Options.UseTextOptions = True
        Me.colSTD_IKS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSTD_IKS.Caption = "IKS S2/S3"
        Me.colSTD_IKS.ColumnEdit = Me.RepositoryItemLookUpEdit6
        Me.colSTD_IKS.FieldName = "STD_IKS"
        Me.colSTD_IKS.Name = "colSTD_IKS"
        Me.colSTD_IKS.Visible = True
        Me.colSTD_IKS.Width = 33
        '
        'RepositoryItemLookUpEdit6
        '
        Me.RepositoryItemLookUpEdit6.AutoHeight = False
        Me.RepositoryItemLookUpEdit6.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit6.Name = "RepositoryItemLookUpEdit6"
        '
        'colSTD_Nachweis
        '
        Me.colSTD_Nachweis.AppearanceCell.Options.UseTextOptions = True
        Me.colSTD_Nachweis.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSTD_Nachweis.AppearanceHeader.Options.UseTextOptions = True
        Me.colSTD_Nachweis.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSTD_Nachweis.Caption = "N S2/S3"
        Me.colSTD_Nachweis.ColumnEdit = Me.RepositoryItemLookUpEdit3
        Me.colSTD_Nachweis.FieldName = "STD_Nachweis"
        Me.colSTD_Nachweis.Name = "colSTD_Nachweis"
        Me.colSTD_Nachweis.Visible = True
        Me.colSTD_Nachweis.Width = 33
        '
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.AutoHeight = False
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        '
        'colSTD_Bewertung
        '
        Me.colSTD_Bewertung.AppearanceCell.Options.UseTextOptions = True
        Me.colSTD_Bewertung.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSTD_Bewertung.AppearanceHeader.Options.UseTextOptions = True
        Me.colSTD_Bewertung.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSTD_Bewertung.Caption = "B S2/S3"
        Me.colSTD_Bewertung.ColumnEdit = Me.RepositoryItemLookUpEdit4
        Me.colSTD_Bewertung.FieldName = "STD_Bewertung"
        Me.colSTD_Bewertung.Name = "colSTD_Bewertung"
        Me.colSTD_Bewertung.Visible = True
        Me.colSTD_Bewertung.Width = 33
        '
        'RepositoryItemLookUpEdit4
        '
        Me.RepositoryItemLookUpEdit4.AutoHeight = False
        Me.RepositoryItemLookUpEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit4.Name = "RepositoryItemLookUpEdit4"
        '
        'colSTD_Ausweis
        '
        Me.colSTD_Ausweis.AppearanceCell.Options.UseTextOptions = True
        Me.colSTD_Ausweis.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSTD_Ausweis.AppearanceHeader.Options.UseTextOptions = True
        Me.colSTD_Ausweis.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSTD_Ausweis.Caption = "A S2/S3"
        Me.colSTD_Ausweis.ColumnEdit = Me.RepositoryItemLookUpEdit5
        Me.colSTD_Ausweis.FieldName = "STD_Ausweis"
        Me.colSTD_Ausweis.Name = "colSTD_Ausweis"
        Me.colSTD_Ausweis.Visible = True
        Me.colSTD_Ausweis.Width = 48
        '
        'RepositoryItemLookUpEdit5
        '
        Me.RepositoryItemLookUpEdit5.AutoHeight = False
        Me.RepositoryItemLookUpEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit5.Name = "RepositoryItemLookUpEdit5"
        '
        'gridBand2
        '
        Me.gridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand2.Caption = "Individuelle Strategie-Anpassung"
        Me.gridBand2.Columns.Add(Me.colAnpassung_IKS)
        Me.gridBand2.Columns.Add(Me.colAnpassung_Nachweis)
        Me.gridBand2.Columns.Add(Me.colAnpassung_Bewertung)
        Me.gridBand2.Columns.Add(Me.colAnpassung_Ausweis)
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.VisibleIndex = 5
        Me.gridBand2.Width = 158
        '
        'colAnpassung_IKS
        '
        Me.colAnpassung_IKS.AppearanceHeader.Options.UseTextOptions = True
        Me.colAnpassung_IKS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAnpassung_IKS.Caption = "IKS"
        Me.colAnpassung_IKS.ColumnEdit = Me.RepositoryItemCheckEdit4
        Me.colAnpassung_IKS.FieldName = "Anpassung_IKS"
        Me.colAnpassung_IKS.Name = "colAnpassung_IKS"
        Me.colAnpassung_IKS.Visible = True
        Me.colAnpassung_IKS.Width = 50
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        Me.RepositoryItemCheckEdit4.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'colAnpassung_Nachweis
        '
        Me.colAnpassung_Nachweis.AppearanceHeader.Options.UseTextOptions = True
        Me.colAnpassung_Nachweis.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAnpassung_Nachweis.Caption = "N"
        Me.colAnpassung_Nachweis.ColumnEdit = Me.RepositoryItemCheckEdit5
        Me.colAnpassung_Nachweis.FieldName = "Anpassung_Nachweis"
        Me.colAnpassung_Nachweis.Name = "colAnpassung_Nachweis"
        Me.colAnpassung_Nachweis.Visible = True
        Me.colAnpassung_Nachweis.Width = 32
        '
        'RepositoryItemCheckEdit5
        '
        Me.RepositoryItemCheckEdit5.AutoHeight = False
        Me.RepositoryItemCheckEdit5.Name = "RepositoryItemCheckEdit5"
        Me.RepositoryItemCheckEdit5.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'colAnpassung_Bewertung
        '
        Me.colAnpassung_Bewertung.AppearanceHeader.Options.UseTextOptions = True
        Me.colAnpassung_Bewertung.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAnpassung_Bewertung.Caption = "B "
        Me.colAnpassung_Bewertung.ColumnEdit = Me.RepositoryItemCheckEdit6
        Me.colAnpassung_Bewertung.FieldName = "Anpassung_Bewertung"
        Me.colAnpassung_Bewertung.Name = "colAnpassung_Bewertung"
        Me.colAnpassung_Bewertung.Visible = True
        Me.colAnpassung_Bewertung.Width = 32
        '
        'RepositoryItemCheckEdit6
        '
        Me.RepositoryItemCheckEdit6.AutoHeight = False
        Me.RepositoryItemCheckEdit6.Name = "RepositoryItemCheckEdit6"
        Me.RepositoryItemCheckEdit6.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'colAnpassung_Ausweis
        '
        Me.colAnpassung_Ausweis.AppearanceHeader.Options.UseTextOptions = True
        Me.colAnpassung_Ausweis.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAnpassung_Ausweis.Caption = "A"
        Me.colAnpassung_Ausweis.ColumnEdit = Me.RepositoryItemCheckEdit7
        Me.colAnpassung_Ausweis.FieldName = "Anpassung_Ausweis"
        Me.colAnpassung_Ausweis.Name = "colAnpassung_Ausweis"
        Me.colAnpassung_Ausweis.Visible = True
        Me.colAnpassung_Ausweis.Width = 44
        '
        'RepositoryItemCheckEdit7
        '
        Me.RepositoryItemCheckEdit7.AutoHeight = False
        Me.RepositoryItemCheckEdit7.Name = "RepositoryItemCheckEdit7"
        Me.RepositoryItemCheckEdit7.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'gridBand8
        '
        Me.gridBand8.AppearanceHeader.Options.UseTextOptions = True
        Me.gridBand8.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.gridBand8.Caption = "Bemerkung"
        Me.gridBand8.Columns.Add(Me.colBemerkung)
        Me.gridBand8.Name = "gridBand8"
        Me.gridBand8.VisibleIndex = 6
        Me.gridBand8.Width = 46
        '
        'colBemerkung
        '
        Me.colBemerkung.Caption = " "
        Me.colBemerkung.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colBemerkung.FieldName = "Bemerkung"
        Me.colBemerkung.Name = "colBemerkung"
        Me.colBemerkung.Visible = True
        Me.colBemerkung.Width = 46
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.MaxLength = 500
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'colnurS0S1
        '
        Me.colnurS0S1.FieldName = "nurS0S1"
        Me.colnurS0S1.Name = "colnurS0S1"
        '
        'colPHdokumentiert_Ja
        '
        Me.colPHdokumentiert_Ja.FieldName = "PHdokumentiert_Ja"
        Me.colPHdokumentiert_Ja.Name = "colPHdokumentiert_Ja"
        Me.colPHdokumentiert_Ja.OptionsColumn.AllowEdit = False
        Me.colPHdokumentiert_Ja.Visible = True
        '
        'colPHdokumentiert_Nein
        '
        Me.colPHdokumentiert_Nein.FieldName = "PHdokumentiert_Nein"
        Me.colPHdokumentiert_Nein.Name = "colPHdokumentiert_Nein"
        Me.colPHdokumentiert_Nein.OptionsColumn.AllowEdit = False
        Me.colPHdokumentiert_Nein.Visible = True
        '
        'colSchreibschutz
        '
        Me.colSchreibschutz.Caption = "Schreibschutz"
        Me.colSchreibschutz.Name = "colSchreibschutz"
        '
        'RepositoryItemCheckedComboBoxEdit1
        '
        Me.RepositoryItemCheckedComboBoxEdit1.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEdit1.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem(CType(1S, Short))})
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
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("gering", CType(0S, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("mittel", CType(1S, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("hoch", CType(2S, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("keine Angabe", Nothing, -1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        Me.RepositoryItemCheckEdit3.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'RepositoryItemCheckEdit9
        '
        Me.RepositoryItemCheckEdit9.AutoHeight = False
        Me.RepositoryItemCheckEdit9.Name = "RepositoryItemCheckEdit9"
        Me.RepositoryItemCheckEdit9.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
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
        'PruefungsstrategieTabelle2024TableAdapter
        '
        Me.PruefungsstrategieTabelle2024TableAdapter.ClearBeforeFill = True
        '
        'SplashScreenManager1
        '
        Me.SplashScreenManager1.ClosingDelay = 500
        '
        'colA_STD_Ausweis
        '
        Me.colA_STD_Ausweis.FieldName = "A_STD_Ausweis"
        Me.colA_STD_Ausweis.Name = "colA_STD_Ausweis"
        '
        'colA_STD_Bewertung
        '
        Me.colA_STD_Bewertung.FieldName = "A_STD_Bewertung"
        Me.colA_STD_Bewertung.Name = "colA_STD_Bewertung"
        '
        'colA_STD_IKS
        '
        Me.colA_STD_IKS.FieldName = "A_STD_IKS"
        Me.colA_STD_IKS.Name = "colA_STD_IKS"
        '
        'colA_STD_Nachweis
        '
        Me.colA_STD_Nachweis.FieldName = "A_STD_Nachweis"
        Me.colA_STD_Nachweis.Name = "colA_STD_Nachweis"
        '
        'colA_STD_S0
        '
        Me.colA_STD_S0.FieldName = "A_STD_S0"
        Me.colA_STD_S0.Name = "colA_STD_S0"
        '
        'colA_STD_S1
        '
        Me.colA_STD_S1.FieldName = "A_STD_S1"
        Me.colA_STD_S1.Name = "colA_STD_S1"
        '
        'frmRisikostrategieTabelle2024
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1785, 450)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRisikostrategieTabelle2024"
        Me.Text = "3.4.2. Risikostrategie (tabellarische Zusammenfassung)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PruefungsstrategieTabelle2024BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
