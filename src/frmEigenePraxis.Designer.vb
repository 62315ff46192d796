<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEigenePraxis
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnAbbrechen = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAnmelden = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEditName = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditSitz = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditAdresse_str = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditAdresse_plz_ort = New DevExpress.XtraEditors.TextEdit()
        Me.DateEditAbschlussstichtag = New DevExpress.XtraEditors.DateEdit()
        Me.MemoEditKommentar = New DevExpress.XtraEditors.MemoEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.TextEditName)
        Me.LayoutControl1.Controls.Add(Me.TextEditSitz)
        Me.LayoutControl1.Controls.Add(Me.TextEditAdresse_str)
        Me.LayoutControl1.Controls.Add(Me.TextEditAdresse_plz_ort)
        Me.LayoutControl1.Controls.Add(Me.DateEditAbschlussstichtag)
        Me.LayoutControl1.Controls.Add(Me.MemoEditKommentar)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(520, 252)
        Me.LayoutControl1.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnAbbrechen)
        Me.PanelControl1.Controls.Add(Me.BtnAnmelden)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 204)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(496, 36)
        Me.PanelControl1.TabIndex = 8
        '
        'BtnAbbrechen
        '
        Me.BtnAbbrechen.Location = New System.Drawing.Point(395, 4)
        Me.BtnAbbrechen.Name = "BtnAbbrechen"
        Me.BtnAbbrechen.Size = New System.Drawing.Size(91, 27)
        Me.BtnAbbrechen.TabIndex = 10
        Me.BtnAbbrechen.Text = "ABBRECHEN"
        '
        'BtnAnmelden
        '
        Me.BtnAnmelden.Appearance.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnAnmelden.Appearance.ForeColor = System.Drawing.Color.White
        Me.BtnAnmelden.Appearance.Options.UseBackColor = True
        Me.BtnAnmelden.Appearance.Options.UseFont = True
        Me.BtnAnmelden.Appearance.Options.UseForeColor = True
        Me.BtnAnmelden.Location = New System.Drawing.Point(284, 4)
        Me.BtnAnmelden.Name = "BtnAnmelden"
        Me.BtnAnmelden.Size = New System.Drawing.Size(91, 27)
        Me.BtnAnmelden.TabIndex = 9
        Me.BtnAnmelden.Text = "SPEICHERN"
        '
        'TextEditName
        '
        Me.TextEditName.Location = New System.Drawing.Point(167, 12)
        Me.TextEditName.Name = "TextEditName"
        Me.TextEditName.Size = New System.Drawing.Size(341, 20)
        Me.TextEditName.StyleController = Me.LayoutControl1
        Me.TextEditName.TabIndex = 1
        '
        'TextEditSitz
        '
        Me.TextEditSitz.Location = New System.Drawing.Point(167, 36)
        Me.TextEditSitz.Name = "TextEditSitz"
        Me.TextEditSitz.Size = New System.Drawing.Size(341, 20)
        Me.TextEditSitz.StyleController = Me.LayoutControl1
        Me.TextEditSitz.TabIndex = 2
        '
        'TextEditAdresse_str
        '
        Me.TextEditAdresse_str.Location = New System.Drawing.Point(167, 60)
        Me.TextEditAdresse_str.Name = "TextEditAdresse_str"
        Me.TextEditAdresse_str.Size = New System.Drawing.Size(341, 20)
        Me.TextEditAdresse_str.StyleController = Me.LayoutControl1
        Me.TextEditAdresse_str.TabIndex = 3
        '
        'TextEditAdresse_plz_ort
        '
        Me.TextEditAdresse_plz_ort.Location = New System.Drawing.Point(167, 84)
        Me.TextEditAdresse_plz_ort.Name = "TextEditAdresse_plz_ort"
        Me.TextEditAdresse_plz_ort.Size = New System.Drawing.Size(341, 20)
        Me.TextEditAdresse_plz_ort.StyleController = Me.LayoutControl1
        Me.TextEditAdresse_plz_ort.TabIndex = 4
        '
        'DateEditAbschlussstichtag
        '
        Me.DateEditAbschlussstichtag.Location = New System.Drawing.Point(167, 108)
        Me.DateEditAbschlussstichtag.Name = "DateEditAbschlussstichtag"
        Me.DateEditAbschlussstichtag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditAbschlussstichtag.Size = New System.Drawing.Size(341, 20)
        Me.DateEditAbschlussstichtag.StyleController = Me.LayoutControl1
        Me.DateEditAbschlussstichtag.TabIndex = 5
        '
        'MemoEditKommentar
        '
        Me.MemoEditKommentar.Location = New System.Drawing.Point(167, 132)
        Me.MemoEditKommentar.Name = "MemoEditKommentar"
        Me.MemoEditKommentar.Size = New System.Drawing.Size(341, 60)
        Me.MemoEditKommentar.StyleController = Me.LayoutControl1
        Me.MemoEditKommentar.TabIndex = 6
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(520, 252)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TextEditName
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem1.Text = "Name:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TextEditSitz
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem2.Text = "Sitz:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.TextEditAdresse_str
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem3.Text = "Straße:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.TextEditAdresse_plz_ort
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem4.Text = "PLZ / Ort:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.DateEditAbschlussstichtag
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem5.Text = "Abschlussstichtag:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.MemoEditKommentar
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(496, 64)
        Me.LayoutControlItem6.Text = "Kommentar:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.PanelControl1
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(496, 40)
        Me.LayoutControlItem7.TextVisible = False
        '
        'frmEigenePraxis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 252)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "frmEigenePraxis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EIGENE PRAXIS"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnAbbrechen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAnmelden As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEditName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditSitz As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditAdresse_str As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditAdresse_plz_ort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateEditAbschlussstichtag As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MemoEditKommentar As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
End Class
