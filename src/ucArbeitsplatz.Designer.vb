Partial Class ucArbeitsplatz
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucArbeitsplatz))
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDateiname1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControlArbeitshilfe = New DevExpress.XtraGrid.GridControl()
        Me.TeltanorDataSet1 = New TELTANOR.TELTANORDataSet()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEditQ = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEditD = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEditF = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEndung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocument_Index = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colArt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateiname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colletzteAenderung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKommentar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprozent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.colModul = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGueltigAb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGueltigBis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEingespielt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVersionUp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVersionLo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_User = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_Mandant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAbschlussJahr = New DevExpress.XtraGrid.Columns.GridColumn()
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
        Me.colletzteAenderungVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colinPapierkorb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colZusatz = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCheckSumme = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colaktiv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAHgesperrtAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAHgesperrtVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colausHandbuch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colletzteAenderung_AH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGroupCaptionName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckedComboBoxEditQ = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.ArbeitshilfenAblageBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.arbeitshilfenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BaumBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.BaumTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.BaumTableAdapter()
        Me.TreeList1 = New DevExpress.XtraTreeList.TreeList()
        Me.colSuchIndex1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colNummer1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colName1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colJahr1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colIcon = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colModus1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colDokumente1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSortindex1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colROOT_Name1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colID_Index = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colID_Parent = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colistSTD = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.ImageListTreelistState = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListTreeList = New System.Windows.Forms.ImageList(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ComboBoxEditJahr = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.ArbeitshilfenTableAdapter1 = New TELTANOR.TELTANORDataSetTableAdapters.ArbeitshilfenTableAdapter()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.DragDropEvents1 = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.XtraTabbedMdiManager1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItemDeleteFile = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNodeDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAnhangLöschen = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAnhangOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemFreigabe = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDurchsicht = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemQS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRename = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKontrolleAktu = New DevExpress.XtraBars.BarButtonItem()
        Me.Arbeitshilfen_AblageTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.Arbeitshilfen_AblageTableAdapter()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ImageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.XtraSaveFileDialog1 = New DevExpress.XtraEditors.XtraSaveFileDialog(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.XtraFolderBrowserDialog1 = New DevExpress.XtraEditors.XtraFolderBrowserDialog(Me.components)
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlArbeitshilfe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TeltanorDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEditQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArbeitshilfenAblageBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arbeitshilfenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BaumBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ComboBoxEditJahr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDateiname1})
        Me.GridView2.DetailHeight = 538
        Me.GridView2.GridControl = Me.GridControlArbeitshilfe
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowColumnHeaders = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'colDateiname1
        '
        Me.colDateiname1.Caption = "Dateiname"
        Me.colDateiname1.FieldName = "Dateiname"
        Me.colDateiname1.MinWidth = 30
        Me.colDateiname1.Name = "colDateiname1"
        Me.colDateiname1.Visible = True
        Me.colDateiname1.VisibleIndex = 0
        Me.colDateiname1.Width = 112
        '
        'GridControlArbeitshilfe
        '
        Me.GridControlArbeitshilfe.DataMember = "Arbeitshilfen"
        Me.GridControlArbeitshilfe.DataSource = Me.TeltanorDataSet1
        GridLevelNode1.LevelTemplate = Me.GridView2
        GridLevelNode1.RelationName = "FK_Arbeitshilfen_Ablage_Arbeitshilfen"
        Me.GridControlArbeitshilfe.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControlArbeitshilfe.Location = New System.Drawing.Point(263, 12)
        Me.GridControlArbeitshilfe.MainView = Me.GridView1
        Me.GridControlArbeitshilfe.Name = "GridControlArbeitshilfe"
        Me.GridControlArbeitshilfe.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckedComboBoxEditQ})
        Me.GridControlArbeitshilfe.Size = New System.Drawing.Size(1273, 887)
        Me.GridControlArbeitshilfe.TabIndex = 1
        Me.GridControlArbeitshilfe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'TeltanorDataSet1
        '
        Me.TeltanorDataSet1.DataSetName = "TELTANORDataSet"
        Me.TeltanorDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn2, Me.GridColumn1, Me.colID, Me.colEndung, Me.colDocument_Index, Me.colArt, Me.colDateiname, Me.colletzteAenderung, Me.colKommentar, Me.colprozent, Me.colModul, Me.colGueltigAb, Me.colGueltigBis, Me.colEingespielt, Me.colVersionUp, Me.colVersionLo, Me.colID_User, Me.colID_Mandant, Me.colAbschlussJahr, Me.colFreigabeAM, Me.colFreigabeVon, Me.colDurchgesehenAm, Me.colDurchgesehenVon, Me.colQSAm, Me.colQSVon, Me.colLogo, Me.colErstelltvon, Me.colErstelltAm, Me.colgesperrt, Me.colgesperrtVon, Me.colgesperrtAm, Me.colletzteAenderungVon, Me.colinPapierkorb, Me.colZusatz, Me.colCheckSumme, Me.colaktiv, Me.colAHgesperrtAm, Me.colAHgesperrtVon, Me.colausHandbuch, Me.colletzteAenderung_AH, Me.colGroupCaptionName, Me.GridColumn4})
        Me.GridView1.DetailHeight = 437
        GridFormatRule1.Name = "Format0"
        GridFormatRule1.Rule = Nothing
        Me.GridView1.FormatRules.Add(GridFormatRule1)
        Me.GridView1.GridControl = Me.GridControlArbeitshilfe
        Me.GridView1.GroupCount = 2
        Me.GridView1.GroupFormat = "[#image]{1} {2}"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colModul, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colGroupCaptionName, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn4, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "Q"
        Me.GridColumn3.ColumnEdit = Me.RepositoryItemCheckEditQ
        Me.GridColumn3.FieldName = "Q"
        Me.GridColumn3.MinWidth = 28
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 9
        Me.GridColumn3.Width = 105
        '
        'RepositoryItemCheckEditQ
        '
        Me.RepositoryItemCheckEditQ.AutoHeight = False
        Me.RepositoryItemCheckEditQ.Caption = "Q"
        Me.RepositoryItemCheckEditQ.Name = "RepositoryItemCheckEditQ"
        Me.RepositoryItemCheckEditQ.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.Caption = "D"
        Me.GridColumn2.ColumnEdit = Me.RepositoryItemCheckEditD
        Me.GridColumn2.FieldName = "D"
        Me.GridColumn2.MinWidth = 28
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 8
        Me.GridColumn2.Width = 105
        '
        'RepositoryItemCheckEditD
        '
        Me.RepositoryItemCheckEditD.AllowFocused = False
        Me.RepositoryItemCheckEditD.AutoHeight = False
        Me.RepositoryItemCheckEditD.Name = "RepositoryItemCheckEditD"
        Me.RepositoryItemCheckEditD.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "F"
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemCheckEditF
        Me.GridColumn1.FieldName = "F"
        Me.GridColumn1.MinWidth = 28
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 7
        Me.GridColumn1.Width = 105
        '
        'RepositoryItemCheckEditF
        '
        Me.RepositoryItemCheckEditF.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.RepositoryItemCheckEditF.AutoHeight = False
        Me.RepositoryItemCheckEditF.Name = "RepositoryItemCheckEditF"
        Me.RepositoryItemCheckEditF.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.MinWidth = 28
        Me.colID.Name = "colID"
        Me.colID.Width = 105
        '
        'colEndung
        '
        Me.colEndung.Caption = " "
        Me.colEndung.FieldName = "Endung"
        Me.colEndung.MinWidth = 28
        Me.colEndung.Name = "colEndung"
        Me.colEndung.OptionsColumn.AllowEdit = False
        Me.colEndung.OptionsColumn.ReadOnly = True
        Me.colEndung.Visible = True
        Me.colEndung.VisibleIndex = 2
        Me.colEndung.Width = 105
        '
        'colDocument_Index
        '
        Me.colDocument_Index.Caption = "Index"
        Me.colDocument_Index.FieldName = "Document_Index"
        Me.colDocument_Index.MinWidth = 28
        Me.colDocument_Index.Name = "colDocument_Index"
        Me.colDocument_Index.OptionsColumn.AllowEdit = False
        Me.colDocument_Index.OptionsColumn.ReadOnly = True
        Me.colDocument_Index.Visible = True
        Me.colDocument_Index.VisibleIndex = 0
        Me.colDocument_Index.Width = 105
        '
        'colArt
        '
        Me.colArt.FieldName = "Art"
        Me.colArt.MinWidth = 28
        Me.colArt.Name = "colArt"
        Me.colArt.OptionsColumn.AllowEdit = False
        Me.colArt.OptionsColumn.ReadOnly = True
        Me.colArt.Visible = True
        Me.colArt.VisibleIndex = 1
        Me.colArt.Width = 105
        '
        'colDateiname
        '
        Me.colDateiname.Caption = "Name"
        Me.colDateiname.FieldName = "Dateiname"
        Me.colDateiname.MinWidth = 28
        Me.colDateiname.Name = "colDateiname"
        Me.colDateiname.OptionsColumn.AllowEdit = False
        Me.colDateiname.OptionsColumn.ReadOnly = True
        Me.colDateiname.Visible = True
        Me.colDateiname.VisibleIndex = 3
        Me.colDateiname.Width = 105
        '
        'colletzteAenderung
        '
        Me.colletzteAenderung.Caption = "Geändert am"
        Me.colletzteAenderung.FieldName = "last"
        Me.colletzteAenderung.MinWidth = 28
        Me.colletzteAenderung.Name = "colletzteAenderung"
        Me.colletzteAenderung.OptionsColumn.AllowEdit = False
        Me.colletzteAenderung.OptionsColumn.ReadOnly = True
        Me.colletzteAenderung.Visible = True
        Me.colletzteAenderung.VisibleIndex = 4
        Me.colletzteAenderung.Width = 105
        '
        'colKommentar
        '
        Me.colKommentar.FieldName = "Kommentar"
        Me.colKommentar.MinWidth = 28
        Me.colKommentar.Name = "colKommentar"
        Me.colKommentar.Visible = True
        Me.colKommentar.VisibleIndex = 5
        Me.colKommentar.Width = 105
        '
        'colprozent
        '
        Me.colprozent.Caption = "Bearbeitungsstand"
        Me.colprozent.ColumnEdit = Me.RepositoryItemProgressBar2
        Me.colprozent.FieldName = "prozent"
        Me.colprozent.MinWidth = 28
        Me.colprozent.Name = "colprozent"
        Me.colprozent.Visible = True
        Me.colprozent.VisibleIndex = 6
        Me.colprozent.Width = 105
        '
        'RepositoryItemProgressBar2
        '
        Me.RepositoryItemProgressBar2.Name = "RepositoryItemProgressBar2"
        Me.RepositoryItemProgressBar2.ProgressViewStyle = DevExpress.XtraEditors.Controls.ProgressViewStyle.Broken
        Me.RepositoryItemProgressBar2.ShowTitle = True
        '
        'colModul
        '
        Me.colModul.FieldName = "Modul"
        Me.colModul.MinWidth = 28
        Me.colModul.Name = "colModul"
        Me.colModul.Width = 105
        '
        'colGueltigAb
        '
        Me.colGueltigAb.FieldName = "GueltigAb"
        Me.colGueltigAb.MinWidth = 28
        Me.colGueltigAb.Name = "colGueltigAb"
        Me.colGueltigAb.Width = 105
        '
        'colGueltigBis
        '
        Me.colGueltigBis.FieldName = "GueltigBis"
        Me.colGueltigBis.MinWidth = 28
        Me.colGueltigBis.Name = "colGueltigBis"
        Me.colGueltigBis.Width = 105
        '
        'colEingespielt
        '
        Me.colEingespielt.FieldName = "Eingespielt"
        Me.colEingespielt.MinWidth = 28
        Me.colEingespielt.Name = "colEingespielt"
        Me.colEingespielt.Width = 105
        '
        'colVersionUp
        '
        Me.colVersionUp.FieldName = "VersionUp"
        Me.colVersionUp.MinWidth = 28
        Me.colVersionUp.Name = "colVersionUp"
        Me.colVersionUp.Width = 105
        '
        'colVersionLo
        '
        Me.colVersionLo.FieldName = "VersionLo"
        Me.colVersionLo.MinWidth = 28
        Me.colVersionLo.Name = "colVersionLo"
        Me.colVersionLo.Width = 105
        '
        'colID_User
        '
        Me.colID_User.FieldName = "ID_User"
        Me.colID_User.MinWidth = 28
        Me.colID_User.Name = "colID_User"
        Me.colID_User.Width = 105
        '
        'colID_Mandant
        '
        Me.colID_Mandant.FieldName = "ID_Mandant"
        Me.colID_Mandant.MinWidth = 28
        Me.colID_Mandant.Name = "colID_Mandant"
        Me.colID_Mandant.Width = 105
        '
        'colAbschlussJahr
        '
        Me.colAbschlussJahr.FieldName = "AbschlussJahr"
        Me.colAbschlussJahr.MinWidth = 28
        Me.colAbschlussJahr.Name = "colAbschlussJahr"
        Me.colAbschlussJahr.Width = 105
        '
        'colFreigabeAM
        '
        Me.colFreigabeAM.FieldName = "FreigabeAM"
        Me.colFreigabeAM.MinWidth = 28
        Me.colFreigabeAM.Name = "colFreigabeAM"
        Me.colFreigabeAM.Width = 105
        '
        'colFreigabeVon
        '
        Me.colFreigabeVon.FieldName = "FreigabeVon"
        Me.colFreigabeVon.MinWidth = 28
        Me.colFreigabeVon.Name = "colFreigabeVon"
        Me.colFreigabeVon.Width = 105
        '
        'colDurchgesehenAm
        '
        Me.colDurchgesehenAm.FieldName = "DurchgesehenAm"
        Me.colDurchgesehenAm.MinWidth = 28
        Me.colDurchgesehenAm.Name = "colDurchgesehenAm"
        Me.colDurchgesehenAm.Width = 105
        '
        'colDurchgesehenVon
        '
        Me.colDurchgesehenVon.FieldName = "DurchgesehenVon"
        Me.colDurchgesehenVon.MinWidth = 28
        Me.colDurchgesehenVon.Name = "colDurchgesehenVon"
        Me.colDurchgesehenVon.Width = 105
        '
        'colQSAm
        '
        Me.colQSAm.FieldName = "QSAm"
        Me.colQSAm.MinWidth = 28
        Me.colQSAm.Name = "colQSAm"
        Me.colQSAm.Width = 105
        '
        'colQSVon
        '
        Me.colQSVon.FieldName = "QSVon"
        Me.colQSVon.MinWidth = 28
        Me.colQSVon.Name = "colQSVon"
        Me.colQSVon.Width = 105
        '
        'colLogo
        '
        Me.colLogo.FieldName = "Logo"
        Me.colLogo.MinWidth = 28
        Me.colLogo.Name = "colLogo"
        Me.colLogo.Width = 105
        '
        'colErstelltvon
        '
        Me.colErstelltvon.FieldName = "Erstelltvon"
        Me.colErstelltvon.MinWidth = 28
        Me.colErstelltvon.Name = "colErstelltvon"
        Me.colErstelltvon.Width = 105
        '
        'colErstelltAm
        '
        Me.colErstelltAm.FieldName = "ErstelltAm"
        Me.colErstelltAm.MinWidth = 28
        Me.colErstelltAm.Name = "colErstelltAm"
        Me.colErstelltAm.Width = 105
        '
        'colgesperrt
        '
        Me.colgesperrt.FieldName = "gesperrt"
        Me.colgesperrt.MinWidth = 28
        Me.colgesperrt.Name = "colgesperrt"
        Me.colgesperrt.Width = 105
        '
        'colgesperrtVon
        '
        Me.colgesperrtVon.FieldName = "gesperrtVon"
        Me.colgesperrtVon.MinWidth = 28
        Me.colgesperrtVon.Name = "colgesperrtVon"
        Me.colgesperrtVon.Width = 105
        '
        'colgesperrtAm
        '
        Me.colgesperrtAm.FieldName = "gesperrtAm"
        Me.colgesperrtAm.MinWidth = 28
        Me.colgesperrtAm.Name = "colgesperrtAm"
        Me.colgesperrtAm.Width = 105
        '
        'colletzteAenderungVon
        '
        Me.colletzteAenderungVon.FieldName = "letzteAenderungVon"
        Me.colletzteAenderungVon.MinWidth = 28
        Me.colletzteAenderungVon.Name = "colletzteAenderungVon"
        Me.colletzteAenderungVon.Width = 105
        '
        'colinPapierkorb
        '
        Me.colinPapierkorb.FieldName = "inPapierkorb"
        Me.colinPapierkorb.MinWidth = 28
        Me.colinPapierkorb.Name = "colinPapierkorb"
        Me.colinPapierkorb.Width = 105
        '
        'colZusatz
        '
        Me.colZusatz.FieldName = "Zusatz"
        Me.colZusatz.MinWidth = 28
        Me.colZusatz.Name = "colZusatz"
        Me.colZusatz.Width = 105
        '
        'colCheckSumme
        '
        Me.colCheckSumme.FieldName = "CheckSumme"
        Me.colCheckSumme.MinWidth = 28
        Me.colCheckSumme.Name = "colCheckSumme"
        Me.colCheckSumme.Width = 105
        '
        'colaktiv
        '
        Me.colaktiv.FieldName = "aktiv"
        Me.colaktiv.MinWidth = 28
        Me.colaktiv.Name = "colaktiv"
        Me.colaktiv.Width = 105
        '
        'colAHgesperrtAm
        '
        Me.colAHgesperrtAm.FieldName = "AHgesperrtAm"
        Me.colAHgesperrtAm.MinWidth = 28
        Me.colAHgesperrtAm.Name = "colAHgesperrtAm"
        Me.colAHgesperrtAm.Width = 105
        '
        'colAHgesperrtVon
        '
        Me.colAHgesperrtVon.FieldName = "AHgesperrtVon"
        Me.colAHgesperrtVon.MinWidth = 28
        Me.colAHgesperrtVon.Name = "colAHgesperrtVon"
        Me.colAHgesperrtVon.Width = 105
        '
        'colausHandbuch
        '
        Me.colausHandbuch.FieldName = "ausHandbuch"
        Me.colausHandbuch.MinWidth = 28
        Me.colausHandbuch.Name = "colausHandbuch"
        Me.colausHandbuch.Width = 105
        '
        'colletzteAenderung_AH
        '
        Me.colletzteAenderung_AH.FieldName = "letzteAenderung_AH"
        Me.colletzteAenderung_AH.MinWidth = 28
        Me.colletzteAenderung_AH.Name = "colletzteAenderung_AH"
        Me.colletzteAenderung_AH.Width = 105
        '
        'colGroupCaptionName
        '
        Me.colGroupCaptionName.Caption = "Prozessname"
        Me.colGroupCaptionName.FieldName = "GroupCaptionName"
        Me.colGroupCaptionName.MinWidth = 28
        Me.colGroupCaptionName.Name = "colGroupCaptionName"
        Me.colGroupCaptionName.Visible = True
        Me.colGroupCaptionName.VisibleIndex = 8
        Me.colGroupCaptionName.Width = 105
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "SortIndex"
        Me.GridColumn4.MinWidth = 28
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.ShowCaption = False
        Me.GridColumn4.OptionsEditForm.Visible = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn4.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.GridColumn4.Width = 105
        '
        'RepositoryItemCheckedComboBoxEditQ
        '
        Me.RepositoryItemCheckedComboBoxEditQ.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEditQ.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEditQ.Name = "RepositoryItemCheckedComboBoxEditQ"
        '
        'ArbeitshilfenAblageBindingSource
        '
        Me.ArbeitshilfenAblageBindingSource.DataMember = "Arbeitshilfen_Ablage"
        Me.ArbeitshilfenAblageBindingSource.DataSource = Me.TeltanorDataSet1
        '
        'arbeitshilfenBindingSource
        '
        Me.arbeitshilfenBindingSource.DataMember = "Arbeitshilfen"
        Me.arbeitshilfenBindingSource.DataSource = Me.TeltanorDataSet1
        Me.arbeitshilfenBindingSource.Sort = ""
        '
        'BaumBindingSource
        '
        Me.BaumBindingSource.DataMember = "Baum"
        Me.BaumBindingSource.DataSource = Me.TELTANORDataSet
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BaumTableAdapter
        '
        Me.BaumTableAdapter.ClearBeforeFill = True
        '
        'TreeList1
        '
        Me.BehaviorManager1.SetBehaviors(Me.TreeList1, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraTreeList.TreeListDragDropSource), True, True, True, False, Me.DragDropEvents1)})
        Me.TreeList1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colSuchIndex1, Me.colNummer1, Me.colName1, Me.colJahr1, Me.colIcon, Me.colModus1, Me.colDokumente1, Me.colSortindex1, Me.colROOT_Name1, Me.TreeListName, Me.colID_Index, Me.colID_Parent, Me.colistSTD})
        Me.TreeList1.DataSource = Me.BaumBindingSource
        Me.TreeList1.FixedLineWidth = 1
        Me.TreeList1.ImageIndexFieldName = ""
        Me.TreeList1.KeyFieldName = "ID_Index"
        Me.TreeList1.Location = New System.Drawing.Point(12, 42)
        Me.TreeList1.MinWidth = 24
        Me.TreeList1.Name = "TreeList1"
        Me.TreeList1.OptionsBehavior.Editable = False
        Me.TreeList1.OptionsCustomization.AllowSort = False
        Me.TreeList1.OptionsDragAndDrop.DragNodesMode = DevExpress.XtraTreeList.DragNodesMode.Multiple
        Me.TreeList1.OptionsDragAndDrop.DropNodesMode = DevExpress.XtraTreeList.DropNodesMode.Advanced
        Me.TreeList1.OptionsMenu.EnableColumnMenu = False
        Me.TreeList1.OptionsMenu.EnableFooterMenu = False
        Me.TreeList1.OptionsMenu.EnableNodeMenu = False
        Me.TreeList1.ParentFieldName = "ID_Parent"
        Me.TreeList1.SelectImageList = Me.ImageListTreelistState
        Me.TreeList1.Size = New System.Drawing.Size(232, 857)
        Me.TreeList1.StateImageList = Me.ImageListTreeList
        Me.TreeList1.TabIndex = 0
        Me.TreeList1.TreeLevelWidth = 19
        '
        'colSuchIndex1
        '
        Me.colSuchIndex1.Caption = "SuchIndex"
        Me.colSuchIndex1.FieldName = "SuchIndex"
        Me.colSuchIndex1.MinWidth = 24
        Me.colSuchIndex1.Name = "colSuchIndex1"
        Me.colSuchIndex1.Width = 84
        '
        'colNummer1
        '
        Me.colNummer1.Caption = "Nummer"
        Me.colNummer1.FieldName = "Nummer"
        Me.colNummer1.MinWidth = 24
        Me.colNummer1.Name = "colNummer1"
        Me.colNummer1.Width = 84
        '
        'colName1
        '
        Me.colName1.Caption = "Name"
        Me.colName1.FieldName = "Name"
        Me.colName1.MinWidth = 24
        Me.colName1.Name = "colName1"
        Me.colName1.Width = 84
        '
        'colJahr1
        '
        Me.colJahr1.Caption = "Jahr"
        Me.colJahr1.FieldName = "Jahr"
        Me.colJahr1.MinWidth = 24
        Me.colJahr1.Name = "colJahr1"
        Me.colJahr1.Width = 84
        '
        'colIcon
        '
        Me.colIcon.Caption = "Icon"
        Me.colIcon.FieldName = "Icon"
        Me.colIcon.MinWidth = 24
        Me.colIcon.Name = "colIcon"
        Me.colIcon.Width = 84
        '
        'colModus1
        '
        Me.colModus1.Caption = "Modus"
        Me.colModus1.FieldName = "Modus"
        Me.colModus1.MinWidth = 24
        Me.colModus1.Name = "colModus1"
        Me.colModus1.Width = 84
        '
        'colDokumente1
        '
        Me.colDokumente1.Caption = "Dokumente"
        Me.colDokumente1.FieldName = "Dokumente"
        Me.colDokumente1.MinWidth = 24
        Me.colDokumente1.Name = "colDokumente1"
        Me.colDokumente1.Width = 84
        '
        'colSortindex1
        '
        Me.colSortindex1.Caption = "Sortindex"
        Me.colSortindex1.FieldName = "Sortindex"
        Me.colSortindex1.MinWidth = 24
        Me.colSortindex1.Name = "colSortindex1"
        Me.colSortindex1.Width = 84
        '
        'colROOT_Name1
        '
        Me.colROOT_Name1.Caption = "Root"
        Me.colROOT_Name1.FieldName = "ROOT_Name"
        Me.colROOT_Name1.MinWidth = 24
        Me.colROOT_Name1.Name = "colROOT_Name1"
        Me.colROOT_Name1.Width = 84
        '
        'TreeListName
        '
        Me.TreeListName.Caption = "Name"
        Me.TreeListName.FieldName = "TreeListName"
        Me.TreeListName.MinWidth = 24
        Me.TreeListName.Name = "TreeListName"
        Me.TreeListName.Visible = True
        Me.TreeListName.VisibleIndex = 0
        Me.TreeListName.Width = 84
        '
        'colID_Index
        '
        Me.colID_Index.FieldName = "ID_Index"
        Me.colID_Index.MinWidth = 30
        Me.colID_Index.Name = "colID_Index"
        Me.colID_Index.Width = 112
        '
        'colID_Parent
        '
        Me.colID_Parent.FieldName = "ID_Parent"
        Me.colID_Parent.MinWidth = 30
        Me.colID_Parent.Name = "colID_Parent"
        Me.colID_Parent.Width = 112
        '
        'colistSTD
        '
        Me.colistSTD.FieldName = "istSTD"
        Me.colistSTD.MinWidth = 30
        Me.colistSTD.Name = "colistSTD"
        Me.colistSTD.Width = 112
        '
        'ImageListTreelistState
        '
        Me.ImageListTreelistState.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageListTreelistState.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListTreelistState.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageListTreeList
        '
        Me.ImageListTreeList.ImageStream = CType(resources.GetObject("ImageListTreeList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListTreeList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListTreeList.Images.SetKeyName(0, "Folder Open Oblique 16 n p.png")
        Me.ImageListTreeList.Images.SetKeyName(1, "word-2-16.png")
        Me.ImageListTreeList.Images.SetKeyName(2, "word-2-16 (1).png")
        Me.ImageListTreeList.Images.SetKeyName(3, "excel_re_2.png")
        Me.ImageListTreeList.Images.SetKeyName(4, "excel_ah_2.png")
        Me.ImageListTreeList.Images.SetKeyName(5, "pdf-rot-10.png")
        Me.ImageListTreeList.Images.SetKeyName(6, "pdf.png")
        Me.ImageListTreeList.Images.SetKeyName(7, "word-icon-png-3999-64px_ind_red.png")
        Me.ImageListTreeList.Images.SetKeyName(8, "word-icon-png-3999-64px_ind_blau.png")
        Me.ImageListTreeList.Images.SetKeyName(9, "excel_re_ind.png")
        Me.ImageListTreeList.Images.SetKeyName(10, "excel ah ind.png")
        Me.ImageListTreeList.Images.SetKeyName(11, "excel-3-xl_red.png")
        Me.ImageListTreeList.Images.SetKeyName(12, "excel-3-xl_blue.png")
        Me.ImageListTreeList.Images.SetKeyName(13, "pdf_red.png")
        Me.ImageListTreeList.Images.SetKeyName(14, "New Blank Document 16 n p.png")
        Me.ImageListTreeList.Images.SetKeyName(15, "word-icon-png-3999-64px_ind.png")
        Me.ImageListTreeList.Images.SetKeyName(16, "Excel_Red.png")
        Me.ImageListTreeList.Images.SetKeyName(17, "Excel_Blau.png")
        Me.ImageListTreeList.Images.SetKeyName(18, "excel_re.png")
        Me.ImageListTreeList.Images.SetKeyName(19, "excel_ah.png")
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.ComboBoxEditJahr)
        Me.LayoutControl1.Controls.Add(Me.GridControlArbeitshilfe)
        Me.LayoutControl1.Controls.Add(Me.TreeList1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1548, 911)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'ComboBoxEditJahr
        '
        Me.ComboBoxEditJahr.Location = New System.Drawing.Point(131, 12)
        Me.ComboBoxEditJahr.Name = "ComboBoxEditJahr"
        Me.ComboBoxEditJahr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditJahr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditJahr.Size = New System.Drawing.Size(113, 26)
        Me.ComboBoxEditJahr.StyleController = Me.LayoutControl1
        Me.ComboBoxEditJahr.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.SplitterItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1548, 911)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TreeList1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(236, 861)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GridControlArbeitshilfe
        Me.LayoutControlItem2.Location = New System.Drawing.Point(251, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1277, 891)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ComboBoxEditJahr
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem3.Text = "Übersicht Jahr:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(107, 19)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(236, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(15, 891)
        '
        'ArbeitshilfenTableAdapter1
        '
        Me.ArbeitshilfenTableAdapter1.ClearBeforeFill = True
        '
        'XtraTabbedMdiManager1
        '
        Me.XtraTabbedMdiManager1.MdiParent = Nothing
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemDeleteFile, Me.BarButtonItemNodeDelete, Me.BarButtonItemAnhangLöschen, Me.BarButtonItemAnhangOpen, Me.BarButtonItem1, Me.BarSubItem1, Me.BarButtonItemFreigabe, Me.BarButtonItemDurchsicht, Me.BarButtonItemQS, Me.BarButtonItemRename, Me.BarButtonItemKontrolleAktu})
        Me.BarManager1.MaxItemId = 11
        '
        'Bar3
        '
        Me.Bar3.BarName = "Statusleiste"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Statusleiste"
        Me.Bar3.Visible = False
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.barDockControlTop.Size = New System.Drawing.Size(1548, 20)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 931)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1548, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 20)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 911)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1548, 20)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 911)
        '
        'BarButtonItemDeleteFile
        '
        Me.BarButtonItemDeleteFile.Caption = "Arbeitspapier löschen"
        Me.BarButtonItemDeleteFile.Id = 0
        Me.BarButtonItemDeleteFile.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDeleteFile.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDeleteFile.Name = "BarButtonItemDeleteFile"
        '
        'BarButtonItemNodeDelete
        '
        Me.BarButtonItemNodeDelete.Caption = "Node löschen"
        Me.BarButtonItemNodeDelete.Id = 1
        Me.BarButtonItemNodeDelete.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNodeDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNodeDelete.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemNodeDelete.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemNodeDelete.Name = "BarButtonItemNodeDelete"
        '
        'BarButtonItemAnhangLöschen
        '
        Me.BarButtonItemAnhangLöschen.Caption = "Anhang löschen"
        Me.BarButtonItemAnhangLöschen.Id = 2
        Me.BarButtonItemAnhangLöschen.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAnhangLöschen.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAnhangLöschen.Name = "BarButtonItemAnhangLöschen"
        '
        'BarButtonItemAnhangOpen
        '
        Me.BarButtonItemAnhangOpen.Caption = "Anhang öffnen"
        Me.BarButtonItemAnhangOpen.Id = 3
        Me.BarButtonItemAnhangOpen.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAnhangOpen.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAnhangOpen.Name = "BarButtonItemAnhangOpen"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 4
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Kopfdaten setzen"
        Me.BarSubItem1.Id = 5
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFreigabe), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDurchsicht), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemQS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRename)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItemFreigabe
        '
        Me.BarButtonItemFreigabe.Caption = "AP Freigabe"
        Me.BarButtonItemFreigabe.Id = 6
        Me.BarButtonItemFreigabe.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFreigabe.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemFreigabe.Name = "BarButtonItemFreigabe"
        '
        'BarButtonItemDurchsicht
        '
        Me.BarButtonItemDurchsicht.Caption = "AP Durchsicht"
        Me.BarButtonItemDurchsicht.Id = 7
        Me.BarButtonItemDurchsicht.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDurchsicht.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDurchsicht.Name = "BarButtonItemDurchsicht"
        '
        'BarButtonItemQS
        '
        Me.BarButtonItemQS.Caption = "AP QS"
        Me.BarButtonItemQS.Id = 8
        Me.BarButtonItemQS.ImageOptions.Image = CType(resources.GetObject("BarButtonItemQS.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemQS.Name = "BarButtonItemQS"
        '
        'BarButtonItemRename
        '
        Me.BarButtonItemRename.Caption = "Dateiname ändern"
        Me.BarButtonItemRename.Id = 9
        Me.BarButtonItemRename.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRename.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRename.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRename.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRename.Name = "BarButtonItemRename"
        '
        'BarButtonItemKontrolleAktu
        '
        Me.BarButtonItemKontrolleAktu.Caption = "Aktualität überprüfen"
        Me.BarButtonItemKontrolleAktu.Id = 10
        Me.BarButtonItemKontrolleAktu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemKontrolleAktu.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemKontrolleAktu.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemKontrolleAktu.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemKontrolleAktu.Name = "BarButtonItemKontrolleAktu"
        '
        'Arbeitshilfen_AblageTableAdapter
        '
        Me.Arbeitshilfen_AblageTableAdapter.ClearBeforeFill = True
        '
        'Timer1
        '
        '
        'ImageCollection2
        '
        Me.ImageCollection2.ImageStream = CType(resources.GetObject("ImageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection2.Images.SetKeyName(0, "edit_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(1, "status_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(2, "attachment_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(3, "attachment_32x32.png")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "word-icon-png-3999-64px.png")
        Me.ImageList1.Images.SetKeyName(1, "xls-icon-3392-64px.png")
        Me.ImageList1.Images.SetKeyName(2, "pdf_icon.jpg")
        '
        'XtraSaveFileDialog1
        '
        Me.XtraSaveFileDialog1.FileName = "XtraSaveFileDialog1"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'XtraFolderBrowserDialog1
        '
        Me.XtraFolderBrowserDialog1.SelectedPath = "XtraFolderBrowserDialog1"
        '
        'ucArbeitsplatz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "ucArbeitsplatz"
        Me.Size = New System.Drawing.Size(1548, 931)
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlArbeitshilfe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TeltanorDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEditQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArbeitshilfenAblageBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arbeitshilfenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BaumBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ComboBoxEditJahr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
