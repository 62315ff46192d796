<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMandantenliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucMandantenliste))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.MandantBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRechtsform = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKapitalorientiert = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBranche = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSitz = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGegruendetAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAdresse_str = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAdresse_plz_ort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAbschlussstichtag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGroesse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSiegel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNotizen = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAuftragserweiterung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRechnungslegungsnorm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAusgelagert = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKanzlei = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLogo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAbgeschlossen = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAusgelagertAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAbgeschlossenAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAbgeschlossenVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAusgelagertVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKommentar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MandantTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.MandantTableAdapter()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarButtonItemNeu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNewMision = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MandantBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1286, 550)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.MandantBindingSource
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1262, 526)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'MandantBindingSource
        '
        Me.MandantBindingSource.DataMember = "Mandant"
        Me.MandantBindingSource.DataSource = Me.TELTANORDataSet
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colId, Me.colNr, Me.colName, Me.colRechtsform, Me.colKapitalorientiert, Me.colBranche, Me.colSitz, Me.colGegruendetAm, Me.colAdresse_str, Me.colAdresse_plz_ort, Me.colAbschlussstichtag, Me.colGroesse, Me.colSiegel, Me.colNotizen, Me.colAuftragserweiterung, Me.colRechnungslegungsnorm, Me.colAusgelagert, Me.colKanzlei, Me.colLogo, Me.colAbgeschlossen, Me.colAusgelagertAm, Me.colAbgeschlossenAm, Me.colAbgeschlossenVon, Me.colAusgelagertVon, Me.colKommentar})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupFormat = "[#image]{1} {2}"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colId
        '
        Me.colId.FieldName = "Id"
        Me.colId.Name = "colId"
        Me.colId.Visible = True
        Me.colId.VisibleIndex = 0
        '
        'colNr
        '
        Me.colNr.FieldName = "Nr"
        Me.colNr.Name = "colNr"
        Me.colNr.Visible = True
        Me.colNr.VisibleIndex = 1
        '
        'colName
        '
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 2
        '
        'colRechtsform
        '
        Me.colRechtsform.FieldName = "Rechtsform"
        Me.colRechtsform.Name = "colRechtsform"
        Me.colRechtsform.Visible = True
        Me.colRechtsform.VisibleIndex = 2
        '
        'colKapitalorientiert
        '
        Me.colKapitalorientiert.FieldName = "Kapitalorientiert"
        Me.colKapitalorientiert.Name = "colKapitalorientiert"
        Me.colKapitalorientiert.Visible = True
        Me.colKapitalorientiert.VisibleIndex = 3
        '
        'colBranche
        '
        Me.colBranche.FieldName = "Branche"
        Me.colBranche.Name = "colBranche"
        Me.colBranche.Visible = True
        Me.colBranche.VisibleIndex = 4
        '
        'colSitz
        '
        Me.colSitz.FieldName = "Sitz"
        Me.colSitz.Name = "colSitz"
        Me.colSitz.Visible = True
        Me.colSitz.VisibleIndex = 5
        '
        'colGegruendetAm
        '
        Me.colGegruendetAm.FieldName = "GegruendetAm"
        Me.colGegruendetAm.Name = "colGegruendetAm"
        Me.colGegruendetAm.Visible = True
        Me.colGegruendetAm.VisibleIndex = 6
        '
        'colAdresse_str
        '
        Me.colAdresse_str.Caption = "Adresse / Nr"
        Me.colAdresse_str.FieldName = "Adresse_str"
        Me.colAdresse_str.Name = "colAdresse_str"
        Me.colAdresse_str.Visible = True
        Me.colAdresse_str.VisibleIndex = 7
        '
        'colAdresse_plz_ort
        '
        Me.colAdresse_plz_ort.Caption = "PLZ / Ort"
        Me.colAdresse_plz_ort.FieldName = "Adresse_plz_ort"
        Me.colAdresse_plz_ort.Name = "colAdresse_plz_ort"
        Me.colAdresse_plz_ort.Visible = True
        Me.colAdresse_plz_ort.VisibleIndex = 8
        '
        'colAbschlussstichtag
        '
        Me.colAbschlussstichtag.FieldName = "Abschlussstichtag"
        Me.colAbschlussstichtag.Name = "colAbschlussstichtag"
        Me.colAbschlussstichtag.Visible = True
        Me.colAbschlussstichtag.VisibleIndex = 9
        '
        'colGroesse
        '
        Me.colGroesse.FieldName = "Groesse"
        Me.colGroesse.Name = "colGroesse"
        Me.colGroesse.Visible = True
        Me.colGroesse.VisibleIndex = 10
        '
        'colSiegel
        '
        Me.colSiegel.FieldName = "Siegel"
        Me.colSiegel.Name = "colSiegel"
        Me.colSiegel.Visible = True
        Me.colSiegel.VisibleIndex = 11
        '
        'colNotizen
        '
        Me.colNotizen.FieldName = "Notizen"
        Me.colNotizen.Name = "colNotizen"
        Me.colNotizen.Visible = True
        Me.colNotizen.VisibleIndex = 12
        '
        'colAuftragserweiterung
        '
        Me.colAuftragserweiterung.FieldName = "Auftragserweiterung"
        Me.colAuftragserweiterung.Name = "colAuftragserweiterung"
        Me.colAuftragserweiterung.Visible = True
        Me.colAuftragserweiterung.VisibleIndex = 13
        '
        'colRechnungslegungsnorm
        '
        Me.colRechnungslegungsnorm.FieldName = "Rechnungslegungsnorm"
        Me.colRechnungslegungsnorm.Name = "colRechnungslegungsnorm"
        Me.colRechnungslegungsnorm.Visible = True
        Me.colRechnungslegungsnorm.VisibleIndex = 14
        '
        'colAusgelagert
        '
        Me.colAusgelagert.FieldName = "Ausgelagert"
        Me.colAusgelagert.Name = "colAusgelagert"
        Me.colAusgelagert.Visible = True
        Me.colAusgelagert.VisibleIndex = 15
        '
        'colKanzlei
        '
        Me.colKanzlei.FieldName = "Kanzlei"
        Me.colKanzlei.Name = "colKanzlei"
        Me.colKanzlei.Visible = True
        Me.colKanzlei.VisibleIndex = 16
        '
        'colLogo
        '
        Me.colLogo.FieldName = "Logo"
        Me.colLogo.Name = "colLogo"
        Me.colLogo.Visible = True
        Me.colLogo.VisibleIndex = 17
        '
        'colAbgeschlossen
        '
        Me.colAbgeschlossen.FieldName = "Abgeschlossen"
        Me.colAbgeschlossen.Name = "colAbgeschlossen"
        Me.colAbgeschlossen.Visible = True
        Me.colAbgeschlossen.VisibleIndex = 18
        '
        'colAusgelagertAm
        '
        Me.colAusgelagertAm.FieldName = "AusgelagertAm"
        Me.colAusgelagertAm.Name = "colAusgelagertAm"
        Me.colAusgelagertAm.Visible = True
        Me.colAusgelagertAm.VisibleIndex = 19
        '
        'colAbgeschlossenAm
        '
        Me.colAbgeschlossenAm.FieldName = "AbgeschlossenAm"
        Me.colAbgeschlossenAm.Name = "colAbgeschlossenAm"
        Me.colAbgeschlossenAm.Visible = True
        Me.colAbgeschlossenAm.VisibleIndex = 20
        '
        'colAbgeschlossenVon
        '
        Me.colAbgeschlossenVon.FieldName = "AbgeschlossenVon"
        Me.colAbgeschlossenVon.Name = "colAbgeschlossenVon"
        Me.colAbgeschlossenVon.Visible = True
        Me.colAbgeschlossenVon.VisibleIndex = 21
        '
        'colAusgelagertVon
        '
        Me.colAusgelagertVon.FieldName = "AusgelagertVon"
        Me.colAusgelagertVon.Name = "colAusgelagertVon"
        Me.colAusgelagertVon.Visible = True
        Me.colAusgelagertVon.VisibleIndex = 22
        '
        'colKommentar
        '
        Me.colKommentar.FieldName = "Kommentar"
        Me.colKommentar.Name = "colKommentar"
        Me.colKommentar.Visible = True
        Me.colKommentar.VisibleIndex = 23
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1286, 550)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1266, 530)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'MandantTableAdapter
        '
        Me.MandantTableAdapter.ClearBeforeFill = True
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNeu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNewMision), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEdit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDelete)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'BarButtonItemNeu
        '
        Me.BarButtonItemNeu.Caption = "Neu (Mandant)"
        Me.BarButtonItemNeu.Id = 0
        Me.BarButtonItemNeu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNeu.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNeu.Name = "BarButtonItemNeu"
        '
        'BarButtonItemNewMision
        '
        Me.BarButtonItemNewMision.Caption = "Neu (Auftrag)"
        Me.BarButtonItemNewMision.Id = 4
        Me.BarButtonItemNewMision.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNewMision.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNewMision.Name = "BarButtonItemNewMision"
        '
        'BarButtonItemEdit
        '
        Me.BarButtonItemEdit.Caption = "Bearbeiten"
        Me.BarButtonItemEdit.Id = 2
        Me.BarButtonItemEdit.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEdit.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEdit.Name = "BarButtonItemEdit"
        '
        'BarButtonItemDelete
        '
        Me.BarButtonItemDelete.Caption = "Löschen"
        Me.BarButtonItemDelete.Id = 3
        Me.BarButtonItemDelete.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDelete.Name = "BarButtonItemDelete"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemNeu, Me.BarButtonItem2, Me.BarButtonItemEdit, Me.BarButtonItemDelete, Me.BarButtonItemNewMision})
        Me.BarManager1.MaxItemId = 5
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1286, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 550)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1286, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 550)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1286, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 550)
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Befehle"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.Text = "Befehle"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Hauptmenü"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Hauptmenü"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Statusleiste"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Statusleiste"
        '
        'ucMandantenliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "ucMandantenliste"
        Me.Size = New System.Drawing.Size(1286, 550)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MandantBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MandantBindingSource As BindingSource
    Friend WithEvents TELTANORDataSet As TELTANORDataSet
    Friend WithEvents colId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRechtsform As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKapitalorientiert As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBranche As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSitz As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGegruendetAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAdresse_str As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAdresse_plz_ort As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAbschlussstichtag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGroesse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSiegel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNotizen As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAuftragserweiterung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRechnungslegungsnorm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAusgelagert As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKanzlei As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLogo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAbgeschlossen As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAusgelagertAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAbgeschlossenAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAbgeschlossenVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAusgelagertVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKommentar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MandantTableAdapter As TELTANORDataSetTableAdapters.MandantTableAdapter
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItemNeu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEdit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNewMision As DevExpress.XtraBars.BarButtonItem
End Class
