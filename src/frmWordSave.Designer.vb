<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmWordSave
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWordSave))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LabelSpeichernUnter = New System.Windows.Forms.Label()
        Me.TreeListLookUpEdit1 = New DevExpress.XtraEditors.TreeListLookUpEdit()
        Me.BaumBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TELTANORDataSet = New TELTANORDataSet()
        Me.TreeListLookUpEdit1TreeList = New DevExpress.XtraTreeList.TreeList()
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAbbrechen = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSpeichern = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBarControlBearbeitungsstand = New DevExpress.XtraEditors.ProgressBarControl()
        Me.TextEditDateiname = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditIndex = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemSpeichernUnterIndex = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BaumTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.BaumTableAdapter()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.TreeListLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BaumBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeListLookUpEdit1TreeList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ProgressBarControlBearbeitungsstand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditDateiname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditIndex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSpeichernUnterIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.LabelSpeichernUnter)
        Me.LayoutControl1.Controls.Add(Me.TreeListLookUpEdit1)
        Me.LayoutControl1.Controls.Add(Me.Label1)
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.ProgressBarControlBearbeitungsstand)
        Me.LayoutControl1.Controls.Add(Me.TextEditDateiname)
        Me.LayoutControl1.Controls.Add(Me.TextEditIndex)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(558, 181)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LabelSpeichernUnter
        '
        Me.LabelSpeichernUnter.Font = New System.Drawing.Font("Verdana", 7.8!)
        Me.LabelSpeichernUnter.Location = New System.Drawing.Point(12, 46)
        Me.LabelSpeichernUnter.Name = "LabelSpeichernUnter"
        Me.LabelSpeichernUnter.Size = New System.Drawing.Size(152, 20)
        Me.LabelSpeichernUnter.TabIndex = 11
        Me.LabelSpeichernUnter.Text = "Speichern unter Index:"
        Me.LabelSpeichernUnter.Visible = False
        '
        'TreeListLookUpEdit1
        '
        Me.TreeListLookUpEdit1.EditValue = "Bitte Index auswählen"
        Me.TreeListLookUpEdit1.Location = New System.Drawing.Point(168, 46)
        Me.TreeListLookUpEdit1.MaximumSize = New System.Drawing.Size(378, 18)
        Me.TreeListLookUpEdit1.MinimumSize = New System.Drawing.Size(378, 18)
        Me.TreeListLookUpEdit1.Name = "TreeListLookUpEdit1"
        Me.TreeListLookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TreeListLookUpEdit1.Properties.DataSource = Me.BaumBindingSource
        Me.TreeListLookUpEdit1.Properties.DisplayMember = "Name"
        Me.TreeListLookUpEdit1.Properties.TreeList = Me.TreeListLookUpEdit1TreeList
        Me.TreeListLookUpEdit1.Properties.ValueMember = "Nummer"
        Me.TreeListLookUpEdit1.Size = New System.Drawing.Size(378, 18)
        Me.TreeListLookUpEdit1.StyleController = Me.LayoutControl1
        Me.TreeListLookUpEdit1.TabIndex = 11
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
        'TreeListLookUpEdit1TreeList
        '
        Me.TreeListLookUpEdit1TreeList.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.colID_Index, Me.colSuchIndex, Me.colNummer, Me.colName, Me.colJahr, Me.colIcon, Me.colModus, Me.colDokumente, Me.colID_Parent, Me.colSortindex, Me.colROOT_Name, Me.colTreeListName, Me.colAktualisiertAm, Me.colistSTD, Me.colistSichtbar})
        Me.TreeListLookUpEdit1TreeList.Location = New System.Drawing.Point(0, 0)
        Me.TreeListLookUpEdit1TreeList.Name = "TreeListLookUpEdit1TreeList"
        Me.TreeListLookUpEdit1TreeList.OptionsView.ShowIndentAsRowStyle = True
        Me.TreeListLookUpEdit1TreeList.Size = New System.Drawing.Size(400, 200)
        Me.TreeListLookUpEdit1TreeList.TabIndex = 0
        '
        'colID_Index
        '
        Me.colID_Index.FieldName = "ID_Index"
        Me.colID_Index.Name = "colID_Index"
        '
        'colSuchIndex
        '
        Me.colSuchIndex.FieldName = "SuchIndex"
        Me.colSuchIndex.Name = "colSuchIndex"
        '
        'colNummer
        '
        Me.colNummer.FieldName = "Nummer"
        Me.colNummer.Name = "colNummer"
        '
        'colName
        '
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        '
        'colJahr
        '
        Me.colJahr.FieldName = "Jahr"
        Me.colJahr.Name = "colJahr"
        '
        'colIcon
        '
        Me.colIcon.FieldName = "Icon"
        Me.colIcon.Name = "colIcon"
        '
        'colModus
        '
        Me.colModus.FieldName = "Modus"
        Me.colModus.Name = "colModus"
        '
        'colDokumente
        '
        Me.colDokumente.FieldName = "Dokumente"
        Me.colDokumente.Name = "colDokumente"
        '
        'colID_Parent
        '
        Me.colID_Parent.FieldName = "ID_Parent"
        Me.colID_Parent.Name = "colID_Parent"
        '
        'colSortindex
        '
        Me.colSortindex.FieldName = "Sortindex"
        Me.colSortindex.Name = "colSortindex"
        '
        'colROOT_Name
        '
        Me.colROOT_Name.FieldName = "ROOT_Name"
        Me.colROOT_Name.Name = "colROOT_Name"
        '
        'colTreeListName
        '
        Me.colTreeListName.Caption = " "
        Me.colTreeListName.FieldName = "TreeListName"
        Me.colTreeListName.Name = "colTreeListName"
        Me.colTreeListName.Visible = True
        Me.colTreeListName.VisibleIndex = 0
        '
        'colAktualisiertAm
        '
        Me.colAktualisiertAm.FieldName = "AktualisiertAm"
        Me.colAktualisiertAm.Name = "colAktualisiertAm"
        '
        'colistSTD
        '
        Me.colistSTD.FieldName = "istSTD"
        Me.colistSTD.Name = "colistSTD"
        '
        'colistSichtbar
        '
        Me.colistSichtbar.FieldName = "istSichtbar"
        Me.colistSichtbar.Name = "colistSichtbar"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 7.8!)
        Me.Label1.Location = New System.Drawing.Point(12, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Bearbeitungsstand:"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.BtnAbbrechen)
        Me.PanelControl1.Controls.Add(Me.BtnSpeichern)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 104)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(534, 65)
        Me.PanelControl1.TabIndex = 9
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.BackColor = System.Drawing.Color.Black
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton1.Appearance.ForeColor = System.Drawing.Color.White
        Me.SimpleButton1.Appearance.Options.UseBackColor = True
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Appearance.Options.UseForeColor = True
        Me.SimpleButton1.Location = New System.Drawing.Point(3, 4)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(91, 27)
        Me.SimpleButton1.TabIndex = 9
        Me.SimpleButton1.Text = "ÄNDERN"
        Me.SimpleButton1.Visible = False
        '
        'BtnAbbrechen
        '
        Me.BtnAbbrechen.Location = New System.Drawing.Point(443, 4)
        Me.BtnAbbrechen.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnAbbrechen.Name = "BtnAbbrechen"
        Me.BtnAbbrechen.Size = New System.Drawing.Size(91, 27)
        Me.BtnAbbrechen.TabIndex = 8
        Me.BtnAbbrechen.Text = "ABBRECHEN"
        '
        'BtnSpeichern
        '
        Me.BtnSpeichern.Appearance.BackColor = System.Drawing.Color.Black
        Me.BtnSpeichern.Appearance.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnSpeichern.Appearance.ForeColor = System.Drawing.Color.White
        Me.BtnSpeichern.Appearance.Options.UseBackColor = True
        Me.BtnSpeichern.Appearance.Options.UseFont = True
        Me.BtnSpeichern.Appearance.Options.UseForeColor = True
        Me.BtnSpeichern.Location = New System.Drawing.Point(349, 4)
        Me.BtnSpeichern.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSpeichern.Name = "BtnSpeichern"
        Me.BtnSpeichern.Size = New System.Drawing.Size(91, 27)
        Me.BtnSpeichern.TabIndex = 7
        Me.BtnSpeichern.Text = "SPEICHERN"
        '
        'ProgressBarControlBearbeitungsstand
        '
        Me.ProgressBarControlBearbeitungsstand.Location = New System.Drawing.Point(168, 80)
        Me.ProgressBarControlBearbeitungsstand.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ProgressBarControlBearbeitungsstand.Name = "ProgressBarControlBearbeitungsstand"
        Me.ProgressBarControlBearbeitungsstand.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.ProgressBarControlBearbeitungsstand.Properties.DisplayFormat.FormatString = "{0} %"
        Me.ProgressBarControlBearbeitungsstand.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ProgressBarControlBearbeitungsstand.Properties.EndColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ProgressBarControlBearbeitungsstand.Properties.ShowTitle = True
        Me.ProgressBarControlBearbeitungsstand.Properties.StartColor = System.Drawing.Color.Green
        Me.ProgressBarControlBearbeitungsstand.Size = New System.Drawing.Size(378, 18)
        Me.ProgressBarControlBearbeitungsstand.StyleController = Me.LayoutControl1
        Me.ProgressBarControlBearbeitungsstand.TabIndex = 6
        '
        'TextEditDateiname
        '
        Me.TextEditDateiname.Location = New System.Drawing.Point(267, 12)
        Me.TextEditDateiname.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextEditDateiname.Name = "TextEditDateiname"
        Me.TextEditDateiname.Properties.ReadOnly = True
        Me.TextEditDateiname.Size = New System.Drawing.Size(279, 20)
        Me.TextEditDateiname.StyleController = Me.LayoutControl1
        Me.TextEditDateiname.TabIndex = 5
        '
        'TextEditIndex
        '
        Me.TextEditIndex.Location = New System.Drawing.Point(90, 12)
        Me.TextEditIndex.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextEditIndex.Name = "TextEditIndex"
        Me.TextEditIndex.Properties.ReadOnly = True
        Me.TextEditIndex.Size = New System.Drawing.Size(95, 20)
        Me.TextEditIndex.StyleController = Me.LayoutControl1
        Me.TextEditIndex.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem2, Me.LayoutControlItemSpeichernUnterIndex, Me.EmptySpaceItem3, Me.LayoutControlItem4})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(558, 181)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Verdana", 7.8!)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.AppearanceItemCaptionDisabled.Font = New System.Drawing.Font("Verdana", 7.8!)
        Me.LayoutControlItem1.AppearanceItemCaptionDisabled.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.TextEditIndex
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.OptionsPrint.AppearanceItemText.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.OptionsPrint.AppearanceItemText.Options.UseFont = True
        Me.LayoutControlItem1.Size = New System.Drawing.Size(177, 24)
        Me.LayoutControlItem1.Text = "Index:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(66, 12)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.ProgressBarControlBearbeitungsstand
        Me.LayoutControlItem3.Location = New System.Drawing.Point(156, 68)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(382, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Verdana", 7.8!)
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.AppearanceItemCaptionDisabled.Font = New System.Drawing.Font("Verdana", 7.8!)
        Me.LayoutControlItem2.AppearanceItemCaptionDisabled.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.TextEditDateiname
        Me.LayoutControlItem2.Location = New System.Drawing.Point(177, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(361, 24)
        Me.LayoutControlItem2.Text = "Dateiname:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(66, 12)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.PanelControl1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(538, 69)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.Label1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(156, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(538, 10)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemSpeichernUnterIndex
        '
        Me.LayoutControlItemSpeichernUnterIndex.Control = Me.TreeListLookUpEdit1
        Me.LayoutControlItemSpeichernUnterIndex.Location = New System.Drawing.Point(156, 34)
        Me.LayoutControlItemSpeichernUnterIndex.Name = "LayoutControlItemSpeichernUnterIndex"
        Me.LayoutControlItemSpeichernUnterIndex.Size = New System.Drawing.Size(382, 24)
        Me.LayoutControlItemSpeichernUnterIndex.Text = "Speichern unter Index:"
        Me.LayoutControlItemSpeichernUnterIndex.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemSpeichernUnterIndex.TextVisible = False
        Me.LayoutControlItemSpeichernUnterIndex.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 58)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(538, 10)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BaumTableAdapter
        '
        Me.BaumTableAdapter.ClearBeforeFill = True
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.LabelSpeichernUnter
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(156, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        Me.LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'frmWordSave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(558, 181)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.IconOptions.Image = CType(resources.GetObject("frmWordSave.IconOptions.Image"), System.Drawing.Image)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWordSave"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ARBEITSPAPIER SPEICHERN OPTIONEN"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.TreeListLookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BaumBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeListLookUpEdit1TreeList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ProgressBarControlBearbeitungsstand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDateiname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditIndex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSpeichernUnterIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ProgressBarControlBearbeitungsstand As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents TextEditDateiname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditIndex As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Label1 As Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnAbbrechen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSpeichern As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TreeListLookUpEdit1 As DevExpress.XtraEditors.TreeListLookUpEdit
    Friend WithEvents TreeListLookUpEdit1TreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents LayoutControlItemSpeichernUnterIndex As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BaumBindingSource As BindingSource
    Friend WithEvents TELTANORDataSet As TELTANORDataSet
    Friend WithEvents BaumTableAdapter As TELTANORDataSetTableAdapters.BaumTableAdapter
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
    Friend WithEvents LabelSpeichernUnter As Label
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
End Class
