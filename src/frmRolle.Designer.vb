<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRolle
    Inherits DevExpress.XtraEditors.XtraForm

    'XtraForm überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRolle))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnAbbrechen = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAnmelden = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEditBenutzer = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditMandant = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditRolle = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditHandbücher = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditF = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditD = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditQS = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditEP = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditE = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditDW = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditSperren = New DevExpress.XtraEditors.CheckEdit()
        Me.ComboBoxEditBenutzer = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.UserBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.UserTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.UserTableAdapter()
        Me.CheckEditAusTELTANORAlt = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditBenutzer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditMandant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditRolle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditHandbücher.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditQS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditEP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditDW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditSperren.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditBenutzer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditAusTELTANORAlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.CheckEditAusTELTANORAlt)
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.TextEdit1)
        Me.LayoutControl1.Controls.Add(Me.CheckEditBenutzer)
        Me.LayoutControl1.Controls.Add(Me.CheckEditMandant)
        Me.LayoutControl1.Controls.Add(Me.CheckEditRolle)
        Me.LayoutControl1.Controls.Add(Me.CheckEditHandbücher)
        Me.LayoutControl1.Controls.Add(Me.CheckEditF)
        Me.LayoutControl1.Controls.Add(Me.CheckEditD)
        Me.LayoutControl1.Controls.Add(Me.CheckEditQS)
        Me.LayoutControl1.Controls.Add(Me.CheckEditEP)
        Me.LayoutControl1.Controls.Add(Me.CheckEditE)
        Me.LayoutControl1.Controls.Add(Me.CheckEditDW)
        Me.LayoutControl1.Controls.Add(Me.CheckEditSperren)
        Me.LayoutControl1.Controls.Add(Me.ComboBoxEditBenutzer)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1060, 668)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnAbbrechen)
        Me.PanelControl1.Controls.Add(Me.BtnAnmelden)
        Me.PanelControl1.Location = New System.Drawing.Point(18, 573)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1024, 77)
        Me.PanelControl1.TabIndex = 20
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
        Me.BtnAnmelden.Text = "SPEICHERN"
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(531, 18)
        Me.TextEdit1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(511, 26)
        Me.TextEdit1.StyleController = Me.LayoutControl1
        Me.TextEdit1.TabIndex = 4
        '
        'CheckEditBenutzer
        '
        Me.CheckEditBenutzer.Location = New System.Drawing.Point(531, 65)
        Me.CheckEditBenutzer.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckEditBenutzer.Name = "CheckEditBenutzer"
        Me.CheckEditBenutzer.Properties.Caption = "Benutzer"
        Me.CheckEditBenutzer.Size = New System.Drawing.Size(511, 27)
        Me.CheckEditBenutzer.StyleController = Me.LayoutControl1
        Me.CheckEditBenutzer.TabIndex = 5
        '
        'CheckEditMandant
        '
        Me.CheckEditMandant.Location = New System.Drawing.Point(531, 98)
        Me.CheckEditMandant.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckEditMandant.Name = "CheckEditMandant"
        Me.CheckEditMandant.Properties.Caption = "Mandanten"
        Me.CheckEditMandant.Size = New System.Drawing.Size(511, 27)
        Me.CheckEditMandant.StyleController = Me.LayoutControl1
        Me.CheckEditMandant.TabIndex = 6
        '
        'CheckEditRolle
        '
        Me.CheckEditRolle.Location = New System.Drawing.Point(531, 164)
        Me.CheckEditRolle.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckEditRolle.Name = "CheckEditRolle"
        Me.CheckEditRolle.Properties.Caption = "Rollen"
        Me.CheckEditRolle.Size = New System.Drawing.Size(511, 27)
        Me.CheckEditRolle.StyleController = Me.LayoutControl1
        Me.CheckEditRolle.TabIndex = 7
        '
        'CheckEditHandbücher
        '
        Me.CheckEditHandbücher.Location = New System.Drawing.Point(531, 197)
        Me.CheckEditHandbücher.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckEditHandbücher.Name = "CheckEditHandbücher"
        Me.CheckEditHandbücher.Properties.Caption = "Handbücher"
        Me.CheckEditHandbücher.Size = New System.Drawing.Size(511, 27)
        Me.CheckEditHandbücher.StyleController = Me.LayoutControl1
        Me.CheckEditHandbücher.TabIndex = 8
        '
        'CheckEditF
        '
        Me.CheckEditF.Location = New System.Drawing.Point(531, 240)
        Me.CheckEditF.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckEditF.Name = "CheckEditF"
        Me.CheckEditF.Properties.Caption = "Fertigstellen"
        Me.CheckEditF.Size = New System.Drawing.Size(511, 27)
        Me.CheckEditF.StyleController = Me.LayoutControl1
        Me.CheckEditF.TabIndex = 10
        '
        'CheckEditD
        '
        Me.CheckEditD.Location = New System.Drawing.Point(531, 273)
        Me.CheckEditD.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckEditD.Name = "CheckEditD"
        Me.CheckEditD.Properties.Caption = "Durchgesehen"
        Me.CheckEditD.Size = New System.Drawing.Size(511, 27)
        Me.CheckEditD.StyleController = Me.LayoutControl1
        Me.CheckEditD.TabIndex = 11
        '
        'CheckEditQS
        '
        Me.CheckEditQS.Location = New System.Drawing.Point(531, 306)
        Me.CheckEditQS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckEditQS.Name = "CheckEditQS"
        Me.CheckEditQS.Properties.Caption = "Qualitätssicherung"
        Me.CheckEditQS.Size = New System.Drawing.Size(511, 27)
        Me.CheckEditQS.StyleController = Me.LayoutControl1
        Me.CheckEditQS.TabIndex = 12
        '
        'CheckEditEP
        '
        Me.CheckEditEP.Location = New System.Drawing.Point(531, 131)
        Me.CheckEditEP.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckEditEP.Name = "CheckEditEP"
        Me.CheckEditEP.Properties.Caption = "Eigene Praxis"
        Me.CheckEditEP.Size = New System.Drawing.Size(511, 27)
        Me.CheckEditEP.StyleController = Me.LayoutControl1
        Me.CheckEditEP.TabIndex = 13
        '
        'CheckEditE
        '
        Me.CheckEditE.Location = New System.Drawing.Point(531, 382)
        Me.CheckEditE.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckEditE.Name = "CheckEditE"
        Me.CheckEditE.Properties.Caption = "Einstellungen"
        Me.CheckEditE.Size = New System.Drawing.Size(511, 27)
        Me.CheckEditE.StyleController = Me.LayoutControl1
        Me.CheckEditE.TabIndex = 14
        '
        'CheckEditDW
        '
        Me.CheckEditDW.Location = New System.Drawing.Point(531, 339)
        Me.CheckEditDW.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckEditDW.Name = "CheckEditDW"
        Me.CheckEditDW.Properties.Caption = "Datumswerte ändern"
        Me.CheckEditDW.Size = New System.Drawing.Size(511, 27)
        Me.CheckEditDW.StyleController = Me.LayoutControl1
        Me.CheckEditDW.TabIndex = 17
        '
        'CheckEditSperren
        '
        Me.CheckEditSperren.Location = New System.Drawing.Point(531, 425)
        Me.CheckEditSperren.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CheckEditSperren.Name = "CheckEditSperren"
        Me.CheckEditSperren.Properties.Caption = "Sperren"
        Me.CheckEditSperren.Size = New System.Drawing.Size(511, 27)
        Me.CheckEditSperren.StyleController = Me.LayoutControl1
        Me.CheckEditSperren.TabIndex = 18
        '
        'ComboBoxEditBenutzer
        '
        Me.ComboBoxEditBenutzer.EditValue = ""
        Me.ComboBoxEditBenutzer.Location = New System.Drawing.Point(531, 501)
        Me.ComboBoxEditBenutzer.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboBoxEditBenutzer.Name = "ComboBoxEditBenutzer"
        Me.ComboBoxEditBenutzer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditBenutzer.Properties.DataSource = Me.UserBindingSource
        Me.ComboBoxEditBenutzer.Properties.DisplayMember = "Anmeldung"
        Me.ComboBoxEditBenutzer.Properties.ValueMember = "Id"
        Me.ComboBoxEditBenutzer.Size = New System.Drawing.Size(511, 26)
        Me.ComboBoxEditBenutzer.StyleController = Me.LayoutControl1
        Me.ComboBoxEditBenutzer.TabIndex = 19
        '
        'UserBindingSource
        '
        Me.UserBindingSource.DataMember = "User"
        Me.UserBindingSource.DataSource = Me.TELTANORDataSet
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SimpleLabelItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.SimpleLabelItem4, Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem3, Me.LayoutControlItem13, Me.SimpleLabelItem5, Me.SimpleLabelItem6, Me.LayoutControlItem15, Me.EmptySpaceItem2, Me.LayoutControlItem16, Me.LayoutControlItem9, Me.SimpleLabelItem2, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.SimpleLabelItem3, Me.LayoutControlItem10, Me.LayoutControlItem14, Me.EmptySpaceItem6, Me.LayoutControlItem11})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1060, 668)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TextEdit1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(513, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(517, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 47)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(513, 165)
        Me.SimpleLabelItem1.Text = "Verwaltung:"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(95, 19)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.CheckEditBenutzer
        Me.LayoutControlItem2.Location = New System.Drawing.Point(513, 47)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(517, 33)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CheckEditMandant
        Me.LayoutControlItem3.Location = New System.Drawing.Point(513, 80)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(517, 33)
        Me.LayoutControlItem3.Text = "Mandanten"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.CheckEditF
        Me.LayoutControlItem7.Location = New System.Drawing.Point(513, 222)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(517, 33)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CheckEditD
        Me.LayoutControlItem6.Location = New System.Drawing.Point(513, 255)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(517, 33)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.CheckEditQS
        Me.LayoutControlItem8.Location = New System.Drawing.Point(513, 288)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(517, 33)
        Me.LayoutControlItem8.Text = "Qualitätssicherung"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(513, 32)
        Me.SimpleLabelItem4.Text = "Name:"
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(95, 19)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 32)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1030, 15)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CheckEditRolle
        Me.LayoutControlItem4.Location = New System.Drawing.Point(513, 146)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(517, 33)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.CheckEditHandbücher
        Me.LayoutControlItem5.Location = New System.Drawing.Point(513, 179)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(517, 33)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 473)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(1030, 10)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.CheckEditDW
        Me.LayoutControlItem13.Location = New System.Drawing.Point(513, 321)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(517, 33)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AllowHotTrack = False
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 407)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(513, 66)
        Me.SimpleLabelItem5.Text = "Arbeitshilfen:"
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(95, 19)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AllowHotTrack = False
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(0, 483)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(513, 32)
        Me.SimpleLabelItem6.Text = "Mitglieder:"
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(95, 19)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.ComboBoxEditBenutzer
        Me.LayoutControlItem15.Location = New System.Drawing.Point(513, 483)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(517, 32)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 515)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(1030, 40)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.PanelControl1
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 555)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(1030, 83)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.CheckEditEP
        Me.LayoutControlItem9.Location = New System.Drawing.Point(513, 113)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(517, 33)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem2.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 222)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.OptionsPrint.AppearanceItemText.Options.UseTextOptions = True
        Me.SimpleLabelItem2.OptionsPrint.AppearanceItemText.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(513, 132)
        Me.SimpleLabelItem2.Text = "Kopfdaten:"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(95, 19)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 212)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(1030, 10)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 354)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(1030, 10)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 364)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(513, 33)
        Me.SimpleLabelItem3.Text = "Zugang:"
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(95, 19)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.CheckEditE
        Me.LayoutControlItem10.Location = New System.Drawing.Point(513, 364)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(517, 33)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.CheckEditSperren
        Me.LayoutControlItem14.Location = New System.Drawing.Point(513, 407)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(517, 33)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 397)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(1030, 10)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'UserTableAdapter
        '
        Me.UserTableAdapter.ClearBeforeFill = True
        '
        'CheckEditAusTELTANORAlt
        '
        Me.CheckEditAusTELTANORAlt.Location = New System.Drawing.Point(531, 458)
        Me.CheckEditAusTELTANORAlt.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckEditAusTELTANORAlt.Name = "CheckEditAusTELTANORAlt"
        Me.CheckEditAusTELTANORAlt.Properties.Caption = "AP Übernahme aus TELTANOR"
        Me.CheckEditAusTELTANORAlt.Size = New System.Drawing.Size(511, 27)
        Me.CheckEditAusTELTANORAlt.StyleController = Me.LayoutControl1
        Me.CheckEditAusTELTANORAlt.TabIndex = 21
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.CheckEditAusTELTANORAlt
        Me.LayoutControlItem11.Location = New System.Drawing.Point(513, 440)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(517, 33)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'frmRolle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1060, 668)
        Me.Controls.Add(Me.LayoutControl1)
        Me.IconOptions.Image = CType(resources.GetObject("frmRolle.IconOptions.Image"), System.Drawing.Image)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRolle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "VERWALTUNG - ROLLE"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditBenutzer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditMandant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRolle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditHandbücher.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditQS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditEP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditDW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditSperren.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditBenutzer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditAusTELTANORAlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckEditBenutzer As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditMandant As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditRolle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditHandbücher As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditF As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditD As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditQS As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditEP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditE As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CheckEditDW As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEditSperren As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents ComboBoxEditBenutzer As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TELTANORDataSet As TELTANORDataSet
    Friend WithEvents UserBindingSource As BindingSource
    Friend WithEvents UserTableAdapter As TELTANORDataSetTableAdapters.UserTableAdapter
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnAbbrechen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAnmelden As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CheckEditAusTELTANORAlt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
End Class
