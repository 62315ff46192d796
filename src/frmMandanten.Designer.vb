<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMandanten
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
        Me.TextEditNr = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditName = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditRechtsform = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEditKapitalorientiert = New DevExpress.XtraEditors.CheckEdit()
        Me.TextEditBranche = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditSitz = New DevExpress.XtraEditors.TextEdit()
        Me.DateEditGegruendetAm = New DevExpress.XtraEditors.DateEdit()
        Me.TextEditAdresse_str = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditAdresse_plz_ort = New DevExpress.XtraEditors.TextEdit()
        Me.DateEditAbschlussstichtag = New DevExpress.XtraEditors.DateEdit()
        Me.TextEditGroesse = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEditSiegel = New DevExpress.XtraEditors.CheckEdit()
        Me.TextEditAuftragserweiterung = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditRechnungslegungsnorm = New DevExpress.XtraEditors.TextEdit()
        Me.MemoEditNotizen = New DevExpress.XtraEditors.MemoEdit()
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
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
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
        Me.LayoutControl1.Controls.Add(Me.TextEditNr)
        Me.LayoutControl1.Controls.Add(Me.TextEditName)
        Me.LayoutControl1.Controls.Add(Me.TextEditRechtsform)
        Me.LayoutControl1.Controls.Add(Me.CheckEditKapitalorientiert)
        Me.LayoutControl1.Controls.Add(Me.TextEditBranche)
        Me.LayoutControl1.Controls.Add(Me.TextEditSitz)
        Me.LayoutControl1.Controls.Add(Me.DateEditGegruendetAm)
        Me.LayoutControl1.Controls.Add(Me.TextEditAdresse_str)
        Me.LayoutControl1.Controls.Add(Me.TextEditAdresse_plz_ort)
        Me.LayoutControl1.Controls.Add(Me.DateEditAbschlussstichtag)
        Me.LayoutControl1.Controls.Add(Me.TextEditGroesse)
        Me.LayoutControl1.Controls.Add(Me.CheckEditSiegel)
        Me.LayoutControl1.Controls.Add(Me.TextEditAuftragserweiterung)
        Me.LayoutControl1.Controls.Add(Me.TextEditRechnungslegungsnorm)
        Me.LayoutControl1.Controls.Add(Me.MemoEditNotizen)
        Me.LayoutControl1.Controls.Add(Me.MemoEditKommentar)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(520, 532)
        Me.LayoutControl1.TabIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnAbbrechen)
        Me.PanelControl1.Controls.Add(Me.BtnAnmelden)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 484)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(496, 36)
        Me.PanelControl1.TabIndex = 18
        '
        'BtnAbbrechen
        '
        Me.BtnAbbrechen.Location = New System.Drawing.Point(395, 4)
        Me.BtnAbbrechen.Name = "BtnAbbrechen"
        Me.BtnAbbrechen.Size = New System.Drawing.Size(91, 27)
        Me.BtnAbbrechen.TabIndex = 20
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
        Me.BtnAnmelden.TabIndex = 19
        Me.BtnAnmelden.Text = "SPEICHERN"
        '
        'TextEditNr
        '
        Me.TextEditNr.Location = New System.Drawing.Point(167, 12)
        Me.TextEditNr.Name = "TextEditNr"
        Me.TextEditNr.Size = New System.Drawing.Size(341, 20)
        Me.TextEditNr.StyleController = Me.LayoutControl1
        Me.TextEditNr.TabIndex = 1
        '
        'TextEditName
        '
        Me.TextEditName.Location = New System.Drawing.Point(167, 36)
        Me.TextEditName.Name = "TextEditName"
        Me.TextEditName.Size = New System.Drawing.Size(341, 20)
        Me.TextEditName.StyleController = Me.LayoutControl1
        Me.TextEditName.TabIndex = 2
        '
        'TextEditRechtsform
        '
        Me.TextEditRechtsform.Location = New System.Drawing.Point(167, 60)
        Me.TextEditRechtsform.Name = "TextEditRechtsform"
        Me.TextEditRechtsform.Size = New System.Drawing.Size(341, 20)
        Me.TextEditRechtsform.StyleController = Me.LayoutControl1
        Me.TextEditRechtsform.TabIndex = 3
        '
        'CheckEditKapitalorientiert
        '
        Me.CheckEditKapitalorientiert.Location = New System.Drawing.Point(12, 84)
        Me.CheckEditKapitalorientiert.Name = "CheckEditKapitalorientiert"
        Me.CheckEditKapitalorientiert.Properties.Caption = "kapitalmarktorientiert"
        Me.CheckEditKapitalorientiert.Size = New System.Drawing.Size(496, 20)
        Me.CheckEditKapitalorientiert.StyleController = Me.LayoutControl1
        Me.CheckEditKapitalorientiert.TabIndex = 4
        '
        'TextEditBranche
        '
        Me.TextEditBranche.Location = New System.Drawing.Point(167, 108)
        Me.TextEditBranche.Name = "TextEditBranche"
        Me.TextEditBranche.Size = New System.Drawing.Size(341, 20)
        Me.TextEditBranche.StyleController = Me.LayoutControl1
        Me.TextEditBranche.TabIndex = 5
        '
        'TextEditSitz
        '
        Me.TextEditSitz.Location = New System.Drawing.Point(167, 132)
        Me.TextEditSitz.Name = "TextEditSitz"
        Me.TextEditSitz.Size = New System.Drawing.Size(341, 20)
        Me.TextEditSitz.StyleController = Me.LayoutControl1
        Me.TextEditSitz.TabIndex = 6
        '
        'DateEditGegruendetAm
        '
        Me.DateEditGegruendetAm.Location = New System.Drawing.Point(167, 156)
        Me.DateEditGegruendetAm.Name = "DateEditGegruendetAm"
        Me.DateEditGegruendetAm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditGegruendetAm.Size = New System.Drawing.Size(341, 20)
        Me.DateEditGegruendetAm.StyleController = Me.LayoutControl1
        Me.DateEditGegruendetAm.TabIndex = 7
        '
        'TextEditAdresse_str
        '
        Me.TextEditAdresse_str.Location = New System.Drawing.Point(167, 180)
        Me.TextEditAdresse_str.Name = "TextEditAdresse_str"
        Me.TextEditAdresse_str.Size = New System.Drawing.Size(341, 20)
        Me.TextEditAdresse_str.StyleController = Me.LayoutControl1
        Me.TextEditAdresse_str.TabIndex = 8
        '
        'TextEditAdresse_plz_ort
        '
        Me.TextEditAdresse_plz_ort.Location = New System.Drawing.Point(167, 204)
        Me.TextEditAdresse_plz_ort.Name = "TextEditAdresse_plz_ort"
        Me.TextEditAdresse_plz_ort.Size = New System.Drawing.Size(341, 20)
        Me.TextEditAdresse_plz_ort.StyleController = Me.LayoutControl1
        Me.TextEditAdresse_plz_ort.TabIndex = 9
        '
        'DateEditAbschlussstichtag
        '
        Me.DateEditAbschlussstichtag.Location = New System.Drawing.Point(167, 228)
        Me.DateEditAbschlussstichtag.Name = "DateEditAbschlussstichtag"
        Me.DateEditAbschlussstichtag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditAbschlussstichtag.Size = New System.Drawing.Size(341, 20)
        Me.DateEditAbschlussstichtag.StyleController = Me.LayoutControl1
        Me.DateEditAbschlussstichtag.TabIndex = 10
        '
        'TextEditGroesse
        '
        Me.TextEditGroesse.Location = New System.Drawing.Point(167, 252)
        Me.TextEditGroesse.Name = "TextEditGroesse"
        Me.TextEditGroesse.Size = New System.Drawing.Size(341, 20)
        Me.TextEditGroesse.StyleController = Me.LayoutControl1
        Me.TextEditGroesse.TabIndex = 11
        '
        'CheckEditSiegel
        '
        Me.CheckEditSiegel.Location = New System.Drawing.Point(12, 276)
        Me.CheckEditSiegel.Name = "CheckEditSiegel"
        Me.CheckEditSiegel.Properties.Caption = "Siegel"
        Me.CheckEditSiegel.Size = New System.Drawing.Size(496, 20)
        Me.CheckEditSiegel.StyleController = Me.LayoutControl1
        Me.CheckEditSiegel.TabIndex = 12
        '
        'TextEditAuftragserweiterung
        '
        Me.TextEditAuftragserweiterung.Location = New System.Drawing.Point(167, 300)
        Me.TextEditAuftragserweiterung.Name = "TextEditAuftragserweiterung"
        Me.TextEditAuftragserweiterung.Size = New System.Drawing.Size(341, 20)
        Me.TextEditAuftragserweiterung.StyleController = Me.LayoutControl1
        Me.TextEditAuftragserweiterung.TabIndex = 13
        '
        'TextEditRechnungslegungsnorm
        '
        Me.TextEditRechnungslegungsnorm.Location = New System.Drawing.Point(167, 324)
        Me.TextEditRechnungslegungsnorm.Name = "TextEditRechnungslegungsnorm"
        Me.TextEditRechnungslegungsnorm.Size = New System.Drawing.Size(341, 20)
        Me.TextEditRechnungslegungsnorm.StyleController = Me.LayoutControl1
        Me.TextEditRechnungslegungsnorm.TabIndex = 14
        '
        'MemoEditNotizen
        '
        Me.MemoEditNotizen.Location = New System.Drawing.Point(167, 348)
        Me.MemoEditNotizen.Name = "MemoEditNotizen"
        Me.MemoEditNotizen.Size = New System.Drawing.Size(341, 60)
        Me.MemoEditNotizen.StyleController = Me.LayoutControl1
        Me.MemoEditNotizen.TabIndex = 15
        '
        'MemoEditKommentar
        '
        Me.MemoEditKommentar.Location = New System.Drawing.Point(167, 412)
        Me.MemoEditKommentar.Name = "MemoEditKommentar"
        Me.MemoEditKommentar.Size = New System.Drawing.Size(341, 60)
        Me.MemoEditKommentar.StyleController = Me.LayoutControl1
        Me.MemoEditKommentar.TabIndex = 16
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(520, 532)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TextEditNr
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem1.Text = "Mandanten-Nr.:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TextEditName
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem2.Text = "Name:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.TextEditRechtsform
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem3.Text = "Rechtsform:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CheckEditKapitalorientiert
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.TextEditBranche
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem5.Text = "Branche:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.TextEditSitz
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem6.Text = "Sitz:"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.DateEditGegruendetAm
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem7.Text = "Gegründet am:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.TextEditAdresse_str
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem8.Text = "Straße:"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.TextEditAdresse_plz_ort
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem9.Text = "PLZ / Ort:"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.DateEditAbschlussstichtag
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem10.Text = "Abschlussstichtag:"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.TextEditGroesse
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem11.Text = "Größe:"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.CheckEditSiegel
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.TextEditAuftragserweiterung
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem13.Text = "Auftragserweiterung:"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.TextEditRechnungslegungsnorm
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 312)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(496, 24)
        Me.LayoutControlItem14.Text = "Rechnungslegungsnorm:"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.MemoEditNotizen
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 336)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(496, 64)
        Me.LayoutControlItem15.Text = "Notizen:"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.MemoEditKommentar
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 400)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(496, 64)
        Me.LayoutControlItem16.Text = "Kommentar:"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(150, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.PanelControl1
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 472)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(496, 40)
        Me.LayoutControlItem17.TextVisible = False
        '
        'frmMandanten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 532)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "frmMandanten"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MANDANT"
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
    Friend WithEvents TextEditNr As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditRechtsform As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEditKapitalorientiert As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditBranche As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditSitz As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateEditGegruendetAm As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditAdresse_str As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditAdresse_plz_ort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateEditAbschlussstichtag As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditGroesse As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEditSiegel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditAuftragserweiterung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditRechnungslegungsnorm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MemoEditNotizen As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MemoEditKommentar As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
End Class
