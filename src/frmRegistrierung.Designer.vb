<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistrierung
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistrierung))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnAbbrechen = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAnmelden = New DevExpress.XtraEditors.SimpleButton()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TextEditFirmaName = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditFirmaSitz = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditAdresse_Str = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditAdresse_Ort = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditRegKey = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditFreischaltcode = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditFirmaName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditFirmaSitz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditAdresse_Str.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditAdresse_Ort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditRegKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditFreischaltcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.TextEditFirmaName)
        Me.LayoutControl1.Controls.Add(Me.TextEditFirmaSitz)
        Me.LayoutControl1.Controls.Add(Me.TextEditAdresse_Str)
        Me.LayoutControl1.Controls.Add(Me.TextEditAdresse_Ort)
        Me.LayoutControl1.Controls.Add(Me.TextEditRegKey)
        Me.LayoutControl1.Controls.Add(Me.TextEditFreischaltcode)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(716, 298)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnAbbrechen)
        Me.PanelControl1.Controls.Add(Me.BtnAnmelden)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 247)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(692, 39)
        Me.PanelControl1.TabIndex = 8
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
        'BtnAnmelden
        '
        Me.BtnAnmelden.Appearance.BackColor = System.Drawing.Color.Black
        Me.BtnAnmelden.Appearance.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnAnmelden.Appearance.ForeColor = System.Drawing.Color.White
        Me.BtnAnmelden.Appearance.Options.UseBackColor = True
        Me.BtnAnmelden.Appearance.Options.UseFont = True
        Me.BtnAnmelden.Appearance.Options.UseForeColor = True
        Me.BtnAnmelden.Location = New System.Drawing.Point(266, 4)
        Me.BtnAnmelden.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnAnmelden.Name = "BtnAnmelden"
        Me.BtnAnmelden.Size = New System.Drawing.Size(91, 27)
        Me.BtnAnmelden.TabIndex = 7
        Me.BtnAnmelden.Text = "SPEICHERN"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem7, Me.SimpleLabelItem3, Me.EmptySpaceItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(716, 298)
        Me.Root.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(696, 17)
        Me.SimpleLabelItem1.Text = "Adressdaten:"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(99, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.CustomizationFormText = "Freischaltung:"
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 81)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(696, 17)
        Me.SimpleLabelItem2.Text = "Freischaltung:"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.PanelControl1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 235)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(696, 43)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 220)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(696, 15)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(696, 16)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AllowHtmlStringInCaption = True
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem3.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SimpleLabelItem3.AutoSizeMode = DevExpress.XtraLayout.SimpleLabelAutoSizeMode.None
        Me.SimpleLabelItem3.CustomizationFormText = resources.GetString("SimpleLabelItem3.CustomizationFormText")
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 98)
        Me.SimpleLabelItem3.MinSize = New System.Drawing.Size(200, 17)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.OptionsPrint.AppearanceItemText.Options.UseTextOptions = True
        Me.SimpleLabelItem3.OptionsPrint.AppearanceItemText.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SimpleLabelItem3.OptionsToolTip.AllowHtmlString = DevExpress.Utils.DefaultBoolean.[True]
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(696, 86)
        Me.SimpleLabelItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem3.StartNewLine = True
        Me.SimpleLabelItem3.Text = resources.GetString("SimpleLabelItem3.Text")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(50, 20)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 184)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(696, 12)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'TextEditFirmaName
        '
        Me.TextEditFirmaName.Location = New System.Drawing.Point(123, 29)
        Me.TextEditFirmaName.Name = "TextEditFirmaName"
        Me.TextEditFirmaName.Size = New System.Drawing.Size(233, 20)
        Me.TextEditFirmaName.StyleController = Me.LayoutControl1
        Me.TextEditFirmaName.TabIndex = 4
        '
        'TextEditFirmaSitz
        '
        Me.TextEditFirmaSitz.Location = New System.Drawing.Point(471, 29)
        Me.TextEditFirmaSitz.Name = "TextEditFirmaSitz"
        Me.TextEditFirmaSitz.Size = New System.Drawing.Size(233, 20)
        Me.TextEditFirmaSitz.StyleController = Me.LayoutControl1
        Me.TextEditFirmaSitz.TabIndex = 5
        '
        'TextEditAdresse_Str
        '
        Me.TextEditAdresse_Str.Location = New System.Drawing.Point(123, 53)
        Me.TextEditAdresse_Str.Name = "TextEditAdresse_Str"
        Me.TextEditAdresse_Str.Size = New System.Drawing.Size(233, 20)
        Me.TextEditAdresse_Str.StyleController = Me.LayoutControl1
        Me.TextEditAdresse_Str.TabIndex = 6
        '
        'TextEditAdresse_Ort
        '
        Me.TextEditAdresse_Ort.Location = New System.Drawing.Point(471, 53)
        Me.TextEditAdresse_Ort.Name = "TextEditAdresse_Ort"
        Me.TextEditAdresse_Ort.Size = New System.Drawing.Size(233, 20)
        Me.TextEditAdresse_Ort.StyleController = Me.LayoutControl1
        Me.TextEditAdresse_Ort.TabIndex = 7
        '
        'TextEditRegKey
        '
        Me.TextEditRegKey.Location = New System.Drawing.Point(123, 208)
        Me.TextEditRegKey.Name = "TextEditRegKey"
        Me.TextEditRegKey.Size = New System.Drawing.Size(233, 20)
        Me.TextEditRegKey.StyleController = Me.LayoutControl1
        Me.TextEditRegKey.TabIndex = 9
        '
        'TextEditFreischaltcode
        '
        Me.TextEditFreischaltcode.Location = New System.Drawing.Point(471, 208)
        Me.TextEditFreischaltcode.Name = "TextEditFreischaltcode"
        Me.TextEditFreischaltcode.Size = New System.Drawing.Size(233, 20)
        Me.TextEditFreischaltcode.StyleController = Me.LayoutControl1
        Me.TextEditFreischaltcode.TabIndex = 10
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TextEditFirmaName
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(348, 24)
        Me.LayoutControlItem1.Text = "Firma / Name:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.TextEditAdresse_Str
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(348, 24)
        Me.LayoutControlItem3.Text = "Strasse mit Nummer:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.TextEditAdresse_Ort
        Me.LayoutControlItem4.Location = New System.Drawing.Point(348, 41)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(348, 24)
        Me.LayoutControlItem4.Text = "PLZ und Ort:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TextEditFirmaSitz
        Me.LayoutControlItem2.Location = New System.Drawing.Point(348, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(348, 24)
        Me.LayoutControlItem2.Text = "Unternehmenssitz:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.TextEditRegKey
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 196)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(348, 24)
        Me.LayoutControlItem6.Text = "Registrierungscode:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.TextEditFreischaltcode
        Me.LayoutControlItem7.Location = New System.Drawing.Point(348, 196)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(348, 24)
        Me.LayoutControlItem7.Text = "Freischaltcode:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(99, 13)
        '
        'frmRegistrierung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(716, 298)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.LargeImage = CType(resources.GetObject("frmRegistrierung.IconOptions.LargeImage"), System.Drawing.Image)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistrierung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "REGISTRIERUNG"
        Me.TopMost = True
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditFirmaName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditFirmaSitz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditAdresse_Str.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditAdresse_Ort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRegKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditFreischaltcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents TextEditFirmaName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditFirmaSitz As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditAdresse_Str As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditAdresse_Ort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnAbbrechen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAnmelden As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEditRegKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditFreischaltcode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
