<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRisikostrategieRisiken
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRisikostrategieRisiken))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItemSpeichern = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAuswerten = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemClose = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDrucken = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.EreignisseTabelleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EreignisseTabelleTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.EreignisseTabelleTableAdapter()
        Me.PruefungsstrategieTabelle2024BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PruefungsstrategieTabelle2024TableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.PruefungsstrategieTabelle2024TableAdapter()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.EreignisseTabelleBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colName1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colBeschreibung1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colPrueffeldFehlerrisiken1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.gridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.colID_VORLAGE1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colReihenfolge1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colFormat1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colJahr1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colGruppe1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colBold1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colID_INHALT1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colId_Mandant1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colId_Risiken1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colId_AH1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colID_AH_Ausgewertet1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col_1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.col_2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col_3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col_4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col_5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col_6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col_7 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col_8 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col_9 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col_10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.col_11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemColorEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.RepositoryItemCheckEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit10 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEdit11 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEditAbschlussebene = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EreignisseTabelleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PruefungsstrategieTabelle2024BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EreignisseTabelleBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditAbschlussebene, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarButtonItemSpeichern, Me.BarButtonItemAuswerten, Me.BarButtonItemClose, Me.BarButtonItemDrucken})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.Size = New System.Drawing.Size(1212, 150)
        '
        'BarButtonItemSpeichern
        '
        Me.BarButtonItemSpeichern.Caption = "Speichern"
        Me.BarButtonItemSpeichern.Id = 1
        Me.BarButtonItemSpeichern.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSpeichern.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSpeichern.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSpeichern.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSpeichern.Name = "BarButtonItemSpeichern"
        '
        'BarButtonItemAuswerten
        '
        Me.BarButtonItemAuswerten.Caption = "Auswerten"
        Me.BarButtonItemAuswerten.Id = 2
        Me.BarButtonItemAuswerten.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAuswerten.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAuswerten.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAuswerten.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAuswerten.Name = "BarButtonItemAuswerten"
        Me.BarButtonItemAuswerten.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemClose
        '
        Me.BarButtonItemClose.Caption = "Schliessen"
        Me.BarButtonItemClose.Id = 3
        Me.BarButtonItemClose.ImageOptions.Image = CType(resources.GetObject("BarButtonItemClose.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemClose.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemClose.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemClose.Name = "BarButtonItemClose"
        '
        'BarButtonItemDrucken
        '
        Me.BarButtonItemDrucken.Caption = "Drucken"
        Me.BarButtonItemDrucken.Id = 4
        Me.BarButtonItemDrucken.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDrucken.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDrucken.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDrucken.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDrucken.Name = "BarButtonItemDrucken"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Optionen"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItemSpeichern)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItemAuswerten)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItemDrucken)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItemClose)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EreignisseTabelleBindingSource
        '
        Me.EreignisseTabelleBindingSource.DataMember = "EreignisseTabelle"
        Me.EreignisseTabelleBindingSource.DataSource = Me.TELTANORDataSet
        '
        'EreignisseTabelleTableAdapter
        '
        Me.EreignisseTabelleTableAdapter.ClearBeforeFill = True
        '
        'PruefungsstrategieTabelle2024BindingSource
        '
        Me.PruefungsstrategieTabelle2024BindingSource.DataMember = "PruefungsstrategieTabelle2024"
        Me.PruefungsstrategieTabelle2024BindingSource.DataSource = Me.TELTANORDataSet
        '
        'PruefungsstrategieTabelle2024TableAdapter
        '
        Me.PruefungsstrategieTabelle2024TableAdapter.ClearBeforeFill = True
        '
        'GridControl2
        '
        Me.GridControl2.DataSource = Me.EreignisseTabelleBindingSource1
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 150)
        Me.GridControl2.MainView = Me.BandedGridView2
        Me.GridControl2.MenuManager = Me.RibbonControl1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit3, Me.RepositoryItemMemoEdit1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2, Me.RepositoryItemCheckEdit4, Me.RepositoryItemCheckEdit5, Me.RepositoryItemCheckEdit6, Me.RepositoryItemColorEdit1, Me.RepositoryItemCheckEdit7, Me.RepositoryItemCheckEdit8, Me.RepositoryItemCheckEdit9, Me.RepositoryItemCheckEdit10, Me.RepositoryItemCheckEdit11, Me.RepositoryItemCheckEditAbschlussebene})
        Me.GridControl2.Size = New System.Drawing.Size(1212, 656)
        Me.GridControl2.TabIndex = 7
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView2})
        '
        'EreignisseTabelleBindingSource1
        '
        Me.EreignisseTabelleBindingSource1.DataMember = "EreignisseTabelle"
        Me.EreignisseTabelleBindingSource1.DataSource = Me.TELTANORDataSet
        '
        'BandedGridView2
        '
        Me.BandedGridView2.Appearance.Row.Options.UseTextOptions = True
        Me.BandedGridView2.Appearance.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BandedGridView2.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand6})
        Me.BandedGridView2.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colID_VORLAGE1, Me.colReihenfolge1, Me.colName1, Me.colFormat1, Me.colJahr1, Me.colGruppe1, Me.colBold1, Me.colID_INHALT1, Me.colId_Mandant1, Me.colId_Risiken1, Me.colId_AH1, Me.colBeschreibung1, Me.colPrueffeldFehlerrisiken1, Me.colID_AH_Ausgewertet1, Me.col_1, Me.col_2, Me.col_3, Me.col_4, Me.col_5, Me.col_6, Me.col_7, Me.col_8, Me.col_9, Me.col_10, Me.col_11})
        Me.BandedGridView2.GridControl = Me.GridControl2
        Me.BandedGridView2.Name = "BandedGridView2"
        Me.BandedGridView2.OptionsCustomization.AllowFilter = False
        Me.BandedGridView2.OptionsCustomization.AllowGroup = False
        Me.BandedGridView2.OptionsCustomization.AllowSort = False
        Me.BandedGridView2.OptionsView.RowAutoHeight = True
        Me.BandedGridView2.OptionsView.ShowGroupPanel = False
        '
        'GridBand6
        '
        Me.GridBand6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand6.Caption = "Umstände und Ereignisse, die auf Risiken wesentlicher falscher Darstellungen hind" &
    "euten können (ISA [DE] 315 (rev. 2019), Anlage 2)"
        Me.GridBand6.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridBand8, Me.gridBand7})
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.VisibleIndex = 0
        Me.GridBand6.Width = 1050
        '
        'gridBand8
        '
        Me.gridBand8.Caption = " "
        Me.gridBand8.Columns.Add(Me.colName1)
        Me.gridBand8.Columns.Add(Me.colBeschreibung1)
        Me.gridBand8.Columns.Add(Me.colPrueffeldFehlerrisiken1)
        Me.gridBand8.Name = "gridBand8"
        Me.gridBand8.VisibleIndex = 0
        Me.gridBand8.Width = 225
        '
        'colName1
        '
        Me.colName1.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colName1.FieldName = "Name"
        Me.colName1.Name = "colName1"
        Me.colName1.Visible = True
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'colBeschreibung1
        '
        Me.colBeschreibung1.AppearanceCell.Options.UseTextOptions = True
        Me.colBeschreibung1.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.colBeschreibung1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.colBeschreibung1.Caption = "Beschreibung potentieller Fehlerrisiken"
        Me.colBeschreibung1.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colBeschreibung1.FieldName = "Beschreibung"
        Me.colBeschreibung1.Name = "colBeschreibung1"
        Me.colBeschreibung1.Visible = True
        '
        'colPrueffeldFehlerrisiken1
        '
        Me.colPrueffeldFehlerrisiken1.Caption = "Fehlerrisiken auf Abschlussebene"
        Me.colPrueffeldFehlerrisiken1.ColumnEdit = Me.RepositoryItemCheckEditAbschlussebene
        Me.colPrueffeldFehlerrisiken1.FieldName = "PrueffeldFehlerrisiken"
        Me.colPrueffeldFehlerrisiken1.Name = "colPrueffeldFehlerrisiken1"
        Me.colPrueffeldFehlerrisiken1.Visible = True
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'gridBand7
        '
        Me.gridBand7.Caption = "Inhärente Fehlerrisiken der Aussageebene bei den Positionen"
        Me.gridBand7.Columns.Add(Me.colID_VORLAGE1)
        Me.gridBand7.Columns.Add(Me.colReihenfolge1)
        Me.gridBand7.Columns.Add(Me.colFormat1)
        Me.gridBand7.Columns.Add(Me.colJahr1)
        Me.gridBand7.Columns.Add(Me.colGruppe1)
        Me.gridBand7.Columns.Add(Me.colBold1)
        Me.gridBand7.Columns.Add(Me.colID_INHALT1)
        Me.gridBand7.Columns.Add(Me.colId_Mandant1)
        Me.gridBand7.Columns.Add(Me.colId_Risiken1)
        Me.gridBand7.Columns.Add(Me.colId_AH1)
        Me.gridBand7.Columns.Add(Me.colID_AH_Ausgewertet1)
        Me.gridBand7.Columns.Add(Me.col_1)
        Me.gridBand7.Columns.Add(Me.col_2)
        Me.gridBand7.Columns.Add(Me.col_3)
        Me.gridBand7.Columns.Add(Me.col_4)
        Me.gridBand7.Columns.Add(Me.col_5)
        Me.gridBand7.Columns.Add(Me.col_6)
        Me.gridBand7.Columns.Add(Me.col_7)
        Me.gridBand7.Columns.Add(Me.col_8)
        Me.gridBand7.Columns.Add(Me.col_9)
        Me.gridBand7.Columns.Add(Me.col_10)
        Me.gridBand7.Columns.Add(Me.col_11)
        Me.gridBand7.Name = "gridBand7"
        Me.gridBand7.VisibleIndex = 1
        Me.gridBand7.Width = 825
        '
        'colID_VORLAGE1
        '
        Me.colID_VORLAGE1.FieldName = "ID_VORLAGE"
        Me.colID_VORLAGE1.Name = "colID_VORLAGE1"
        '
        'colReihenfolge1
        '
        Me.colReihenfolge1.FieldName = "Reihenfolge"
        Me.colReihenfolge1.Name = "colReihenfolge1"
        '
        'colFormat1
        '
        Me.colFormat1.FieldName = "Format"
        Me.colFormat1.Name = "colFormat1"
        '
        'colJahr1
        '
        Me.colJahr1.FieldName = "Jahr"
        Me.colJahr1.Name = "colJahr1"
        '
        'colGruppe1
        '
        Me.colGruppe1.FieldName = "Gruppe"
        Me.colGruppe1.Name = "colGruppe1"
        '
        'colBold1
        '
        Me.colBold1.FieldName = "Bold"
        Me.colBold1.Name = "colBold1"
        '
        'colID_INHALT1
        '
        Me.colID_INHALT1.FieldName = "ID_INHALT"
        Me.colID_INHALT1.Name = "colID_INHALT1"
        '
        'colId_Mandant1
        '
        Me.colId_Mandant1.FieldName = "Id_Mandant"
        Me.colId_Mandant1.Name = "colId_Mandant1"
        '
        'colId_Risiken1
        '
        Me.colId_Risiken1.FieldName = "Id_Risiken"
        Me.colId_Risiken1.Name = "colId_Risiken1"
        '
        'colId_AH1
        '
        Me.colId_AH1.FieldName = "Id_AH"
        Me.colId_AH1.Name = "colId_AH1"
        '
        'colID_AH_Ausgewertet1
        '
        Me.colID_AH_Ausgewertet1.FieldName = "ID_AH_Ausgewertet"
        Me.colID_AH_Ausgewertet1.Name = "colID_AH_Ausgewertet1"
        '
        'col_1
        '
        Me.col_1.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.col_1.FieldName = "1"
        Me.col_1.Name = "col_1"
        Me.col_1.Visible = True
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        Me.RepositoryItemCheckEdit3.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'col_2
        '
        Me.col_2.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.col_2.FieldName = "2"
        Me.col_2.Name = "col_2"
        Me.col_2.Visible = True
        '
        'col_3
        '
        Me.col_3.ColumnEdit = Me.RepositoryItemCheckEdit3
        Me.col_3.FieldName = "3"
        Me.col_3.Name = "col_3"
        Me.col_3.Visible = True
        '
        'col_4
        '
        Me.col_4.ColumnEdit = Me.RepositoryItemCheckEdit4
        Me.col_4.FieldName = "4"
        Me.col_4.Name = "col_4"
        Me.col_4.Visible = True
        '
        'col_5
        '
        Me.col_5.ColumnEdit = Me.RepositoryItemCheckEdit5
        Me.col_5.FieldName = "5"
        Me.col_5.Name = "col_5"
        Me.col_5.Visible = True
        '
        'col_6
        '
        Me.col_6.ColumnEdit = Me.RepositoryItemCheckEdit6
        Me.col_6.FieldName = "6"
        Me.col_6.Name = "col_6"
        Me.col_6.Visible = True
        '
        'col_7
        '
        Me.col_7.ColumnEdit = Me.RepositoryItemCheckEdit7
        Me.col_7.FieldName = "7"
        Me.col_7.Name = "col_7"
        Me.col_7.Visible = True
        '
        'col_8
        '
        Me.col_8.ColumnEdit = Me.RepositoryItemCheckEdit8
        Me.col_8.FieldName = "8"
        Me.col_8.Name = "col_8"
        Me.col_8.Visible = True
        '
        'col_9
        '
        Me.col_9.ColumnEdit = Me.RepositoryItemCheckEdit9
        Me.col_9.FieldName = "9"
        Me.col_9.Name = "col_9"
        Me.col_9.Visible = True
        '
        'col_10
        '
        Me.col_10.ColumnEdit = Me.RepositoryItemCheckEdit10
        Me.col_10.FieldName = "10"
        Me.col_10.Name = "col_10"
        Me.col_10.Visible = True
        '
        'col_11
        '
        Me.col_11.ColumnEdit = Me.RepositoryItemCheckEdit11
        Me.col_11.FieldName = "11"
        Me.col_11.Name = "col_11"
        Me.col_11.Visible = True
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'RepositoryItemCheckEdit5
        '
        Me.RepositoryItemCheckEdit5.AutoHeight = False
        Me.RepositoryItemCheckEdit5.Name = "RepositoryItemCheckEdit5"
        '
        'RepositoryItemCheckEdit6
        '
        Me.RepositoryItemCheckEdit6.AutoHeight = False
        Me.RepositoryItemCheckEdit6.Name = "RepositoryItemCheckEdit6"
        '
        'RepositoryItemColorEdit1
        '
        Me.RepositoryItemColorEdit1.AutoHeight = False
        Me.RepositoryItemColorEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemColorEdit1.Name = "RepositoryItemColorEdit1"
        '
        'RepositoryItemCheckEdit7
        '
        Me.RepositoryItemCheckEdit7.AutoHeight = False
        Me.RepositoryItemCheckEdit7.Name = "RepositoryItemCheckEdit7"
        '
        'RepositoryItemCheckEdit8
        '
        Me.RepositoryItemCheckEdit8.AutoHeight = False
        Me.RepositoryItemCheckEdit8.Name = "RepositoryItemCheckEdit8"
        '
        'RepositoryItemCheckEdit9
        '
        Me.RepositoryItemCheckEdit9.AutoHeight = False
        Me.RepositoryItemCheckEdit9.Name = "RepositoryItemCheckEdit9"
        '
        'RepositoryItemCheckEdit10
        '
        Me.RepositoryItemCheckEdit10.AutoHeight = False
        Me.RepositoryItemCheckEdit10.Name = "RepositoryItemCheckEdit10"
        '
        'RepositoryItemCheckEdit11
        '
        Me.RepositoryItemCheckEdit11.AutoHeight = False
        Me.RepositoryItemCheckEdit11.Name = "RepositoryItemCheckEdit11"
        '
        'RepositoryItemCheckEditAbschlussebene
        '
        Me.RepositoryItemCheckEditAbschlussebene.AutoHeight = False
        Me.RepositoryItemCheckEditAbschlussebene.Name = "RepositoryItemCheckEditAbschlussebene"
        '
        'frmRisikostrategieRisiken
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1212, 806)
        Me.Controls.Add(Me.GridControl2)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "frmRisikostrategieRisiken"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmRisikostrategieRisiken"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EreignisseTabelleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PruefungsstrategieTabelle2024BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EreignisseTabelleBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditAbschlussebene, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents TELTANORDataSet As TELTANORDataSet
    Friend WithEvents EreignisseTabelleBindingSource As BindingSource
    Friend WithEvents EreignisseTabelleTableAdapter As TELTANORDataSetTableAdapters.EreignisseTabelleTableAdapter
    Friend WithEvents BarButtonItemSpeichern As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAuswerten As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PruefungsstrategieTabelle2024BindingSource As BindingSource
    Friend WithEvents PruefungsstrategieTabelle2024TableAdapter As TELTANORDataSetTableAdapters.PruefungsstrategieTabelle2024TableAdapter
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents EreignisseTabelleBindingSource1 As BindingSource
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BandedGridView2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colID_VORLAGE1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colReihenfolge1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colName1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colFormat1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colJahr1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colGruppe1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBold1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colID_INHALT1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colId_Mandant1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colId_Risiken1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colId_AH1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBeschreibung1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPrueffeldFehlerrisiken1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colID_AH_Ausgewertet1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_7 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_8 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_9 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_10 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents col_11 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand8 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BarButtonItemDrucken As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEditAbschlussebene As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit7 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit8 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit9 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit10 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit11 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemColorEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
End Class
