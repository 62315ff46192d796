<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssHandbuchübernahme
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssHandbuchübernahme))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnAbbrechen = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnUebernahme = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.CheckAPINDHandbuchBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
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
        Me.ComboBoxEditJahr = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ComboBoxEditModul = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CheckAPINDHandbuchBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CheckAPINDHandbuchTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.CheckAPINDHandbuchTableAdapter()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckAPINDHandbuchBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditJahr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditModul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckAPINDHandbuchBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.ComboBoxEditJahr)
        Me.LayoutControl1.Controls.Add(Me.ComboBoxEditModul)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(856, 403)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnAbbrechen)
        Me.PanelControl1.Controls.Add(Me.BtnUebernahme)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 321)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(832, 70)
        Me.PanelControl1.TabIndex = 10
        '
        'BtnAbbrechen
        '
        Me.BtnAbbrechen.Location = New System.Drawing.Point(360, 4)
        Me.BtnAbbrechen.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnAbbrechen.Name = "BtnAbbrechen"
        Me.BtnAbbrechen.Size = New System.Drawing.Size(91, 27)
        Me.BtnAbbrechen.TabIndex = 8
        Me.BtnAbbrechen.Text = "ABBRECHEN"
        '
        'BtnUebernahme
        '
        Me.BtnUebernahme.Appearance.BackColor = System.Drawing.Color.Black
        Me.BtnUebernahme.Appearance.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnUebernahme.Appearance.ForeColor = System.Drawing.Color.White
        Me.BtnUebernahme.Appearance.Options.UseBackColor = True
        Me.BtnUebernahme.Appearance.Options.UseFont = True
        Me.BtnUebernahme.Appearance.Options.UseForeColor = True
        Me.BtnUebernahme.Location = New System.Drawing.Point(266, 4)
        Me.BtnUebernahme.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnUebernahme.Name = "BtnUebernahme"
        Me.BtnUebernahme.Size = New System.Drawing.Size(91, 27)
        Me.BtnUebernahme.TabIndex = 7
        Me.BtnUebernahme.Text = "ÜBERNAHME"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.CheckAPINDHandbuchBindingSource1
        Me.GridControl1.Location = New System.Drawing.Point(12, 60)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(832, 257)
        Me.GridControl1.TabIndex = 9
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'CheckAPINDHandbuchBindingSource1
        '
        Me.CheckAPINDHandbuchBindingSource1.DataMember = "CheckAPINDHandbuch"
        Me.CheckAPINDHandbuchBindingSource1.DataSource = Me.TELTANORDataSet
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colDocument_Index, Me.colDateiname, Me.colModul, Me.colArt, Me.colEndung, Me.colGueltigAb, Me.colGueltigBis, Me.colEingespielt, Me.coltest, Me.colIST, Me.colSOLL, Me.coltest1})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupFormat = "[#image]{1} {2}"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDocument_Index, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colID
        '
        Me.colID.FieldName = "id"
        Me.colID.Name = "colID"
        '
        'colDocument_Index
        '
        Me.colDocument_Index.Caption = "Index"
        Me.colDocument_Index.FieldName = "Document_Index"
        Me.colDocument_Index.MinWidth = 25
        Me.colDocument_Index.Name = "colDocument_Index"
        Me.colDocument_Index.Visible = True
        Me.colDocument_Index.VisibleIndex = 0
        Me.colDocument_Index.Width = 281
        '
        'colDateiname
        '
        Me.colDateiname.Caption = "Name"
        Me.colDateiname.FieldName = "Name"
        Me.colDateiname.Name = "colDateiname"
        Me.colDateiname.Visible = True
        Me.colDateiname.VisibleIndex = 1
        Me.colDateiname.Width = 281
        '
        'colModul
        '
        Me.colModul.FieldName = "Modul"
        Me.colModul.Name = "colModul"
        '
        'colArt
        '
        Me.colArt.FieldName = "Art"
        Me.colArt.Name = "colArt"
        '
        'colEndung
        '
        Me.colEndung.FieldName = "Endung"
        Me.colEndung.Name = "colEndung"
        '
        'colGueltigAb
        '
        Me.colGueltigAb.FieldName = "GueltigAb"
        Me.colGueltigAb.Name = "colGueltigAb"
        '
        'colGueltigBis
        '
        Me.colGueltigBis.FieldName = "GueltigBis"
        Me.colGueltigBis.Name = "colGueltigBis"
        '
        'colEingespielt
        '
        Me.colEingespielt.FieldName = "Eingespielt"
        Me.colEingespielt.Name = "colEingespielt"
        '
        'coltest
        '
        Me.coltest.FieldName = "test"
        Me.coltest.Name = "coltest"
        '
        'colIST
        '
        Me.colIST.AppearanceCell.Options.UseTextOptions = True
        Me.colIST.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIST.Caption = "akt. Version"
        Me.colIST.FieldName = "Ist"
        Me.colIST.MinWidth = 110
        Me.colIST.Name = "colIST"
        Me.colIST.Visible = True
        Me.colIST.VisibleIndex = 2
        Me.colIST.Width = 110
        '
        'colSOLL
        '
        Me.colSOLL.AppearanceCell.Options.UseTextOptions = True
        Me.colSOLL.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSOLL.AppearanceHeader.Options.UseTextOptions = True
        Me.colSOLL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSOLL.FieldName = "soll"
        Me.colSOLL.MinWidth = 80
        Me.colSOLL.Name = "colSOLL"
        Me.colSOLL.Visible = True
        Me.colSOLL.VisibleIndex = 3
        Me.colSOLL.Width = 80
        '
        'coltest1
        '
        Me.coltest1.FieldName = "test1"
        Me.coltest1.Name = "coltest1"
        '
        'ComboBoxEditJahr
        '
        Me.ComboBoxEditJahr.Location = New System.Drawing.Point(100, 12)
        Me.ComboBoxEditJahr.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBoxEditJahr.Name = "ComboBoxEditJahr"
        Me.ComboBoxEditJahr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditJahr.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.ComboBoxEditJahr.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ComboBoxEditJahr.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditJahr.Size = New System.Drawing.Size(744, 20)
        Me.ComboBoxEditJahr.StyleController = Me.LayoutControl1
        Me.ComboBoxEditJahr.TabIndex = 8
        '
        'ComboBoxEditModul
        '
        Me.ComboBoxEditModul.Location = New System.Drawing.Point(100, 36)
        Me.ComboBoxEditModul.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBoxEditModul.Name = "ComboBoxEditModul"
        Me.ComboBoxEditModul.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditModul.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.ComboBoxEditModul.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ComboBoxEditModul.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditModul.Size = New System.Drawing.Size(744, 20)
        Me.ComboBoxEditModul.StyleController = Me.LayoutControl1
        Me.ComboBoxEditModul.TabIndex = 8
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(856, 403)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GridControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(836, 261)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PanelControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 309)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(836, 74)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ComboBoxEditJahr
        Me.LayoutControlItem4.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem4.CustomizationFormText = "Mandant:"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(836, 24)
        Me.LayoutControlItem4.Text = "Handbuch Jahr:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.ComboBoxEditModul
        Me.LayoutControlItem5.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItem5.CustomizationFormText = "Mandant:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(836, 24)
        Me.LayoutControlItem5.Text = "Handbuch:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(76, 13)
        '
        'CheckAPINDHandbuchBindingSource
        '
        Me.CheckAPINDHandbuchBindingSource.DataMember = "CheckAPINDHandbuch"
        Me.CheckAPINDHandbuchBindingSource.DataSource = Me.TELTANORDataSet
        '
        'CheckAPINDHandbuchTableAdapter
        '
        Me.CheckAPINDHandbuchTableAdapter.ClearBeforeFill = True
        '
        'frmAssHandbuchübernahme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(856, 403)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Image = CType(resources.GetObject("frmAssHandbuchübernahme.IconOptions.Image"), System.Drawing.Image)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAssHandbuchübernahme"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "HANDBUCH ÜBERNAHME IND"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckAPINDHandbuchBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditJahr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditModul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckAPINDHandbuchBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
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
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnAbbrechen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnUebernahme As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TELTANORDataSet As TELTANORDataSet
    Friend WithEvents ComboBoxEditJahr As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ComboBoxEditModul As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckAPINDHandbuchBindingSource As BindingSource
    Friend WithEvents CheckAPINDHandbuchTableAdapter As TELTANORDataSetTableAdapters.CheckAPINDHandbuchTableAdapter
    Friend WithEvents CheckAPINDHandbuchBindingSource1 As BindingSource
End Class
