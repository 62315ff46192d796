<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucRollenliste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucRollenliste))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.UserProfilOptionenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.colprofil_id = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colname = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAH_sperren = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colV_Benutzer = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colV_Mandanten = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colZugang_Eigene_Praxis = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colV_Rollen = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colV_Handbücher = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colK_Fertig = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colK_Durchgesehen = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colK_Qualitaetssicherung = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colK_DatumswerteAendern = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colZugang_Einstellungen = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.colAH_Uebernahme_altSystem = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.UserProfilOptionenTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.UserProfilOptionenTableAdapter()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarButtonItemNeu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBandAH = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserProfilOptionenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.UserProfilOptionenBindingSource
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1318, 231)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'UserProfilOptionenBindingSource
        '
        Me.UserProfilOptionenBindingSource.DataMember = "UserProfilOptionen"
        Me.UserProfilOptionenBindingSource.DataSource = Me.TELTANORDataSet
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.gridBandAH, Me.gridBand4, Me.gridBand3, Me.gridBand2})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colprofil_id, Me.colname, Me.colV_Benutzer, Me.colV_Mandanten, Me.colV_Rollen, Me.colV_Handbücher, Me.colK_Fertig, Me.colK_Durchgesehen, Me.colK_Qualitaetssicherung, Me.colK_DatumswerteAendern, Me.colAH_sperren, Me.colZugang_Eigene_Praxis, Me.colZugang_Einstellungen, Me.colAH_Uebernahme_altSystem})
        Me.BandedGridView1.DetailHeight = 538
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsMenu.EnableColumnMenu = False
        Me.BandedGridView1.OptionsMenu.EnableFooterMenu = False
        Me.BandedGridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.BandedGridView1.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'colprofil_id
        '
        Me.colprofil_id.FieldName = "profil_id"
        Me.colprofil_id.MinWidth = 30
        Me.colprofil_id.Name = "colprofil_id"
        Me.colprofil_id.Width = 112
        '
        'colname
        '
        Me.colname.FieldName = "name"
        Me.colname.MinWidth = 30
        Me.colname.Name = "colname"
        Me.colname.Visible = True
        Me.colname.Width = 112
        '
        'colAH_sperren
        '
        Me.colAH_sperren.Caption = "Sperren"
        Me.colAH_sperren.FieldName = "AH_sperren"
        Me.colAH_sperren.MinWidth = 30
        Me.colAH_sperren.Name = "colAH_sperren"
        Me.colAH_sperren.Visible = True
        Me.colAH_sperren.Width = 112
        '
        'colV_Benutzer
        '
        Me.colV_Benutzer.Caption = "Benutzer"
        Me.colV_Benutzer.FieldName = "V_Benutzer"
        Me.colV_Benutzer.MinWidth = 30
        Me.colV_Benutzer.Name = "colV_Benutzer"
        Me.colV_Benutzer.Visible = True
        Me.colV_Benutzer.Width = 112
        '
        'colV_Mandanten
        '
        Me.colV_Mandanten.Caption = "Mandanten"
        Me.colV_Mandanten.FieldName = "V_Mandanten"
        Me.colV_Mandanten.MinWidth = 30
        Me.colV_Mandanten.Name = "colV_Mandanten"
        Me.colV_Mandanten.Visible = True
        Me.colV_Mandanten.Width = 112
        '
        'colZugang_Eigene_Praxis
        '
        Me.colZugang_Eigene_Praxis.Caption = "Eigene Praxis"
        Me.colZugang_Eigene_Praxis.FieldName = "Zugang_Eigene_Praxis"
        Me.colZugang_Eigene_Praxis.MinWidth = 30
        Me.colZugang_Eigene_Praxis.Name = "colZugang_Eigene_Praxis"
        Me.colZugang_Eigene_Praxis.Visible = True
        Me.colZugang_Eigene_Praxis.Width = 112
        '
        'colV_Rollen
        '
        Me.colV_Rollen.Caption = "Rollen"
        Me.colV_Rollen.FieldName = "V_Rollen"
        Me.colV_Rollen.MinWidth = 30
        Me.colV_Rollen.Name = "colV_Rollen"
        Me.colV_Rollen.Visible = True
        Me.colV_Rollen.Width = 112
        '
        'colV_Handbücher
        '
        Me.colV_Handbücher.Caption = "Handbücher"
        Me.colV_Handbücher.FieldName = "V_Handbücher"
        Me.colV_Handbücher.MinWidth = 30
        Me.colV_Handbücher.Name = "colV_Handbücher"
        Me.colV_Handbücher.Visible = True
        Me.colV_Handbücher.Width = 112
        '
        'colK_Fertig
        '
        Me.colK_Fertig.Caption = "Fertig"
        Me.colK_Fertig.FieldName = "K_Fertig"
        Me.colK_Fertig.MinWidth = 30
        Me.colK_Fertig.Name = "colK_Fertig"
        Me.colK_Fertig.Visible = True
        Me.colK_Fertig.Width = 112
        '
        'colK_Durchgesehen
        '
        Me.colK_Durchgesehen.Caption = "Durchgesehen"
        Me.colK_Durchgesehen.FieldName = "K_Durchgesehen"
        Me.colK_Durchgesehen.MinWidth = 30
        Me.colK_Durchgesehen.Name = "colK_Durchgesehen"
        Me.colK_Durchgesehen.Visible = True
        Me.colK_Durchgesehen.Width = 112
        '
        'colK_Qualitaetssicherung
        '
        Me.colK_Qualitaetssicherung.Caption = "QS"
        Me.colK_Qualitaetssicherung.FieldName = "K_Qualitaetssicherung"
        Me.colK_Qualitaetssicherung.MinWidth = 30
        Me.colK_Qualitaetssicherung.Name = "colK_Qualitaetssicherung"
        Me.colK_Qualitaetssicherung.Visible = True
        Me.colK_Qualitaetssicherung.Width = 112
        '
        'colK_DatumswerteAendern
        '
        Me.colK_DatumswerteAendern.Caption = "Datum ändern"
        Me.colK_DatumswerteAendern.FieldName = "K_DatumswerteAendern"
        Me.colK_DatumswerteAendern.MinWidth = 30
        Me.colK_DatumswerteAendern.Name = "colK_DatumswerteAendern"
        Me.colK_DatumswerteAendern.Visible = True
        Me.colK_DatumswerteAendern.Width = 112
        '
        'colZugang_Einstellungen
        '
        Me.colZugang_Einstellungen.Caption = "Einstellungen"
        Me.colZugang_Einstellungen.FieldName = "Zugang_Einstellungen"
        Me.colZugang_Einstellungen.MinWidth = 30
        Me.colZugang_Einstellungen.Name = "colZugang_Einstellungen"
        Me.colZugang_Einstellungen.Visible = True
        Me.colZugang_Einstellungen.Width = 112
        '
        'colAH_Uebernahme_altSystem
        '
        Me.colAH_Uebernahme_altSystem.Caption = "Übernahme von TELTANOR"
        Me.colAH_Uebernahme_altSystem.FieldName = "AH_Uebernahme_altSystem"
        Me.colAH_Uebernahme_altSystem.MinWidth = 30
        Me.colAH_Uebernahme_altSystem.Name = "colAH_Uebernahme_altSystem"
        Me.colAH_Uebernahme_altSystem.Visible = True
        Me.colAH_Uebernahme_altSystem.Width = 112
        '
        'UserProfilOptionenTableAdapter
        '
        Me.UserProfilOptionenTableAdapter.ClearBeforeFill = True
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNeu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEdit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDelete)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'BarButtonItemNeu
        '
        Me.BarButtonItemNeu.Caption = "Neu"
        Me.BarButtonItemNeu.Id = 1
        Me.BarButtonItemNeu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNeu.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNeu.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemNeu.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemNeu.Name = "BarButtonItemNeu"
        '
        'BarButtonItemEdit
        '
        Me.BarButtonItemEdit.Caption = "Bearbeiten"
        Me.BarButtonItemEdit.Id = 0
        Me.BarButtonItemEdit.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEdit.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEdit.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemEdit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemEdit.Name = "BarButtonItemEdit"
        '
        'BarButtonItemDelete
        '
        Me.BarButtonItemDelete.Caption = "Löschen"
        Me.BarButtonItemDelete.Id = 2
        Me.BarButtonItemDelete.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDelete.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDelete.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDelete.Name = "BarButtonItemDelete"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemEdit, Me.BarButtonItemNeu, Me.BarButtonItemDelete})
        Me.BarManager1.MaxItemId = 3
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.barDockControlTop.Size = New System.Drawing.Size(1318, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 231)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1318, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 231)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1318, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 231)
        '
        'GridBand1
        '
        Me.GridBand1.Columns.Add(Me.colprofil_id)
        Me.GridBand1.Columns.Add(Me.colname)
        Me.GridBand1.MinWidth = 15
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 112
        '
        'gridBandAH
        '
        Me.gridBandAH.Caption = "AH"
        Me.gridBandAH.Columns.Add(Me.colAH_sperren)
        Me.gridBandAH.Columns.Add(Me.colAH_Uebernahme_altSystem)
        Me.gridBandAH.MinWidth = 15
        Me.gridBandAH.Name = "gridBandAH"
        Me.gridBandAH.VisibleIndex = 1
        Me.gridBandAH.Width = 224
        '
        'gridBand4
        '
        Me.gridBand4.Caption = "Verwaltung"
        Me.gridBand4.Columns.Add(Me.colV_Benutzer)
        Me.gridBand4.Columns.Add(Me.colV_Mandanten)
        Me.gridBand4.Columns.Add(Me.colZugang_Eigene_Praxis)
        Me.gridBand4.Columns.Add(Me.colV_Rollen)
        Me.gridBand4.Columns.Add(Me.colV_Handbücher)
        Me.gridBand4.MinWidth = 15
        Me.gridBand4.Name = "gridBand4"
        Me.gridBand4.VisibleIndex = 2
        Me.gridBand4.Width = 560
        '
        'gridBand3
        '
        Me.gridBand3.Caption = "Kopfdaten"
        Me.gridBand3.Columns.Add(Me.colK_Fertig)
        Me.gridBand3.Columns.Add(Me.colK_Durchgesehen)
        Me.gridBand3.Columns.Add(Me.colK_Qualitaetssicherung)
        Me.gridBand3.Columns.Add(Me.colK_DatumswerteAendern)
        Me.gridBand3.MinWidth = 15
        Me.gridBand3.Name = "gridBand3"
        Me.gridBand3.VisibleIndex = 3
        Me.gridBand3.Width = 448
        '
        'gridBand2
        '
        Me.gridBand2.Caption = "Zugang"
        Me.gridBand2.Columns.Add(Me.colZugang_Einstellungen)
        Me.gridBand2.MinWidth = 15
        Me.gridBand2.Name = "gridBand2"
        Me.gridBand2.VisibleIndex = 4
        Me.gridBand2.Width = 112
        '
        'ucRollenliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "ucRollenliste"
        Me.Size = New System.Drawing.Size(1318, 231)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserProfilOptionenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents UserProfilOptionenBindingSource As BindingSource
    Friend WithEvents TELTANORDataSet As TELTANOR.TELTANORDataSet
    Friend WithEvents UserProfilOptionenTableAdapter As TELTANOR.TELTANORDataSetTableAdapters.UserProfilOptionenTableAdapter
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents colprofil_id As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colname As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colAH_sperren As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colV_Benutzer As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colV_Mandanten As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colV_Rollen As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colV_Handbücher As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colK_Fertig As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colK_Durchgesehen As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colK_Qualitaetssicherung As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colK_DatumswerteAendern As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colZugang_Eigene_Praxis As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colZugang_Einstellungen As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItemEdit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItemNeu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colAH_Uebernahme_altSystem As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBandAH As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
End Class
