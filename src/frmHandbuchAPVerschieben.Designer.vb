<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHandbuchAPVerschieben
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
        Me.BaumBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.colID_Index1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSuchIndex1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colNummer1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colName2 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colJahr1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colIcon1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colModus1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colDokumente1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colID_Parent1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSortindex1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colROOT_Name1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colAktualisiertAm1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colistSTD1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colistSichtbar1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colBaumname = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.TreeListLookUpEdit1 = New DevExpress.XtraEditors.TreeListLookUpEdit()
        Me.TreeList1 = New DevExpress.XtraTreeList.TreeList()
        Me.colID_Index = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSuchIndex = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colNummer = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colJahr = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colIcon = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colModus = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colDokumente = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colID_Parent = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSortindex = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colROOT_Name = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colTreeListName = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colAktualisiertAm = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colistSTD = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colistSichtbar = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colName1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnAbbrechen = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnUebernahme = New DevExpress.XtraEditors.SimpleButton()
        Me.ComboBoxEditArt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControl1item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BaumTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.BaumTableAdapter()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BaumBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.TreeListLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ComboBoxEditArt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'colID_Index1
        '
        Me.colID_Index1.FieldName = "ID_Index"
        Me.colID_Index1.Name = "colID_Index1"
        Me.colID_Index1.Visible = True
        Me.colID_Index1.VisibleIndex = 0
        '
        'colSuchIndex1
        '
        Me.colSuchIndex1.FieldName = "SuchIndex"
        Me.colSuchIndex1.Name = "colSuchIndex1"
        Me.colSuchIndex1.Visible = True
        Me.colSuchIndex1.VisibleIndex = 1
        '
        'colNummer1
        '
        Me.colNummer1.FieldName = "Nummer"
        Me.colNummer1.Name = "colNummer1"
        Me.colNummer1.Visible = True
        Me.colNummer1.VisibleIndex = 2
        '
        'colName2
        '
        Me.colName2.FieldName = "Name"
        Me.colName2.Name = "colName2"
        Me.colName2.Visible = True
        Me.colName2.VisibleIndex = 3
        '
        'colJahr1
        '
        Me.colJahr1.FieldName = "Jahr"
        Me.colJahr1.Name = "colJahr1"
        Me.colJahr1.Visible = True
        Me.colJahr1.VisibleIndex = 4
        '
        'colIcon1
        '
        Me.colIcon1.FieldName = "Icon"
        Me.colIcon1.Name = "colIcon1"
        Me.colIcon1.Visible = True
        Me.colIcon1.VisibleIndex = 5
        '
        'colModus1
        '
        Me.colModus1.FieldName = "Modus"
        Me.colModus1.Name = "colModus1"
        Me.colModus1.Visible = True
        Me.colModus1.VisibleIndex = 6
        '
        'colDokumente1
        '
        Me.colDokumente1.FieldName = "Dokumente"
        Me.colDokumente1.Name = "colDokumente1"
        Me.colDokumente1.Visible = True
        Me.colDokumente1.VisibleIndex = 7
        '
        'colID_Parent1
        '
        Me.colID_Parent1.FieldName = "ID_Parent"
        Me.colID_Parent1.Name = "colID_Parent1"
        Me.colID_Parent1.Visible = True
        Me.colID_Parent1.VisibleIndex = 8
        '
        'colSortindex1
        '
        Me.colSortindex1.FieldName = "Sortindex"
        Me.colSortindex1.Name = "colSortindex1"
        Me.colSortindex1.Visible = True
        Me.colSortindex1.VisibleIndex = 9
        '
        'colROOT_Name1
        '
        Me.colROOT_Name1.FieldName = "ROOT_Name"
        Me.colROOT_Name1.Name = "colROOT_Name1"
        Me.colROOT_Name1.Visible = True
        Me.colROOT_Name1.VisibleIndex = 10
        '
        'colAktualisiertAm1
        '
        Me.colAktualisiertAm1.FieldName = "AktualisiertAm"
        Me.colAktualisiertAm1.Name = "colAktualisiertAm1"
        Me.colAktualisiertAm1.Visible = True
        Me.colAktualisiertAm1.VisibleIndex = 11
        '
        'colistSTD1
        '
        Me.colistSTD1.FieldName = "istSTD"
        Me.colistSTD1.Name = "colistSTD1"
        Me.colistSTD1.Visible = True
        Me.colistSTD1.VisibleIndex = 12
        '
        'colistSichtbar1
        '
        Me.colistSichtbar1.FieldName = "istSichtbar"
        Me.colistSichtbar1.Name = "colistSichtbar1"
        Me.colistSichtbar1.Visible = True
        Me.colistSichtbar1.VisibleIndex = 13
        '
        'colBaumname
        '
        Me.colBaumname.FieldName = "Baumname"
        Me.colBaumname.Name = "colBaumname"
        Me.colBaumname.Visible = True
        Me.colBaumname.VisibleIndex = 14
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.TreeListLookUpEdit1)
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.ComboBoxEditArt)
        Me.LayoutControl1.Location = New System.Drawing.Point(12, 12)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(573, 125)
        Me.LayoutControl1.TabIndex = 7
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'TreeListLookUpEdit1
        '
        Me.TreeListLookUpEdit1.EditValue = "Bitte Index auswählen"
        Me.TreeListLookUpEdit1.Location = New System.Drawing.Point(114, 12)
        Me.TreeListLookUpEdit1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TreeListLookUpEdit1.MaximumSize = New System.Drawing.Size(500, 18)
        Me.TreeListLookUpEdit1.MinimumSize = New System.Drawing.Size(315, 18)
        Me.TreeListLookUpEdit1.Name = "TreeListLookUpEdit1"
        Me.TreeListLookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TreeListLookUpEdit1.Properties.DataSource = Me.BaumBindingSource
        Me.TreeListLookUpEdit1.Properties.DisplayMember = "Name"
        Me.TreeListLookUpEdit1.Properties.TreeList = Me.TreeList1
        Me.TreeListLookUpEdit1.Properties.ValueMember = "Nummer"
        Me.TreeListLookUpEdit1.Size = New System.Drawing.Size(447, 18)
        Me.TreeListLookUpEdit1.StyleController = Me.LayoutControl1
        Me.TreeListLookUpEdit1.TabIndex = 12
        '
        'TreeList1
        '
        Me.TreeList1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colID_Index, Me.colSuchIndex, Me.colNummer, Me.colName, Me.colJahr, Me.colIcon, Me.colModus, Me.colDokumente, Me.colID_Parent, Me.colSortindex, Me.colROOT_Name, Me.colTreeListName, Me.colAktualisiertAm, Me.colistSTD, Me.colistSichtbar, Me.colName1})
        Me.TreeList1.HorzScrollStep = 2
        Me.TreeList1.Location = New System.Drawing.Point(-6, -43)
        Me.TreeList1.MinWidth = 17
        Me.TreeList1.Name = "TreeList1"
        Me.TreeList1.OptionsView.ShowIndentAsRowStyle = True
        Me.TreeList1.Size = New System.Drawing.Size(400, 200)
        Me.TreeList1.TabIndex = 0
        Me.TreeList1.TreeLevelWidth = 15
        '
        'colID_Index
        '
        Me.colID_Index.FieldName = "ID_Index"
        Me.colID_Index.MinWidth = 17
        Me.colID_Index.Name = "colID_Index"
        Me.colID_Index.Width = 62
        '
        'colSuchIndex
        '
        Me.colSuchIndex.FieldName = "SuchIndex"
        Me.colSuchIndex.MinWidth = 17
        Me.colSuchIndex.Name = "colSuchIndex"
        Me.colSuchIndex.Width = 62
        '
        'colNummer
        '
        Me.colNummer.FieldName = "Nummer"
        Me.colNummer.MinWidth = 17
        Me.colNummer.Name = "colNummer"
        Me.colNummer.Width = 62
        '
        'colName
        '
        Me.colName.FieldName = "Name"
        Me.colName.MinWidth = 17
        Me.colName.Name = "colName"
        Me.colName.Width = 62
        '
        'colJahr
        '
        Me.colJahr.FieldName = "Jahr"
        Me.colJahr.MinWidth = 17
        Me.colJahr.Name = "colJahr"
        Me.colJahr.Width = 62
        '
        'colIcon
        '
        Me.colIcon.FieldName = "Icon"
        Me.colIcon.MinWidth = 17
        Me.colIcon.Name = "colIcon"
        Me.colIcon.Width = 62
        '
        'colModus
        '
        Me.colModus.FieldName = "Modus"
        Me.colModus.MinWidth = 17
        Me.colModus.Name = "colModus"
        Me.colModus.Width = 62
        '
        'colDokumente
        '
        Me.colDokumente.FieldName = "Dokumente"
        Me.colDokumente.MinWidth = 17
        Me.colDokumente.Name = "colDokumente"
        Me.colDokumente.Width = 62
        '
        'colID_Parent
        '
        Me.colID_Parent.FieldName = "ID_Parent"
        Me.colID_Parent.MinWidth = 17
        Me.colID_Parent.Name = "colID_Parent"
        Me.colID_Parent.Width = 62
        '
        'colSortindex
        '
        Me.colSortindex.FieldName = "Sortindex"
        Me.colSortindex.MinWidth = 17
        Me.colSortindex.Name = "colSortindex"
        Me.colSortindex.Width = 62
        '
        'colROOT_Name
        '
        Me.colROOT_Name.FieldName = "ROOT_Name"
        Me.colROOT_Name.MinWidth = 17
        Me.colROOT_Name.Name = "colROOT_Name"
        Me.colROOT_Name.Width = 62
        '
        'colTreeListName
        '
        Me.colTreeListName.Caption = " "
        Me.colTreeListName.FieldName = "Nummer"
        Me.colTreeListName.MinWidth = 17
        Me.colTreeListName.Name = "colTreeListName"
        Me.colTreeListName.Visible = True
        Me.colTreeListName.VisibleIndex = 0
        Me.colTreeListName.Width = 62
        '
        'colAktualisiertAm
        '
        Me.colAktualisiertAm.FieldName = "AktualisiertAm"
        Me.colAktualisiertAm.MinWidth = 17
        Me.colAktualisiertAm.Name = "colAktualisiertAm"
        Me.colAktualisiertAm.Width = 62
        '
        'colistSTD
        '
        Me.colistSTD.FieldName = "istSTD"
        Me.colistSTD.MinWidth = 17
        Me.colistSTD.Name = "colistSTD"
        Me.colistSTD.Width = 62
        '
        'colistSichtbar
        '
        Me.colistSichtbar.FieldName = "istSichtbar"
        Me.colistSichtbar.MinWidth = 17
        Me.colistSichtbar.Name = "colistSichtbar"
        Me.colistSichtbar.Width = 62
        '
        'colName1
        '
        Me.colName1.FieldName = "Name"
        Me.colName1.MinWidth = 17
        Me.colName1.Name = "colName1"
        Me.colName1.Visible = True
        Me.colName1.VisibleIndex = 1
        Me.colName1.Width = 62
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnAbbrechen)
        Me.PanelControl1.Controls.Add(Me.BtnUebernahme)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 62)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(549, 51)
        Me.PanelControl1.TabIndex = 11
        '
        'BtnAbbrechen
        '
        Me.BtnAbbrechen.Location = New System.Drawing.Point(466, 13)
        Me.BtnAbbrechen.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.BtnAbbrechen.Name = "BtnAbbrechen"
        Me.BtnAbbrechen.Size = New System.Drawing.Size(75, 27)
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
        Me.BtnUebernahme.Location = New System.Drawing.Point(353, 13)
        Me.BtnUebernahme.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.BtnUebernahme.Name = "BtnUebernahme"
        Me.BtnUebernahme.Size = New System.Drawing.Size(111, 27)
        Me.BtnUebernahme.TabIndex = 7
        Me.BtnUebernahme.Text = "VERSCHIEBEN"
        '
        'ComboBoxEditArt
        '
        Me.ComboBoxEditArt.Location = New System.Drawing.Point(436, 36)
        Me.ComboBoxEditArt.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ComboBoxEditArt.MaximumSize = New System.Drawing.Size(124, 0)
        Me.ComboBoxEditArt.MinimumSize = New System.Drawing.Size(125, 22)
        Me.ComboBoxEditArt.Name = "ComboBoxEditArt"
        Me.ComboBoxEditArt.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboBoxEditArt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ComboBoxEditArt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditArt.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ComboBoxEditArt.Size = New System.Drawing.Size(125, 22)
        Me.ComboBoxEditArt.StyleController = Me.LayoutControl1
        Me.ComboBoxEditArt.TabIndex = 6
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(573, 125)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(317, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ComboBoxEditArt
        Me.LayoutControlItem2.Location = New System.Drawing.Point(322, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(231, 26)
        Me.LayoutControlItem2.Text = "Arbeitspapier-Art:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.PanelControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(553, 55)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout
        '
        Me.frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout.Controls.Add(Me.LayoutControl1)
        Me.frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout.Location = New System.Drawing.Point(0, 0)
        Me.frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout.Name = "frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout"
        Me.frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout.Root = Me.LayoutControlGroup1
        Me.frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout.Size = New System.Drawing.Size(597, 149)
        Me.frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout.TabIndex = 8
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControl1item})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(597, 149)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControl1item
        '
        Me.LayoutControl1item.Control = Me.LayoutControl1
        Me.LayoutControl1item.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1item.Name = "LayoutControl1item"
        Me.LayoutControl1item.Size = New System.Drawing.Size(577, 129)
        Me.LayoutControl1item.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControl1item.TextVisible = False
        '
        'BaumTableAdapter
        '
        Me.BaumTableAdapter.ClearBeforeFill = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TreeListLookUpEdit1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(553, 24)
        Me.LayoutControlItem1.Text = "Inhaltsverzeichnis:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(90, 13)
        '
        'frmHandbuchAPVerschieben
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(597, 149)
        Me.Controls.Add(Me.frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHandbuchAPVerschieben"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ARBEITSPAPIER - VERSCHIEBEN"
        CType(Me.BaumBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.TreeListLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ComboBoxEditArt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ComboBoxEditArt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnAbbrechen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnUebernahme As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents frmHadbuchAPVerschiebenLayoutControl2ConvertedLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControl1item As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BaumBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TELTANORDataSet As TELTANOR.TELTANORDataSet
    Friend WithEvents BaumTableAdapter As TELTANOR.TELTANORDataSetTableAdapters.BaumTableAdapter
    Friend WithEvents TreeListLookUpEdit1 As DevExpress.XtraEditors.TreeListLookUpEdit
    Friend WithEvents TreeList1 As DevExpress.XtraTreeList.TreeList
    Friend WithEvents colID_Index As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSuchIndex As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colNummer As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colJahr As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colIcon As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colModus As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colDokumente As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colID_Parent As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSortindex As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colROOT_Name As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colTreeListName As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colAktualisiertAm As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colistSTD As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colistSichtbar As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colName1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colID_Index1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSuchIndex1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colNummer1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colName2 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colJahr1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colIcon1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colModus1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colDokumente1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colID_Parent1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSortindex1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colROOT_Name1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colAktualisiertAm1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colistSTD1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colistSichtbar1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colBaumname As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class
