<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucArbeitsplatzHandbuch
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucArbeitsplatzHandbuch))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.INDHandbuchBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDaten = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateiname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModul = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colausHandbuch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJahr1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colArt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocument_Index = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEndung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEingespielt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVersionUp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVersionLo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colName1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVorgaenger = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEingespieltvon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGeändertvon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGroupCaptionName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TreeList1 = New DevExpress.XtraTreeList.TreeList()
        Me.colSuchIndex = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colNummer = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colJahr = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colIcon = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colModus = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colDokumente = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSortindex = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colROOT_Name = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colTreeListName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colAktualisiertAm = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colistSTD = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colistSichtbar = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colID_Index = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colID_Parent = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItemImport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRename = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BaumBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ImageListTreelistState = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListTreeList = New System.Windows.Forms.ImageList(Me.components)
        Me.ComboBoxEditJahr = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.WcfServerModeSource1 = New DevExpress.Data.WcfLinq.WcfServerModeSource()
        Me.BaumTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.BaumTableAdapter()
        Me.IND_HandbuchTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.IND_HandbuchTableAdapter()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.DragDropEvents1 = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.INDHandbuchBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TreeList1.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BaumBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditJahr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WcfServerModeSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.TreeList1)
        Me.LayoutControl1.Controls.Add(Me.ComboBoxEditJahr)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1554, 338, 650, 400))
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1894, 969)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.INDHandbuchBindingSource
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GridControl1.Location = New System.Drawing.Point(282, 18)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1594, 933)
        Me.GridControl1.TabIndex = 5
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'INDHandbuchBindingSource
        '
        Me.INDHandbuchBindingSource.DataMember = "IND_Handbuch"
        Me.INDHandbuchBindingSource.DataSource = Me.TELTANORDataSet
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colDaten, Me.colDateiname, Me.colModul, Me.colausHandbuch, Me.colJahr1, Me.colArt, Me.colDocument_Index, Me.colEndung, Me.colEingespielt, Me.colVersionUp, Me.colVersionLo, Me.colName1, Me.colVorgaenger, Me.colEingespieltvon, Me.colGeändertvon, Me.colGroupCaptionName})
        Me.GridView1.DetailHeight = 538
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupFormat = "[#image]{1} {2}"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 1200
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colGroupCaptionName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.MinWidth = 30
        Me.colID.Name = "colID"
        Me.colID.Width = 112
        '
        'colDaten
        '
        Me.colDaten.FieldName = "Daten"
        Me.colDaten.MinWidth = 30
        Me.colDaten.Name = "colDaten"
        Me.colDaten.Width = 112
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
        'colausHandbuch
        '
        Me.colausHandbuch.FieldName = "ausHandbuch"
        Me.colausHandbuch.MinWidth = 30
        Me.colausHandbuch.Name = "colausHandbuch"
        Me.colausHandbuch.Width = 112
        '
        'colJahr1
        '
        Me.colJahr1.FieldName = "Jahr"
        Me.colJahr1.MinWidth = 30
        Me.colJahr1.Name = "colJahr1"
        Me.colJahr1.Width = 112
        '
        'colArt
        '
        Me.colArt.FieldName = "Art"
        Me.colArt.MinWidth = 30
        Me.colArt.Name = "colArt"
        Me.colArt.Visible = True
        Me.colArt.VisibleIndex = 1
        Me.colArt.Width = 112
        '
        'colDocument_Index
        '
        Me.colDocument_Index.Caption = "Index"
        Me.colDocument_Index.FieldName = "Document_Index"
        Me.colDocument_Index.MinWidth = 30
        Me.colDocument_Index.Name = "colDocument_Index"
        Me.colDocument_Index.Visible = True
        Me.colDocument_Index.VisibleIndex = 0
        Me.colDocument_Index.Width = 112
        '
        'colEndung
        '
        Me.colEndung.Caption = " "
        Me.colEndung.FieldName = "Endung"
        Me.colEndung.MinWidth = 30
        Me.colEndung.Name = "colEndung"
        Me.colEndung.Visible = True
        Me.colEndung.VisibleIndex = 2
        Me.colEndung.Width = 112
        '
        'colEingespielt
        '
        Me.colEingespielt.FieldName = "Eingespielt"
        Me.colEingespielt.MinWidth = 30
        Me.colEingespielt.Name = "colEingespielt"
        Me.colEingespielt.Visible = True
        Me.colEingespielt.VisibleIndex = 5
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
        'colName1
        '
        Me.colName1.FieldName = "Name"
        Me.colName1.MinWidth = 30
        Me.colName1.Name = "colName1"
        Me.colName1.Width = 112
        '
        'colVorgaenger
        '
        Me.colVorgaenger.FieldName = "Vorgaenger"
        Me.colVorgaenger.MinWidth = 30
        Me.colVorgaenger.Name = "colVorgaenger"
        Me.colVorgaenger.Width = 112
        '
        'colEingespieltvon
        '
        Me.colEingespieltvon.FieldName = "Eingespielt von"
        Me.colEingespieltvon.MinWidth = 30
        Me.colEingespieltvon.Name = "colEingespieltvon"
        Me.colEingespieltvon.Visible = True
        Me.colEingespieltvon.VisibleIndex = 4
        Me.colEingespieltvon.Width = 112
        '
        'colGeändertvon
        '
        Me.colGeändertvon.FieldName = "Geändert von"
        Me.colGeändertvon.MinWidth = 30
        Me.colGeändertvon.Name = "colGeändertvon"
        Me.colGeändertvon.Width = 112
        '
        'colGroupCaptionName
        '
        Me.colGroupCaptionName.FieldName = "GroupCaptionName"
        Me.colGroupCaptionName.MinWidth = 30
        Me.colGroupCaptionName.Name = "colGroupCaptionName"
        Me.colGroupCaptionName.Visible = True
        Me.colGroupCaptionName.VisibleIndex = 6
        Me.colGroupCaptionName.Width = 112
        '
        'TreeList1
        '
        Me.BehaviorManager1.SetBehaviors(Me.TreeList1, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraTreeList.TreeListDragDropSource), True, True, False, False, Me.DragDropEvents1)})
        Me.TreeList1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colSuchIndex, Me.colNummer, Me.colName, Me.colJahr, Me.colIcon, Me.colModus, Me.colDokumente, Me.colSortindex, Me.colROOT_Name, Me.colTreeListName, Me.colAktualisiertAm, Me.colistSTD, Me.colistSichtbar, Me.colID_Index, Me.colID_Parent})
        Me.TreeList1.Controls.Add(Me.barDockControlLeft)
        Me.TreeList1.Controls.Add(Me.barDockControlRight)
        Me.TreeList1.Controls.Add(Me.barDockControlBottom)
        Me.TreeList1.Controls.Add(Me.barDockControlTop)
        Me.TreeList1.DataSource = Me.BaumBindingSource
        Me.TreeList1.FixedLineWidth = 3
        Me.TreeList1.HorzScrollStep = 4
        Me.TreeList1.KeyFieldName = "ID_Index"
        Me.TreeList1.Location = New System.Drawing.Point(18, 50)
        Me.TreeList1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TreeList1.MinWidth = 30
        Me.TreeList1.Name = "TreeList1"
        Me.TreeList1.OptionsBehavior.Editable = False
        Me.TreeList1.OptionsCustomization.AllowSort = False
        Me.TreeList1.OptionsMenu.EnableColumnMenu = False
        Me.TreeList1.OptionsMenu.EnableFooterMenu = False
        Me.TreeList1.OptionsMenu.EnableNodeMenu = False
        Me.TreeList1.ParentFieldName = "ID_Parent"
        Me.TreeList1.SelectImageList = Me.ImageListTreelistState
        Me.TreeList1.Size = New System.Drawing.Size(243, 901)
        Me.TreeList1.StateImageList = Me.ImageListTreeList
        Me.TreeList1.TabIndex = 4
        Me.TreeList1.TreeLevelWidth = 27
        '
        'colSuchIndex
        '
        Me.colSuchIndex.FieldName = "SuchIndex"
        Me.colSuchIndex.MinWidth = 30
        Me.colSuchIndex.Name = "colSuchIndex"
        Me.colSuchIndex.Width = 112
        '
        'colNummer
        '
        Me.colNummer.FieldName = "Nummer"
        Me.colNummer.MinWidth = 30
        Me.colNummer.Name = "colNummer"
        Me.colNummer.Width = 112
        '
        'colName
        '
        Me.colName.FieldName = "Name"
        Me.colName.MinWidth = 30
        Me.colName.Name = "colName"
        Me.colName.Width = 112
        '
        'colJahr
        '
        Me.colJahr.FieldName = "Jahr"
        Me.colJahr.MinWidth = 30
        Me.colJahr.Name = "colJahr"
        Me.colJahr.Width = 112
        '
        'colIcon
        '
        Me.colIcon.FieldName = "Icon"
        Me.colIcon.MinWidth = 30
        Me.colIcon.Name = "colIcon"
        Me.colIcon.Width = 112
        '
        'colModus
        '
        Me.colModus.FieldName = "Modus"
        Me.colModus.MinWidth = 30
        Me.colModus.Name = "colModus"
        Me.colModus.Width = 112
        '
        'colDokumente
        '
        Me.colDokumente.FieldName = "Dokumente"
        Me.colDokumente.MinWidth = 30
        Me.colDokumente.Name = "colDokumente"
        Me.colDokumente.Width = 112
        '
        'colSortindex
        '
        Me.colSortindex.FieldName = "Sortindex"
        Me.colSortindex.MinWidth = 30
        Me.colSortindex.Name = "colSortindex"
        Me.colSortindex.Width = 112
        '
        'colROOT_Name
        '
        Me.colROOT_Name.FieldName = "ROOT_Name"
        Me.colROOT_Name.MinWidth = 30
        Me.colROOT_Name.Name = "colROOT_Name"
        Me.colROOT_Name.Width = 112
        '
        'colTreeListName
        '
        Me.colTreeListName.Caption = " "
        Me.colTreeListName.FieldName = "TreeListName"
        Me.colTreeListName.MinWidth = 30
        Me.colTreeListName.Name = "colTreeListName"
        Me.colTreeListName.Visible = True
        Me.colTreeListName.VisibleIndex = 0
        Me.colTreeListName.Width = 112
        '
        'colAktualisiertAm
        '
        Me.colAktualisiertAm.FieldName = "AktualisiertAm"
        Me.colAktualisiertAm.MinWidth = 30
        Me.colAktualisiertAm.Name = "colAktualisiertAm"
        Me.colAktualisiertAm.Width = 112
        '
        'colistSTD
        '
        Me.colistSTD.FieldName = "istSTD"
        Me.colistSTD.MinWidth = 30
        Me.colistSTD.Name = "colistSTD"
        Me.colistSTD.Width = 112
        '
        'colistSichtbar
        '
        Me.colistSichtbar.FieldName = "istSichtbar"
        Me.colistSichtbar.MinWidth = 30
        Me.colistSichtbar.Name = "colistSichtbar"
        Me.colistSichtbar.Width = 112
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
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 901)
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me.TreeList1
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemImport, Me.BarButtonItemRename, Me.BarButtonItemDelete})
        Me.BarManager1.MaxItemId = 3
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.barDockControlTop.Size = New System.Drawing.Size(243, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 901)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.barDockControlBottom.Size = New System.Drawing.Size(243, 0)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(243, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 901)
        '
        'BarButtonItemImport
        '
        Me.BarButtonItemImport.Caption = "Arbeitspapier importieren"
        Me.BarButtonItemImport.Id = 0
        Me.BarButtonItemImport.ImageOptions.Image = CType(resources.GetObject("BarButtonItemImport.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemImport.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemImport.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemImport.Name = "BarButtonItemImport"
        '
        'BarButtonItemRename
        '
        Me.BarButtonItemRename.Caption = "Dateiname ändern"
        Me.BarButtonItemRename.Id = 1
        Me.BarButtonItemRename.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRename.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRename.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRename.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRename.Name = "BarButtonItemRename"
        '
        'BarButtonItemDelete
        '
        Me.BarButtonItemDelete.Caption = "Löschen"
        Me.BarButtonItemDelete.Id = 2
        Me.BarButtonItemDelete.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDelete.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDelete.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDelete.Name = "BarButtonItemDelete"
        '
        'BaumBindingSource
        '
        Me.BaumBindingSource.DataMember = "Baum"
        Me.BaumBindingSource.DataSource = Me.TELTANORDataSet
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
        'ComboBoxEditJahr
        '
        Me.ComboBoxEditJahr.Location = New System.Drawing.Point(143, 18)
        Me.ComboBoxEditJahr.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBoxEditJahr.Name = "ComboBoxEditJahr"
        Me.ComboBoxEditJahr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ComboBoxEditJahr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditJahr.Size = New System.Drawing.Size(118, 26)
        Me.ComboBoxEditJahr.StyleController = Me.LayoutControl1
        Me.ComboBoxEditJahr.TabIndex = 6
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1, Me.LayoutControlItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1894, 969)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TreeList1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(249, 907)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GridControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(264, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1600, 939)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(249, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(15, 939)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ComboBoxEditJahr
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(249, 32)
        Me.LayoutControlItem3.Text = "Übersicht Jahr:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(107, 19)
        '
        'WcfServerModeSource1
        '
        '
        'BaumTableAdapter
        '
        Me.BaumTableAdapter.ClearBeforeFill = True
        '
        'IND_HandbuchTableAdapter
        '
        Me.IND_HandbuchTableAdapter.ClearBeforeFill = True
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImport)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "word-icon-png-3999-64px.png")
        Me.ImageList1.Images.SetKeyName(1, "xls-icon-3392-64px.png")
        Me.ImageList1.Images.SetKeyName(2, "pdf_icon.jpg")
        '
        'ucArbeitsplatzHandbuch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "ucArbeitsplatzHandbuch"
        Me.Size = New System.Drawing.Size(1894, 969)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.INDHandbuchBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TreeList1.ResumeLayout(False)
        Me.TreeList1.PerformLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BaumBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditJahr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WcfServerModeSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TreeList1 As DevExpress.XtraTreeList.TreeList
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents WcfServerModeSource1 As DevExpress.Data.WcfLinq.WcfServerModeSource
    Friend WithEvents ComboBoxEditJahr As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colSuchIndex As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colNummer As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colJahr As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colIcon As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colModus As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colDokumente As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSortindex As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colROOT_Name As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colTreeListName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colAktualisiertAm As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colistSTD As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colistSichtbar As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents BaumBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TELTANORDataSet As TELTANOR.TELTANORDataSet
    Friend WithEvents BaumTableAdapter As TELTANOR.TELTANORDataSetTableAdapters.BaumTableAdapter
    Friend WithEvents ImageListTreelistState As System.Windows.Forms.ImageList
    Friend WithEvents INDHandbuchBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents IND_HandbuchTableAdapter As TELTANOR.TELTANORDataSetTableAdapters.IND_HandbuchTableAdapter
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItemImport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents colID_Index As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents BarButtonItemRename As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDaten As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateiname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModul As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colausHandbuch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJahr1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocument_Index As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEndung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEingespielt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVersionUp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVersionLo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colName1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVorgaenger As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEingespieltvon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGeändertvon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGroupCaptionName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_Parent As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents DragDropEvents1 As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents ImageListTreeList As System.Windows.Forms.ImageList

End Class
