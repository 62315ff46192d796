<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")>
Partial Class frm2831
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm2831))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.UcauswirkungJA1 = New TELTANOR.ucauswirkungJA()
        Me.LookUpEditA = New DevExpress.XtraEditors.LookUpEdit()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItemSpeichern = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemClose = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LookUpEditB = New DevExpress.XtraEditors.LookUpEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.JAP283xInhaltAHBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colID_AH = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colID_MANDANT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAbschlussjahr = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBeschreibung = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRisiko_PH_nicht_ausreichend = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colG_RB_MK_N = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colG_RB_MK_B = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colG_RB_MK_A = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colRB_MK_N = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colRB_MK_B = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colRB_MK_A = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.LookUpEditN = New DevExpress.XtraEditors.LookUpEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.JAP_2_8_3_x_Inhalt_AHTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.JAP_2_8_3_x_Inhalt_AHTableAdapter()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LookUpEditA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JAP283xInhaltAHBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.UcauswirkungJA1)
        Me.LayoutControl1.Controls.Add(Me.LookUpEditA)
        Me.LayoutControl1.Controls.Add(Me.LookUpEditB)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.LookUpEditN)
        Me.LayoutControl1.Controls.Add(Me.CheckEdit1)
        Me.LayoutControl1.Controls.Add(Me.CheckEdit2)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 158)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(2143, 645)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'UcauswirkungJA1
        '
        Me.UcauswirkungJA1.Location = New System.Drawing.Point(12, 12)
        Me.UcauswirkungJA1.MinimumSize = New System.Drawing.Size(300, 0)
        Me.UcauswirkungJA1.Name = "UcauswirkungJA1"
        Me.UcauswirkungJA1.Prueffeld_Name = ""
        Me.UcauswirkungJA1.Size = New System.Drawing.Size(354, 621)
        Me.UcauswirkungJA1.TabIndex = 12
        '
        'LookUpEditA
        '
        Me.LookUpEditA.Location = New System.Drawing.Point(1546, 568)
        Me.LookUpEditA.MenuManager = Me.RibbonControl1
        Me.LookUpEditA.Name = "LookUpEditA"
        Me.LookUpEditA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditA.Properties.NullText = ""
        Me.LookUpEditA.Properties.PopupSizeable = False
        Me.LookUpEditA.Size = New System.Drawing.Size(585, 20)
        Me.LookUpEditA.StyleController = Me.LayoutControl1
        Me.LookUpEditA.TabIndex = 9
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarButtonItemSpeichern, Me.BarButtonItemClose, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 6
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.Size = New System.Drawing.Size(2143, 158)
        '
        'BarButtonItemSpeichern
        '
        Me.BarButtonItemSpeichern.Caption = "Speichern"
        Me.BarButtonItemSpeichern.Id = 1
        Me.BarButtonItemSpeichern.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSpeichern.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSpeichern.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSpeichern.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSpeichern.Name = "BarButtonItemSpeichern"
        '
        'BarButtonItemClose
        '
        Me.BarButtonItemClose.Caption = "Schliessen"
        Me.BarButtonItemClose.Id = 2
        Me.BarButtonItemClose.ImageOptions.Image = CType(resources.GetObject("BarButtonItemClose.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemClose.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemClose.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemClose.Name = "BarButtonItemClose"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Risiko hinzufügen"
        Me.BarButtonItem1.Id = 3
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Risiko löschen"
        Me.BarButtonItem2.Id = 4
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Risiko hinzufügen"
        Me.BarButtonItem3.Id = 5
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItemSpeichern)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItemClose)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        '
        'LookUpEditB
        '
        Me.LookUpEditB.Location = New System.Drawing.Point(958, 568)
        Me.LookUpEditB.MenuManager = Me.RibbonControl1
        Me.LookUpEditB.Name = "LookUpEditB"
        Me.LookUpEditB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditB.Properties.NullText = ""
        Me.LookUpEditB.Properties.PopupSizeable = False
        Me.LookUpEditB.Size = New System.Drawing.Size(584, 20)
        Me.LookUpEditB.StyleController = Me.LayoutControl1
        Me.LookUpEditB.TabIndex = 8
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.JAP283xInhaltAHBindingSource
        Me.GridControl1.Location = New System.Drawing.Point(370, 12)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1, Me.RepositoryItemLookUpEdit2})
        Me.GridControl1.Size = New System.Drawing.Size(1761, 500)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'JAP283xInhaltAHBindingSource
        '
        Me.JAP283xInhaltAHBindingSource.DataMember = "JAP_2_8_3_x_Inhalt_AH"
        Me.JAP283xInhaltAHBindingSource.DataSource = Me.TELTANORDataSet
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.gridBand2})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colID, Me.colID_AH, Me.colID_MANDANT, Me.colAbschlussjahr, Me.colBeschreibung, Me.colRB_MK_N, Me.colRB_MK_B, Me.colRB_MK_A, Me.colRisiko_PH_nicht_ausreichend, Me.colG_RB_MK_N, Me.colG_RB_MK_B, Me.colG_RB_MK_A})
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.Name = "BandedGridView1"
        '
        'GridBand1
        '
        Me.GridBand1.Columns.Add(Me.colID)
        Me.GridBand1.Columns.Add(Me.colID_AH)
        Me.GridBand1.Columns.Add(Me.colID_MANDANT)
        Me.GridBand1.Columns.Add(Me.colAbschlussjahr)
        Me.GridBand1.Columns.Add(Me.colBeschreibung)
        Me.GridBand1.Columns.Add(Me.colRisiko_PH_nicht_ausreichend)
        Me.GridBand1.Columns.Add(Me.colG_RB_MK_N)
        Me.GridBand1.Columns.Add(Me.colG_RB_MK_B)
        Me.GridBand1.Columns.Add(Me.colG_RB_MK_A)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 447
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.Width = 60
        '
        'colID_AH
        '
        Me.colID_AH.FieldName = "ID_AH"
        Me.colID_AH.Name = "colID_AH"
        Me.colID_AH.Width = 60
        '
        'colID_MANDANT
        '
        Me.colID_MANDANT.FieldName = "ID_MANDANT"
        Me.colID_MANDANT.Name = "colID_MANDANT"
        Me.colID_MANDANT.Width = 60
        '
        'colAbschlussjahr
        '
        Me.colAbschlussjahr.FieldName = "Abschlussjahr"
        Me.colAbschlussjahr.Name = "colAbschlussjahr"
        Me.colAbschlussjahr.Width = 60
        '
        'colBeschreibung
        '
        Me.colBeschreibung.Caption = "Beschreibung des Risikos"
        Me.colBeschreibung.FieldName = "Beschreibung"
        Me.colBeschreibung.Name = "colBeschreibung"
        Me.colBeschreibung.Visible = True
        Me.colBeschreibung.Width = 405
        '
        'colRisiko_PH_nicht_ausreichend
        '
        Me.colRisiko_PH_nicht_ausreichend.Caption = "Risiko, dass aussagebezogene PH allein nicht ausreichend sind / IKS"
        Me.colRisiko_PH_nicht_ausreichend.ColumnEdit = Me.RepositoryItemLookUpEdit2
        Me.colRisiko_PH_nicht_ausreichend.FieldName = "Risiko_PH_nicht_ausreichend"
        Me.colRisiko_PH_nicht_ausreichend.Name = "colRisiko_PH_nicht_ausreichend"
        Me.colRisiko_PH_nicht_ausreichend.Visible = True
        Me.colRisiko_PH_nicht_ausreichend.Width = 42
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        '
        'colG_RB_MK_N
        '
        Me.colG_RB_MK_N.FieldName = "G_RB_MK_N"
        Me.colG_RB_MK_N.Name = "colG_RB_MK_N"
        Me.colG_RB_MK_N.Width = 60
        '
        'colG_RB_MK_B
        '
        Me.colG_RB_MK_B.FieldName = "G_RB_MK_B"
        Me.colG_RB_MK_B.Name = "colG_RB_MK_B"
        Me.colG_RB_MK_B.Width = 60
        '
        'colG_RB_MK_A
        '
        Me.colG_RB_MK_A.FieldName = "G_RB_MK_A"
        Me.colG_RB_MK_A.Name = "colG_RB_MK_A"
        Me.colG_RB_MK_A.Width = 56
        '
        'gridBand2
        '
        Me.gridBand2.Caption = "Risikobeurteilung mit Kontrolle"
        Me.gridBand2.Columns.Add(Me.colRB_MK_N)
        Me.gridBand2.Columns.Add(Me.colRB_MK_B)
        Me.gridBand2.Columns.Add(Me.colRB_MK_A)
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.VisibleIndex = 1
        Me.gridBand2.Width = 184
        '
        'colRB_MK_N
        '
        Me.colRB_MK_N.Caption = "Nachweis"
        Me.colRB_MK_N.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.colRB_MK_N.FieldName = "RB_MK_N"
        Me.colRB_MK_N.Name = "colRB_MK_N"
        Me.colRB_MK_N.Visible = True
        Me.colRB_MK_N.Width = 67
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'colRB_MK_B
        '
        Me.colRB_MK_B.Caption = "Bewertung"
        Me.colRB_MK_B.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.colRB_MK_B.FieldName = "RB_MK_B"
        Me.colRB_MK_B.Name = "colRB_MK_B"
        Me.colRB_MK_B.Visible = True
        Me.colRB_MK_B.Width = 68
        '
        'colRB_MK_A
        '
        Me.colRB_MK_A.Caption = "Ausweis"
        Me.colRB_MK_A.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.colRB_MK_A.FieldName = "RB_MK_A"
        Me.colRB_MK_A.Name = "colRB_MK_A"
        Me.colRB_MK_A.Visible = True
        Me.colRB_MK_A.Width = 49
        '
        'LookUpEditN
        '
        Me.LookUpEditN.Location = New System.Drawing.Point(370, 568)
        Me.LookUpEditN.MenuManager = Me.RibbonControl1
        Me.LookUpEditN.Name = "LookUpEditN"
        Me.LookUpEditN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditN.Properties.NullText = ""
        Me.LookUpEditN.Properties.PopupSizeable = False
        Me.LookUpEditN.Size = New System.Drawing.Size(584, 20)
        Me.LookUpEditN.StyleController = Me.LayoutControl1
        Me.LookUpEditN.TabIndex = 7
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(1065, 613)
        Me.CheckEdit1.MenuManager = Me.RibbonControl1
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "mittel"
        Me.CheckEdit1.Size = New System.Drawing.Size(102, 20)
        Me.CheckEdit1.StyleController = Me.LayoutControl1
        Me.CheckEdit1.TabIndex = 10
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Location = New System.Drawing.Point(1171, 613)
        Me.CheckEdit2.MenuManager = Me.RibbonControl1
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Caption = "bedeutsam"
        Me.CheckEdit2.Size = New System.Drawing.Size(960, 20)
        Me.CheckEdit2.StyleController = Me.LayoutControl1
        Me.CheckEdit2.TabIndex = 11
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.LayoutControlItem8, Me.LayoutControlItem7, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(2143, 645)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(358, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1765, 504)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.LookUpEditN
        Me.LayoutControlItem4.Location = New System.Drawing.Point(358, 540)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(588, 40)
        Me.LayoutControlItem4.Text = "Nachweis:"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(496, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.LookUpEditB
        Me.LayoutControlItem5.Location = New System.Drawing.Point(946, 540)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(588, 40)
        Me.LayoutControlItem5.Text = "Bewertung:"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(496, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.LookUpEditA
        Me.LayoutControlItem6.Location = New System.Drawing.Point(1534, 540)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(589, 40)
        Me.LayoutControlItem6.Text = "Ausweis:"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(496, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(358, 523)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(1765, 17)
        Me.SimpleLabelItem1.Text = "Risikobeurteilung mit Kontrollen:"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(496, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.CustomizationFormText = "Risikobeurteilung gesamt, dass aussagebezogene PH allein nicht ausreichend sind /" &
    " IKS:"
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(358, 601)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(695, 24)
        Me.SimpleLabelItem2.Text = "Risikobeurteilung gesamt, dass aussagebezogene PH allein nicht ausreichend sind /" &
    " IKS:"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(496, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.CheckEdit2
        Me.LayoutControlItem8.Location = New System.Drawing.Point(1159, 601)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(964, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.CheckEdit1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(1053, 601)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(106, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(358, 580)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1765, 21)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(358, 504)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(1765, 19)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UcauswirkungJA1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(358, 625)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'JAP_2_8_3_x_Inhalt_AHTableAdapter
        '
        Me.JAP_2_8_3_x_Inhalt_AHTableAdapter.ClearBeforeFill = True
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.BarButtonItem2)
        Me.PopupMenu1.ItemLinks.Add(Me.BarButtonItem3)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl1
        '
        'frm2831
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(2143, 803)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "frm2831"
        Me.Ribbon = Me.RibbonControl1
        Me.Text = "frm2831"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LookUpEditA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JAP283xInhaltAHBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents JAP283xInhaltAHBindingSource As BindingSource
    Friend WithEvents TELTANORDataSet As TELTANORDataSet
    Friend WithEvents JAP_2_8_3_x_Inhalt_AHTableAdapter As TELTANORDataSetTableAdapters.JAP_2_8_3_x_Inhalt_AHTableAdapter
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItemSpeichern As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colID_AH As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colID_MANDANT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAbschlussjahr As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBeschreibung As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colRisiko_PH_nicht_ausreichend As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colG_RB_MK_N As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colG_RB_MK_B As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colG_RB_MK_A As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colRB_MK_N As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colRB_MK_B As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colRB_MK_A As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LookUpEditA As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEditB As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEditN As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents UcauswirkungJA1 As ucauswirkungJA
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
End Class
