<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucBenutzerliste
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucBenutzerliste))
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.UserBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UserTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.UserTableAdapter()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItemÖffnen = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFreigabe = New DevExpress.XtraBars.BarButtonItem()
        Me.SkinBarSubItem1 = New DevExpress.XtraBars.SkinBarSubItem()
        Me.BarButtonItemBearbeiten = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOpenHistorie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKontrolle = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemWiedereinstellen = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFileDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFileExportEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFileExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEditBenutzer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDeleteBenutzer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNeuPass = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNeuBenutzer = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.UserBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVorname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNachname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colkuerzel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPasswort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collastlogin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKanzleiName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKanzleiId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSprache = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKommentar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPassGeandertAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colalleMandanten = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModusTELTANORZugang = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAnmeldung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'UserBindingSource
        '
        Me.UserBindingSource.DataMember = "User"
        Me.UserBindingSource.DataSource = Me.TELTANORDataSet
        '
        'UserTableAdapter
        '
        Me.UserTableAdapter.ClearBeforeFill = True
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemÖffnen, Me.BarButtonItemFreigabe, Me.SkinBarSubItem1, Me.BarButtonItemBearbeiten, Me.BarButtonItemOpenHistorie, Me.BarButtonItemKontrolle, Me.BarButtonItemWiedereinstellen, Me.BarButtonItemFileDelete, Me.BarButtonItemFileExportEmail, Me.BarButtonItemFileExport, Me.BarButtonItem1, Me.BarButtonItemEditBenutzer, Me.BarButtonItemDeleteBenutzer, Me.BarButtonItemNeuPass, Me.BarButtonItemNeuBenutzer})
        Me.BarManager1.MaxItemId = 27
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1043, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 150)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1043, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 150)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1043, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 150)
        '
        'BarButtonItemÖffnen
        '
        Me.BarButtonItemÖffnen.Caption = "Datei öffnen"
        Me.BarButtonItemÖffnen.Id = 2
        Me.BarButtonItemÖffnen.ImageOptions.Image = CType(resources.GetObject("BarButtonItemÖffnen.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemÖffnen.Name = "BarButtonItemÖffnen"
        '
        'BarButtonItemFreigabe
        '
        Me.BarButtonItemFreigabe.Caption = "Datei abschließen"
        Me.BarButtonItemFreigabe.Id = 3
        Me.BarButtonItemFreigabe.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFreigabe.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemFreigabe.Name = "BarButtonItemFreigabe"
        '
        'SkinBarSubItem1
        '
        Me.SkinBarSubItem1.Id = 10
        Me.SkinBarSubItem1.ImageOptions.Image = CType(resources.GetObject("SkinBarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.SkinBarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("SkinBarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.SkinBarSubItem1.Name = "SkinBarSubItem1"
        '
        'BarButtonItemBearbeiten
        '
        Me.BarButtonItemBearbeiten.Caption = "Wiederaufnahme Datum / Kommentar ändern"
        Me.BarButtonItemBearbeiten.Id = 11
        Me.BarButtonItemBearbeiten.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBearbeiten.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBearbeiten.Name = "BarButtonItemBearbeiten"
        '
        'BarButtonItemOpenHistorie
        '
        Me.BarButtonItemOpenHistorie.Caption = "Historie öffnen"
        Me.BarButtonItemOpenHistorie.Id = 12
        Me.BarButtonItemOpenHistorie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOpenHistorie.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemOpenHistorie.Name = "BarButtonItemOpenHistorie"
        '
        'BarButtonItemKontrolle
        '
        Me.BarButtonItemKontrolle.Caption = "Kontrolle"
        Me.BarButtonItemKontrolle.Id = 13
        Me.BarButtonItemKontrolle.ImageOptions.Image = CType(resources.GetObject("BarButtonItemKontrolle.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemKontrolle.Name = "BarButtonItemKontrolle"
        '
        'BarButtonItemWiedereinstellen
        '
        Me.BarButtonItemWiedereinstellen.Caption = "Wiedereinstellen"
        Me.BarButtonItemWiedereinstellen.Id = 15
        Me.BarButtonItemWiedereinstellen.ImageOptions.Image = CType(resources.GetObject("BarButtonItemWiedereinstellen.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemWiedereinstellen.Name = "BarButtonItemWiedereinstellen"
        '
        'BarButtonItemFileDelete
        '
        Me.BarButtonItemFileDelete.Caption = "Datei Löschen"
        Me.BarButtonItemFileDelete.Id = 19
        Me.BarButtonItemFileDelete.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFileDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemFileDelete.Name = "BarButtonItemFileDelete"
        '
        'BarButtonItemFileExportEmail
        '
        Me.BarButtonItemFileExportEmail.Caption = "Datei per E-Mail exportieren"
        Me.BarButtonItemFileExportEmail.Id = 20
        Me.BarButtonItemFileExportEmail.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFileExportEmail.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemFileExportEmail.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemFileExportEmail.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemFileExportEmail.Name = "BarButtonItemFileExportEmail"
        Me.BarButtonItemFileExportEmail.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemFileExport
        '
        Me.BarButtonItemFileExport.Caption = "Datei exportieren"
        Me.BarButtonItemFileExport.Id = 21
        Me.BarButtonItemFileExport.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFileExport.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemFileExport.Name = "BarButtonItemFileExport"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Neu"
        Me.BarButtonItem1.Id = 22
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItemEditBenutzer
        '
        Me.BarButtonItemEditBenutzer.Caption = "Bearbeiten"
        Me.BarButtonItemEditBenutzer.Id = 23
        Me.BarButtonItemEditBenutzer.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEditBenutzer.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEditBenutzer.Name = "BarButtonItemEditBenutzer"
        '
        'BarButtonItemDeleteBenutzer
        '
        Me.BarButtonItemDeleteBenutzer.Caption = "Löschen"
        Me.BarButtonItemDeleteBenutzer.Id = 24
        Me.BarButtonItemDeleteBenutzer.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDeleteBenutzer.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDeleteBenutzer.Name = "BarButtonItemDeleteBenutzer"
        '
        'BarButtonItemNeuPass
        '
        Me.BarButtonItemNeuPass.Caption = "Passwort ändern"
        Me.BarButtonItemNeuPass.Id = 25
        Me.BarButtonItemNeuPass.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNeuPass.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNeuPass.Name = "BarButtonItemNeuPass"
        '
        'BarButtonItemNeuBenutzer
        '
        Me.BarButtonItemNeuBenutzer.Caption = "Neu"
        Me.BarButtonItemNeuBenutzer.Id = 26
        Me.BarButtonItemNeuBenutzer.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNeuBenutzer.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNeuBenutzer.Name = "BarButtonItemNeuBenutzer"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.UserBindingSource1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1043, 150)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'UserBindingSource1
        '
        Me.UserBindingSource1.DataMember = "User"
        Me.UserBindingSource1.DataSource = Me.TELTANORDataSet
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colId, Me.colVorname, Me.colNachname, Me.colkuerzel, Me.colPasswort, Me.collastlogin, Me.colEmail, Me.colKanzleiName, Me.colKanzleiId, Me.colSprache, Me.colKommentar, Me.colPassGeandertAm, Me.colalleMandanten, Me.colClientCode, Me.colModusTELTANORZugang, Me.colAnmeldung})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colId
        '
        Me.colId.FieldName = "Id"
        Me.colId.Name = "colId"
        '
        'colVorname
        '
        Me.colVorname.FieldName = "Vorname"
        Me.colVorname.Name = "colVorname"
        Me.colVorname.Visible = True
        Me.colVorname.VisibleIndex = 1
        '
        'colNachname
        '
        Me.colNachname.FieldName = "Nachname"
        Me.colNachname.Name = "colNachname"
        Me.colNachname.Visible = True
        Me.colNachname.VisibleIndex = 0
        '
        'colkuerzel
        '
        Me.colkuerzel.FieldName = "kuerzel"
        Me.colkuerzel.Name = "colkuerzel"
        Me.colkuerzel.Visible = True
        Me.colkuerzel.VisibleIndex = 2
        '
        'colPasswort
        '
        Me.colPasswort.FieldName = "Passwort"
        Me.colPasswort.Name = "colPasswort"
        '
        'collastlogin
        '
        Me.collastlogin.Caption = "Letzte Anmeldung am"
        Me.collastlogin.FieldName = "lastlogin"
        Me.collastlogin.Name = "collastlogin"
        Me.collastlogin.Visible = True
        Me.collastlogin.VisibleIndex = 4
        '
        'colEmail
        '
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 3
        '
        'colKanzleiName
        '
        Me.colKanzleiName.FieldName = "KanzleiName"
        Me.colKanzleiName.Name = "colKanzleiName"
        '
        'colKanzleiId
        '
        Me.colKanzleiId.FieldName = "KanzleiId"
        Me.colKanzleiId.Name = "colKanzleiId"
        '
        'colSprache
        '
        Me.colSprache.FieldName = "Sprache"
        Me.colSprache.Name = "colSprache"
        '
        'colKommentar
        '
        Me.colKommentar.FieldName = "Kommentar"
        Me.colKommentar.Name = "colKommentar"
        Me.colKommentar.Visible = True
        Me.colKommentar.VisibleIndex = 5
        '
        'colPassGeandertAm
        '
        Me.colPassGeandertAm.Caption = "Passwort geändert am"
        Me.colPassGeandertAm.FieldName = "PassGeandertAm"
        Me.colPassGeandertAm.Name = "colPassGeandertAm"
        Me.colPassGeandertAm.Visible = True
        Me.colPassGeandertAm.VisibleIndex = 6
        '
        'colalleMandanten
        '
        Me.colalleMandanten.Caption = "Bearbeiter aller Mandanten"
        Me.colalleMandanten.FieldName = "alleMandanten"
        Me.colalleMandanten.Name = "colalleMandanten"
        Me.colalleMandanten.Visible = True
        Me.colalleMandanten.VisibleIndex = 7
        '
        'colClientCode
        '
        Me.colClientCode.FieldName = "ClientCode"
        Me.colClientCode.Name = "colClientCode"
        '
        'colModusTELTANORZugang
        '
        Me.colModusTELTANORZugang.Caption = "Zugang zur eigener Praxis"
        Me.colModusTELTANORZugang.FieldName = "ModusTELTANORZugang"
        Me.colModusTELTANORZugang.Name = "colModusTELTANORZugang"
        Me.colModusTELTANORZugang.Visible = True
        Me.colModusTELTANORZugang.VisibleIndex = 8
        '
        'colAnmeldung
        '
        Me.colAnmeldung.FieldName = "Anmeldung"
        Me.colAnmeldung.Name = "colAnmeldung"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNeuBenutzer), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEditBenutzer), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDeleteBenutzer), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNeuPass)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'ucBenutzerliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "ucBenutzerliste"
        Me.Size = New System.Drawing.Size(1043, 150)
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UserBindingSource As BindingSource
    Friend WithEvents TELTANORDataSet As TELTANORDataSet
    Friend WithEvents UserTableAdapter As TELTANORDataSetTableAdapters.UserTableAdapter
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarButtonItemÖffnen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFreigabe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SkinBarSubItem1 As DevExpress.XtraBars.SkinBarSubItem
    Friend WithEvents BarButtonItemBearbeiten As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOpenHistorie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKontrolle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemWiedereinstellen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFileDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFileExportEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFileExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents UserBindingSource1 As BindingSource
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVorname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNachname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPasswort As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colkuerzel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collastlogin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKanzleiName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKanzleiId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSprache As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKommentar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPassGeandertAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colalleMandanten As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModusTELTANORZugang As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAnmeldung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEditBenutzer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDeleteBenutzer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNeuPass As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItemNeuBenutzer As DevExpress.XtraBars.BarButtonItem
End Class
