<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucHandbuch
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucHandbuch))
        Dim MsSqlConnectionParameters1 As DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters = New DevExpress.DataAccess.ConnectionParameters.MsSqlConnectionParameters()
        Dim CustomSqlQuery1 As DevExpress.DataAccess.Sql.CustomSqlQuery = New DevExpress.DataAccess.Sql.CustomSqlQuery()
        Me.HandbuchBaumBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BaumBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BaumTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.BaumTableAdapter()
        Me.ImageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.Handbuch_BaumTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.Handbuch_BaumTableAdapter()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItemNewFolder = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRowEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemLöschen = New DevExpress.XtraBars.BarButtonItem()
        Me.SkinBarSubItem1 = New DevExpress.XtraBars.SkinBarSubItem()
        Me.BarButtonItemUNVISIBLE = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVISIBLE = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNewFile = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItemOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVorlageNeu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBearbeitenAP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExp = New DevExpress.XtraBars.BarButtonItem()
        Me.TreeList2 = New DevExpress.XtraTreeList.TreeList()
        Me.SqlDataSource1 = New DevExpress.DataAccess.Sql.SqlDataSource(Me.components)
        Me.colID_Index = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSuchIndex = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colNummer = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colTitel = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colJahr = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colIcon = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colModus = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colDokumente = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colID_Parent = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSortindex = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colROOT_Name = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colAktualisiertAm = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colistSTD = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colistSichtbar = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colDateiname = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colArt = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colVersionUp = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colVersionLo = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        CType(Me.HandbuchBaumBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BaumBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeList2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HandbuchBaumBindingSource
        '
        Me.HandbuchBaumBindingSource.DataMember = "Handbuch_Baum_OHB"
        Me.HandbuchBaumBindingSource.DataSource = Me.TELTANORDataSet
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "open_32x32.png")
        Me.ImageCollection1.Images.SetKeyName(1, "open_32x32.png")
        Me.ImageCollection1.Images.SetKeyName(2, "word-icon-png-3999-32px.png")
        Me.ImageCollection1.Images.SetKeyName(3, "word-icon-png-3999-32px_neu.png")
        Me.ImageCollection1.Images.SetKeyName(4, "excel-icon-png-3999-32px.png")
        Me.ImageCollection1.Images.SetKeyName(5, "ppoint-rot-48.png")
        '
        'BaumBindingSource
        '
        Me.BaumBindingSource.DataMember = "Baum"
        Me.BaumBindingSource.DataSource = Me.TELTANORDataSet
        '
        'BaumTableAdapter
        '
        Me.BaumTableAdapter.ClearBeforeFill = True
        '
        'ImageCollection2
        '
        Me.ImageCollection2.ImageStream = CType(resources.GetObject("ImageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection2.Images.SetKeyName(0, "cancel_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(1, "apply_32x32.png")
        '
        'Handbuch_BaumTableAdapter
        '
        Me.Handbuch_BaumTableAdapter.ClearBeforeFill = True
        '
        'PopupMenu1
        '
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemNewFolder, Me.BarButtonItemRowEdit, Me.BarButtonItemLöschen, Me.SkinBarSubItem1, Me.BarButtonItemUNVISIBLE, Me.BarButtonItemVISIBLE, Me.BarButtonItemNewFile, Me.BarButtonItemExport, Me.BarSubItem1, Me.BarSubItem2, Me.BarCheckItem1, Me.BarButtonItemOpen, Me.BarButtonItemVorlageNeu, Me.BarButtonItemBearbeitenAP, Me.BarButtonItemExp})
        Me.BarManager1.MaxItemId = 22
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.barDockControlTop.Size = New System.Drawing.Size(899, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 150)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.barDockControlBottom.Size = New System.Drawing.Size(899, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 150)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(899, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 150)
        '
        'BarButtonItemNewFolder
        '
        Me.BarButtonItemNewFolder.Caption = "Neu (Ordner)"
        Me.BarButtonItemNewFolder.Id = 1
        Me.BarButtonItemNewFolder.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNewFolder.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNewFolder.Name = "BarButtonItemNewFolder"
        Me.BarButtonItemNewFolder.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemRowEdit
        '
        Me.BarButtonItemRowEdit.Caption = "Zeile bearbeiten"
        Me.BarButtonItemRowEdit.Id = 2
        Me.BarButtonItemRowEdit.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRowEdit.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRowEdit.Name = "BarButtonItemRowEdit"
        Me.BarButtonItemRowEdit.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemLöschen
        '
        Me.BarButtonItemLöschen.Caption = "Löschen"
        Me.BarButtonItemLöschen.Id = 3
        Me.BarButtonItemLöschen.ImageOptions.Image = CType(resources.GetObject("BarButtonItemLöschen.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemLöschen.Name = "BarButtonItemLöschen"
        Me.BarButtonItemLöschen.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'SkinBarSubItem1
        '
        Me.SkinBarSubItem1.Id = 10
        Me.SkinBarSubItem1.ImageOptions.Image = CType(resources.GetObject("SkinBarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.SkinBarSubItem1.Name = "SkinBarSubItem1"
        '
        'BarButtonItemUNVISIBLE
        '
        Me.BarButtonItemUNVISIBLE.Caption = "Inaktiv"
        Me.BarButtonItemUNVISIBLE.Id = 11
        Me.BarButtonItemUNVISIBLE.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUNVISIBLE.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemUNVISIBLE.Name = "BarButtonItemUNVISIBLE"
        '
        'BarButtonItemVISIBLE
        '
        Me.BarButtonItemVISIBLE.Caption = "Aktiv"
        Me.BarButtonItemVISIBLE.Id = 12
        Me.BarButtonItemVISIBLE.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVISIBLE.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVISIBLE.Name = "BarButtonItemVISIBLE"
        '
        'BarButtonItemNewFile
        '
        Me.BarButtonItemNewFile.Caption = "Neu (Datei)"
        Me.BarButtonItemNewFile.Id = 13
        Me.BarButtonItemNewFile.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNewFile.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNewFile.Name = "BarButtonItemNewFile"
        Me.BarButtonItemNewFile.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemExport
        '
        Me.BarButtonItemExport.Caption = "Export TCMS"
        Me.BarButtonItemExport.Id = 14
        Me.BarButtonItemExport.ImageOptions.Image = CType(resources.GetObject("BarButtonItemExport.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemExport.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemExport.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemExport.Name = "BarButtonItemExport"
        Me.BarButtonItemExport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Kontrolle zuweisen an:"
        Me.BarSubItem1.Id = 15
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Bearbeitung zuweisen an:"
        Me.BarSubItem2.Id = 16
        Me.BarSubItem2.ImageOptions.Image = CType(resources.GetObject("BarSubItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = "BarCheckItem1"
        Me.BarCheckItem1.Id = 17
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'BarButtonItemOpen
        '
        Me.BarButtonItemOpen.Caption = "Öffnen"
        Me.BarButtonItemOpen.Id = 18
        Me.BarButtonItemOpen.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOpen.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemOpen.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemOpen.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemOpen.Name = "BarButtonItemOpen"
        Me.BarButtonItemOpen.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemVorlageNeu
        '
        Me.BarButtonItemVorlageNeu.Caption = "Neu aus Vorlage (Datei)"
        Me.BarButtonItemVorlageNeu.Id = 19
        Me.BarButtonItemVorlageNeu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVorlageNeu.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVorlageNeu.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVorlageNeu.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVorlageNeu.Name = "BarButtonItemVorlageNeu"
        Me.BarButtonItemVorlageNeu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemBearbeitenAP
        '
        Me.BarButtonItemBearbeitenAP.Caption = "Datei bearbeiten"
        Me.BarButtonItemBearbeitenAP.Id = 20
        Me.BarButtonItemBearbeitenAP.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBearbeitenAP.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBearbeitenAP.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemBearbeitenAP.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemBearbeitenAP.Name = "BarButtonItemBearbeitenAP"
        Me.BarButtonItemBearbeitenAP.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemExp
        '
        Me.BarButtonItemExp.Caption = "Export AP"
        Me.BarButtonItemExp.Id = 21
        Me.BarButtonItemExp.ImageOptions.Image = CType(resources.GetObject("BarButtonItemExp.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemExp.Name = "BarButtonItemExp"
        Me.BarButtonItemExp.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'TreeList2
        '
        Me.TreeList2.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colID_Index, Me.colSuchIndex, Me.colNummer, Me.colTitel, Me.colJahr, Me.colIcon, Me.colModus, Me.colDokumente, Me.colID_Parent, Me.colSortindex, Me.colROOT_Name, Me.colAktualisiertAm, Me.colistSTD, Me.colistSichtbar, Me.colDateiname, Me.colArt, Me.colVersionUp, Me.colVersionLo})
        Me.TreeList2.DataMember = "Query"
        Me.TreeList2.DataSource = Me.SqlDataSource1
        Me.TreeList2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeList2.Location = New System.Drawing.Point(0, 0)
        Me.TreeList2.MenuManager = Me.BarManager1
        Me.TreeList2.Name = "TreeList2"
        Me.TreeList2.Size = New System.Drawing.Size(899, 150)
        Me.TreeList2.TabIndex = 5
        '
        'SqlDataSource1
        '
        Me.SqlDataSource1.ConnectionName = "localhost_TELTANOR_Connection"
        MsSqlConnectionParameters1.AuthorizationType = DevExpress.DataAccess.ConnectionParameters.MsSqlAuthorizationType.Windows
        MsSqlConnectionParameters1.DatabaseName = "TELTANOR"
        MsSqlConnectionParameters1.ServerName = "dbserver.example\SQLINSTANCE"
        Me.SqlDataSource1.ConnectionParameters = MsSqlConnectionParameters1
        Me.SqlDataSource1.Name = "SqlDataSource1"
        CustomSqlQuery1.Name = "Query"
        CustomSqlQuery1.Sql = resources.GetString("CustomSqlQuery1.Sql")
        Me.SqlDataSource1.Queries.AddRange(New DevExpress.DataAccess.Sql.SqlQuery() {CustomSqlQuery1})
        Me.SqlDataSource1.ResultSchemaSerializable = resources.GetString("SqlDataSource1.ResultSchemaSerializable")
        '
        'colID_Index
        '
        Me.colID_Index.FieldName = "ID_Index"
        Me.colID_Index.Name = "colID_Index"
        Me.colID_Index.Visible = True
        Me.colID_Index.VisibleIndex = 0
        '
        'colSuchIndex
        '
        Me.colSuchIndex.FieldName = "SuchIndex"
        Me.colSuchIndex.Name = "colSuchIndex"
        Me.colSuchIndex.Visible = True
        Me.colSuchIndex.VisibleIndex = 1
        '
        'colNummer
        '
        Me.colNummer.FieldName = "Nummer"
        Me.colNummer.Name = "colNummer"
        Me.colNummer.Visible = True
        Me.colNummer.VisibleIndex = 2
        '
        'colTitel
        '
        Me.colTitel.FieldName = "Titel"
        Me.colTitel.Name = "colTitel"
        Me.colTitel.Visible = True
        Me.colTitel.VisibleIndex = 3
        '
        'colJahr
        '
        Me.colJahr.FieldName = "Jahr"
        Me.colJahr.Name = "colJahr"
        Me.colJahr.Visible = True
        Me.colJahr.VisibleIndex = 4
        '
        'colIcon
        '
        Me.colIcon.FieldName = "Icon"
        Me.colIcon.Name = "colIcon"
        Me.colIcon.Visible = True
        Me.colIcon.VisibleIndex = 5
        '
        'colModus
        '
        Me.colModus.FieldName = "Modus"
        Me.colModus.Name = "colModus"
        Me.colModus.Visible = True
        Me.colModus.VisibleIndex = 6
        '
        'colDokumente
        '
        Me.colDokumente.FieldName = "Dokumente"
        Me.colDokumente.Name = "colDokumente"
        Me.colDokumente.Visible = True
        Me.colDokumente.VisibleIndex = 7
        '
        'colID_Parent
        '
        Me.colID_Parent.FieldName = "ID_Parent"
        Me.colID_Parent.Name = "colID_Parent"
        Me.colID_Parent.Visible = True
        Me.colID_Parent.VisibleIndex = 8
        '
        'colSortindex
        '
        Me.colSortindex.FieldName = "Sortindex"
        Me.colSortindex.Name = "colSortindex"
        Me.colSortindex.Visible = True
        Me.colSortindex.VisibleIndex = 9
        '
        'colROOT_Name
        '
        Me.colROOT_Name.FieldName = "ROOT_Name"
        Me.colROOT_Name.Name = "colROOT_Name"
        Me.colROOT_Name.Visible = True
        Me.colROOT_Name.VisibleIndex = 10
        '
        'colAktualisiertAm
        '
        Me.colAktualisiertAm.FieldName = "AktualisiertAm"
        Me.colAktualisiertAm.Name = "colAktualisiertAm"
        Me.colAktualisiertAm.Visible = True
        Me.colAktualisiertAm.VisibleIndex = 11
        '
        'colistSTD
        '
        Me.colistSTD.FieldName = "istSTD"
        Me.colistSTD.Name = "colistSTD"
        Me.colistSTD.Visible = True
        Me.colistSTD.VisibleIndex = 12
        '
        'colistSichtbar
        '
        Me.colistSichtbar.FieldName = "istSichtbar"
        Me.colistSichtbar.Name = "colistSichtbar"
        Me.colistSichtbar.Visible = True
        Me.colistSichtbar.VisibleIndex = 13
        '
        'colDateiname
        '
        Me.colDateiname.FieldName = "Dateiname"
        Me.colDateiname.Name = "colDateiname"
        Me.colDateiname.Visible = True
        Me.colDateiname.VisibleIndex = 14
        '
        'colArt
        '
        Me.colArt.FieldName = "Art"
        Me.colArt.Name = "colArt"
        Me.colArt.Visible = True
        Me.colArt.VisibleIndex = 15
        '
        'colVersionUp
        '
        Me.colVersionUp.FieldName = "VersionUp"
        Me.colVersionUp.Name = "colVersionUp"
        Me.colVersionUp.Visible = True
        Me.colVersionUp.VisibleIndex = 16
        '
        'colVersionLo
        '
        Me.colVersionLo.FieldName = "VersionLo"
        Me.colVersionLo.Name = "colVersionLo"
        Me.colVersionLo.Visible = True
        Me.colVersionLo.VisibleIndex = 17
        '
        'ucHandbuch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TreeList2)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "ucHandbuch"
        Me.Size = New System.Drawing.Size(899, 150)
        CType(Me.HandbuchBaumBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BaumBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeList2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BaumBindingSource As BindingSource
    Friend WithEvents TELTANORDataSet As TELTANOR.TELTANORDataSet
    Friend WithEvents BaumTableAdapter As TELTANORDataSetTableAdapters.BaumTableAdapter
    Friend WithEvents ImageCollection2 As DevExpress.Utils.ImageCollection
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents HandbuchBaumBindingSource As BindingSource
    Friend WithEvents Handbuch_BaumTableAdapter As TELTANORDataSetTableAdapters.Handbuch_BaumTableAdapter
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItemNewFolder As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRowEdit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemLöschen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SkinBarSubItem1 As DevExpress.XtraBars.SkinBarSubItem
    Friend WithEvents BarButtonItemUNVISIBLE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVISIBLE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNewFile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItemOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVorlageNeu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBearbeitenAP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TreeList2 As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colID_Index As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSuchIndex As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colNummer As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colTitel As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colJahr As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colIcon As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colModus As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colDokumente As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colID_Parent As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSortindex As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colROOT_Name As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colAktualisiertAm As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colistSTD As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colistSichtbar As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colDateiname As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colArt As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colVersionUp As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colVersionLo As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents SqlDataSource1 As DevExpress.DataAccess.Sql.SqlDataSource
End Class
