<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBenutzer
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
        Me.TextEditVorname = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditNachname = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditKuerzel = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditEmail = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditPasswort = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEditAlleMandanten = New DevExpress.XtraEditors.CheckEdit()
        Me.MemoEditKommentar = New DevExpress.XtraEditors.MemoEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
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
        Me.LayoutControl1.Controls.Add(Me.TextEditVorname)
        Me.LayoutControl1.Controls.Add(Me.TextEditNachname)
        Me.LayoutControl1.Controls.Add(Me.TextEditKuerzel)
        Me.LayoutControl1.Controls.Add(Me.TextEditEmail)
        Me.LayoutControl1.Controls.Add(Me.TextEditPasswort)
        Me.LayoutControl1.Controls.Add(Me.CheckEditAlleMandanten)
        Me.LayoutControl1.Controls.Add(Me.MemoEditKommentar)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(520, 276)
        Me.LayoutControl1.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnAbbrechen)
        Me.PanelControl1.Controls.Add(Me.BtnAnmelden)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 228)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(496, 36)
        Me.PanelControl1.TabIndex = 9
        '
        'BtnAbbrechen
        '
        Me.BtnAbbrechen.Location = New System.Drawing.Point(395, 4)
        Me.BtnAbbrechen.Name = "BtnAbbrechen"
        Me.BtnAbbrechen.Size = New System.Drawing.Size(91, 27)
        Me.BtnAbbrechen.TabIndex = 11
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
        Me.BtnAnmelden.TabIndex = 10
        Me.BtnAnmelden.Text = "SPEICHERN"
        '
        'TextEditVorname
        '
        Me.TextEditVorname.Location = New System.Drawing.Point(167, 12)
        Me.TextEditVorname.Name = "TextEditVorname"
        Me.TextEditVorname.Size = New System.Drawing.Size(341, 20)
        Me.TextEditVorname.StyleController = Me.LayoutControl1
        Me.TextEditVorname.TabIndex = 1
        '
        'TextEditNachname
        '
        Me.TextEditNachname.Location = New System.Drawing.Point(167, 36)
        Me.TextEditNachname.Name = "TextEditNachname"
        Me.TextEditNachname.Size = New System.Drawing.Size(341, 20)
        Me.TextEditNachname.StyleController = Me.LayoutControl1
        Me.TextEditNachname.TabIndex = 2
        '
        'TextEditKuerzel
        '
        Me.TextEditKuerzel.Location = New System.Drawing.Point(167, 60)
        Me.TextEditKuerzel.Name = "TextEditKuerzel"
        Me.TextEditKuerzel.Size = New System.Drawing.Size(341, 20)
        Me.TextEditKuerzel.StyleController = Me.LayoutControl1
        Me.TextEditKuerzel.TabIndex = 3
        '
        'TextEditEmail
        '
        Me.TextEditEmail.Location = New System.Drawing.Point(167, 84)
        Me.TextEditEmail.Name = "TextEditEmail"
        Me.TextEditEmail.Size = New System.Drawing.Size(341, 20)
        Me.TextEditEmail.StyleController = Me.LayoutControl1
        Me.TextEditEmail.TabIndex = 4
        '
        'TextEditPasswort
        '
        Me.TextEditPasswort.Location = New System.Drawing.Point(167, 108)
        Me.TextEditPasswort.Name = "TextEditPasswort"
        Me.TextEditPasswort.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextEditPasswort.Size = New System.Drawing.Size(341, 20)
        Me.TextEditPasswort.StyleController = Me.LayoutControl1
        Me.TextEditPasswort.TabIndex = 5
        '
        'CheckEditAlleMandanten
        '
        Me.CheckEditAlleMandanten.Location = New System.Drawing.Point(12, 132)
        Me.CheckEditAlleMandanten.Name = "CheckEditAlleMandanten"
        Me.CheckEditAlleMandanten.Properties.Caption = "Zugriff auf alle Mandanten"
        Me.CheckEditAlleMandanten.Size = New System.Drawing.Size(496, 20)
        Me.CheckEditAlleMandanten.StyleController = Me.LayoutControl1
        Me.CheckEditAlleMandanten.TabIndex = 6
        '
        'MemoEditKommentar
        '
        Me.MemoEditKommentar.Location = New System.Drawing.Point(167, 156)
        Me.MemoEditKommentar.Name = "MemoEditKommentar"
        Me.MemoEditKommentar.Size = New System.Drawing.Size(341, 60)
        Me.MemoEditKommentar.StyleController = Me.LayoutControl1
        Me.MemoEditKommentar.TabIndex = 7
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(520, 276)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TextEditVorname
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem1.Text = "Vorname:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TextEditNachname
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem2.Text = "Nachname:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.TextEditKuerzel
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem3.Text = "Kürzel (Anmeldung):"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.TextEditEmail
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem4.Text = "E-Mail:"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.TextEditPasswort
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem5.Text = "Passwort:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CheckEditAlleMandanten
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.MemoEditKommentar
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(496, 64)
        Me.LayoutControlItem7.Text = "Kommentar:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.PanelControl1
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(496, 40)
        Me.LayoutControlItem8.TextVisible = False
        '
        'frmBenutzer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 276)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "frmBenutzer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "BENUTZER"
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
    Friend WithEvents TextEditVorname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditNachname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditKuerzel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditPasswort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEditAlleMandanten As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MemoEditKommentar As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
End Class
