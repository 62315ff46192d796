<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssJahresübernahme
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssJahresübernahme))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnAbbrechen = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAnmelden = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.CheckAPBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocument_Index = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateiname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModul = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colArt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEndung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGueltigAb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGueltigBis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEingespielt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSOLL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltest1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ComboBoxEditVergleichJahr = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ComboBoxEditMandantenNameJahr = New DevExpress.XtraEditors.LookUpEdit()
        Me.MandantWechselnJahrBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ComboBoxEditMandantenName = New DevExpress.XtraEditors.LookUpEdit()
        Me.MandantWechselBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ComboBoxEditHandbuch = New DevExpress.XtraEditors.LookUpEdit()
        Me.FachhandbuchAuswahlBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Mandant_Wechseln_JahrTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.Mandant_Wechseln_JahrTableAdapter()
        Me.Mandant_WechselTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.Mandant_WechselTableAdapter()
        Me.TELTANORDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Fachhandbuch_AuswahlTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.Fachhandbuch_AuswahlTableAdapter()
        Me.CheckAPTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.CheckAPTableAdapter()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckAPBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditVergleichJahr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditMandantenNameJahr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MandantWechselnJahrBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditMandantenName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MandantWechselBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditHandbuch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FachhandbuchAuswahlBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.ComboBoxEditVergleichJahr)
        Me.LayoutControl1.Controls.Add(Me.ComboBoxEditMandantenNameJahr)
        Me.LayoutControl1.Controls.Add(Me.ComboBoxEditMandantenName)
        Me.LayoutControl1.Controls.Add(Me.ComboBoxEditHandbuch)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1216, 618)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnAbbrechen)
        Me.PanelControl1.Controls.Add(Me.BtnAnmelden)
        Me.PanelControl1.Location = New System.Drawing.Point(18, 543)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1180, 57)
        Me.PanelControl1.TabIndex = 7
        '
        'BtnAbbrechen
        '
        Me.BtnAbbrechen.Location = New System.Drawing.Point(540, 6)
        Me.BtnAbbrechen.Name = "BtnAbbrechen"
        Me.BtnAbbrechen.Size = New System.Drawing.Size(136, 39)
        Me.BtnAbbrechen.TabIndex = 8
        Me.BtnAbbrechen.Text = "ABBRECHEN"
        '
        'BtnAnmelden
        '
        Me.BtnAnmelden.Appearance.BackColor = System.Drawing.Color.Black
        Me.BtnAnmelden.Appearance.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnAnmelden.Appearance.ForeColor = System.Drawing.Color.White
        Me.BtnAnmelden.Appearance.Options.UseBackColor = True
        Me.BtnAnmelden.Appearance.Options.UseFont = True
        Me.BtnAnmelden.Appearance.Options.UseForeColor = True
        Me.BtnAnmelden.Location = New System.Drawing.Point(399, 6)
        Me.BtnAnmelden.Name = "BtnAnmelden"
        Me.BtnAnmelden.Size = New System.Drawing.Size(136, 39)
        Me.BtnAnmelden.TabIndex = 7
        Me.BtnAnmelden.Text = "ÜBERNAHME"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.CheckAPBindingSource
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.GridControl1.Location = New System.Drawing.Point(18, 170)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1180, 367)
        Me.GridControl1.TabIndex = 5
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'CheckAPBindingSource
        '
        Me.CheckAPBindingSource.DataMember = "CheckAP"
        Me.CheckAPBindingSource.DataSource = Me.TELTANORDataSet
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colDocument_Index, Me.colDateiname, Me.colModul, Me.colArt, Me.colEndung, Me.colGueltigAb, Me.colGueltigBis, Me.colEingespielt, Me.coltest, Me.colIST, Me.colSOLL, Me.coltest1})
        Me.GridView1.DetailHeight = 512
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupFormat = "[#image]{1} {2}"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsView.ShowGroupExpandCollapseButtons = False
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.MinWidth = 30
        Me.colID.Name = "colID"
        Me.colID.Width = 112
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
        'colDateiname
        '
        Me.colDateiname.Caption = "Name"
        Me.colDateiname.FieldName = "Dateiname"
        Me.colDateiname.MinWidth = 30
        Me.colDateiname.Name = "colDateiname"
        Me.colDateiname.Visible = True
        Me.colDateiname.VisibleIndex = 1
        Me.colDateiname.Width = 112
        '
        'colModul
        '
        Me.colModul.FieldName = "Modul"
        Me.colModul.MinWidth = 30
        Me.colModul.Name = "colModul"
        Me.colModul.Width = 112
        '
        'colArt
        '
        Me.colArt.FieldName = "Art"
        Me.colArt.MinWidth = 30
        Me.colArt.Name = "colArt"
        Me.colArt.Width = 112
        '
        'colEndung
        '
        Me.colEndung.FieldName = "Endung"
        Me.colEndung.MinWidth = 30
        Me.colEndung.Name = "colEndung"
        Me.colEndung.Width = 112
        '
        'colGueltigAb
        '
        Me.colGueltigAb.FieldName = "GueltigAb"
        Me.colGueltigAb.MinWidth = 30
        Me.colGueltigAb.Name = "colGueltigAb"
        Me.colGueltigAb.Width = 112
        '
        'colGueltigBis
        '
        Me.colGueltigBis.FieldName = "GueltigBis"
        Me.colGueltigBis.MinWidth = 30
        Me.colGueltigBis.Name = "colGueltigBis"
        Me.colGueltigBis.Width = 112
        '
        'colEingespielt
        '
        Me.colEingespielt.FieldName = "Eingespielt"
        Me.colEingespielt.MinWidth = 30
        Me.colEingespielt.Name = "colEingespielt"
        Me.colEingespielt.Width = 112
        '
        'coltest
        '
        Me.coltest.FieldName = "test"
        Me.coltest.MinWidth = 30
        Me.coltest.Name = "coltest"
        Me.coltest.Width = 112
        '
        'colIST
        '
        Me.colIST.AppearanceCell.Options.UseTextOptions = True
        Me.colIST.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIST.Caption = "akt. Version"
        Me.colIST.FieldName = "IST"
        Me.colIST.MinWidth = 30
        Me.colIST.Name = "colIST"
        Me.colIST.Visible = True
        Me.colIST.VisibleIndex = 2
        Me.colIST.Width = 112
        '
        'colSOLL
        '
        Me.colSOLL.FieldName = "SOLL"
        Me.colSOLL.MinWidth = 30
        Me.colSOLL.Name = "colSOLL"
        Me.colSOLL.Width = 112
        '
        'coltest1
        '
        Me.coltest1.FieldName = "test1"
        Me.coltest1.MinWidth = 30
        Me.coltest1.Name = "coltest1"
        Me.coltest1.Width = 112
        '
        'ComboBoxEditVergleichJahr
        '
        Me.ComboBoxEditVergleichJahr.Location = New System.Drawing.Point(199, 114)
        Me.ComboBoxEditVergleichJahr.Name = "ComboBoxEditVergleichJahr"
        Me.ComboBoxEditVergleichJahr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditVergleichJahr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditVergleichJahr.Size = New System.Drawing.Size(999, 26)
        Me.ComboBoxEditVergleichJahr.StyleController = Me.LayoutControl1
        Me.ComboBoxEditVergleichJahr.TabIndex = 4
        '
        'ComboBoxEditMandantenNameJahr
        '
        Me.ComboBoxEditMandantenNameJahr.Location = New System.Drawing.Point(199, 50)
        Me.ComboBoxEditMandantenNameJahr.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ComboBoxEditMandantenNameJahr.Name = "ComboBoxEditMandantenNameJahr"
        Me.ComboBoxEditMandantenNameJahr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditMandantenNameJahr.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Abschlussstichtag", "Abschlussstichtag", 141, DevExpress.Utils.FormatType.DateTime, "dd.MM.yyyy", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 30, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.ComboBoxEditMandantenNameJahr.Properties.DataSource = Me.MandantWechselnJahrBindingSource
        Me.ComboBoxEditMandantenNameJahr.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.ComboBoxEditMandantenNameJahr.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ComboBoxEditMandantenNameJahr.Properties.DisplayMember = "Abschlussstichtag"
        Me.ComboBoxEditMandantenNameJahr.Properties.NullText = ""
        Me.ComboBoxEditMandantenNameJahr.Properties.PopupSizeable = False
        Me.ComboBoxEditMandantenNameJahr.Properties.ValueMember = "ID"
        Me.ComboBoxEditMandantenNameJahr.Size = New System.Drawing.Size(999, 26)
        Me.ComboBoxEditMandantenNameJahr.StyleController = Me.LayoutControl1
        Me.ComboBoxEditMandantenNameJahr.TabIndex = 8
        '
        'MandantWechselnJahrBindingSource
        '
        Me.MandantWechselnJahrBindingSource.DataMember = "Mandant_Wechseln_Jahr"
        Me.MandantWechselnJahrBindingSource.DataSource = Me.TELTANORDataSet
        '
        'ComboBoxEditMandantenName
        '
        Me.ComboBoxEditMandantenName.Location = New System.Drawing.Point(199, 18)
        Me.ComboBoxEditMandantenName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ComboBoxEditMandantenName.Name = "ComboBoxEditMandantenName"
        Me.ComboBoxEditMandantenName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditMandantenName.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", "Name", 57, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nr", "Nr", 31, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.ComboBoxEditMandantenName.Properties.DataSource = Me.MandantWechselBindingSource
        Me.ComboBoxEditMandantenName.Properties.DisplayMember = "Name"
        Me.ComboBoxEditMandantenName.Properties.NullText = ""
        Me.ComboBoxEditMandantenName.Properties.PopupSizeable = False
        Me.ComboBoxEditMandantenName.Properties.ValueMember = "Name"
        Me.ComboBoxEditMandantenName.Size = New System.Drawing.Size(999, 26)
        Me.ComboBoxEditMandantenName.StyleController = Me.LayoutControl1
        Me.ComboBoxEditMandantenName.TabIndex = 8
        '
        'MandantWechselBindingSource
        '
        Me.MandantWechselBindingSource.DataMember = "Mandant_Wechsel"
        Me.MandantWechselBindingSource.DataSource = Me.TELTANORDataSet
        '
        'ComboBoxEditHandbuch
        '
        Me.ComboBoxEditHandbuch.Location = New System.Drawing.Point(199, 82)
        Me.ComboBoxEditHandbuch.Name = "ComboBoxEditHandbuch"
        Me.ComboBoxEditHandbuch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditHandbuch.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Modul", "Modul", 55, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Displayname", "Content:", 103, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.ComboBoxEditHandbuch.Properties.DataSource = Me.FachhandbuchAuswahlBindingSource
        Me.ComboBoxEditHandbuch.Properties.DisplayMember = "Displayname"
        Me.ComboBoxEditHandbuch.Properties.NullText = ""
        Me.ComboBoxEditHandbuch.Properties.PopupSizeable = False
        Me.ComboBoxEditHandbuch.Properties.ValueMember = "Modul"
        Me.ComboBoxEditHandbuch.Size = New System.Drawing.Size(999, 26)
        Me.ComboBoxEditHandbuch.StyleController = Me.LayoutControl1
        Me.ComboBoxEditHandbuch.TabIndex = 4
        '
        'FachhandbuchAuswahlBindingSource
        '
        Me.FachhandbuchAuswahlBindingSource.DataMember = "Fachhandbuch_Auswahl"
        Me.FachhandbuchAuswahlBindingSource.DataSource = Me.TELTANORDataSet
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1216, 618)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ComboBoxEditHandbuch
        Me.LayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem2.CustomizationFormText = "Übersicht Jahr:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1186, 32)
        Me.LayoutControlItem2.Text = "Content:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(163, 19)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ComboBoxEditVergleichJahr
        Me.LayoutControlItem4.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem4.CustomizationFormText = "Übersicht Jahr:"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(1186, 32)
        Me.LayoutControlItem4.Text = "Prüfen Handbuch Jahr:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(163, 19)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 128)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1186, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.GridControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1186, 373)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.PanelControl1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 525)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 63)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(7, 63)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(1186, 63)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ComboBoxEditMandantenNameJahr
        Me.LayoutControlItem7.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem7.CustomizationFormText = "Mandant:"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(1186, 32)
        Me.LayoutControlItem7.Text = "Abschlussstichtag:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(163, 19)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ComboBoxEditMandantenName
        Me.LayoutControlItem1.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem1.CustomizationFormText = "Mandant:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1186, 32)
        Me.LayoutControlItem1.Text = "Mandant:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(163, 19)
        '
        'Mandant_Wechseln_JahrTableAdapter
        '
        Me.Mandant_Wechseln_JahrTableAdapter.ClearBeforeFill = True
        '
        'Mandant_WechselTableAdapter
        '
        Me.Mandant_WechselTableAdapter.ClearBeforeFill = True
        '
        'TELTANORDataSetBindingSource
        '
        Me.TELTANORDataSetBindingSource.DataSource = Me.TELTANORDataSet
        Me.TELTANORDataSetBindingSource.Position = 0
        '
        'Fachhandbuch_AuswahlTableAdapter
        '
        Me.Fachhandbuch_AuswahlTableAdapter.ClearBeforeFill = True
        '
        'CheckAPTableAdapter
        '
        Me.CheckAPTableAdapter.ClearBeforeFill = True
        '
        'frmAssJahresübernahme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1216, 618)
        Me.Controls.Add(Me.LayoutControl1)
        Me.IconOptions.Image = CType(resources.GetObject("frmAssJahresübernahme.IconOptions.Image"), System.Drawing.Image)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmAssJahresübernahme"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ASSISTENT - JAHRESÜBERNAHME"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckAPBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditVergleichJahr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditMandantenNameJahr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MandantWechselnJahrBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditMandantenName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MandantWechselBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditHandbuch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FachhandbuchAuswahlBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ComboBoxEditVergleichJahr As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocument_Index As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateiname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModul As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEndung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGueltigAb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGueltigBis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEingespielt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSOLL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltest1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnAbbrechen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAnmelden As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ComboBoxEditMandantenNameJahr As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MandantWechselnJahrBindingSource As BindingSource
    Friend WithEvents TELTANORDataSet As TELTANORDataSet
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Mandant_Wechseln_JahrTableAdapter As TELTANORDataSetTableAdapters.Mandant_Wechseln_JahrTableAdapter
    Friend WithEvents ComboBoxEditMandantenName As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MandantWechselBindingSource As BindingSource
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Mandant_WechselTableAdapter As TELTANORDataSetTableAdapters.Mandant_WechselTableAdapter
    Friend WithEvents TELTANORDataSetBindingSource As BindingSource
    Friend WithEvents ComboBoxEditHandbuch As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FachhandbuchAuswahlBindingSource As BindingSource
    Friend WithEvents Fachhandbuch_AuswahlTableAdapter As TELTANORDataSetTableAdapters.Fachhandbuch_AuswahlTableAdapter
    Friend WithEvents CheckAPBindingSource As BindingSource
    Friend WithEvents CheckAPTableAdapter As TELTANORDataSetTableAdapters.CheckAPTableAdapter
End Class
