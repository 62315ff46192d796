<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLizenzverwaltung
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLizenzverwaltung))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lblInfoInhalt = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnAbbrechen = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAnmelden = New DevExpress.XtraEditors.SimpleButton()
        Me.TextBoxCheckout = New System.Windows.Forms.TextBox()
        Me.TextBoxEingelogt = New System.Windows.Forms.TextBox()
        Me.TextBoxAnzahlBenutzer = New System.Windows.Forms.TextBox()
        Me.TextBoxSeriennummer = New System.Windows.Forms.TextBox()
        Me.TextBoxClientCode = New System.Windows.Forms.TextBox()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextEditRegKey = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEditMABV = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditBILMOG_KAP = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditBILMOG_JAE = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditBILMOG_JAP = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditOHB = New DevExpress.XtraEditors.CheckEdit()
        Me.txtFreischaltcode = New DevExpress.XtraEditors.TextEdit()
        Me.btnLoggedUser = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemRegistrierungscode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditRegKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditMABV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditBILMOG_KAP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditBILMOG_JAE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditBILMOG_JAP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditOHB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFreischaltcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRegistrierungscode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.TextEditRegKey)
        Me.LayoutControl1.Controls.Add(Me.lblInfoInhalt)
        Me.LayoutControl1.Controls.Add(Me.Label1)
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.TextBoxCheckout)
        Me.LayoutControl1.Controls.Add(Me.TextBoxEingelogt)
        Me.LayoutControl1.Controls.Add(Me.TextBoxAnzahlBenutzer)
        Me.LayoutControl1.Controls.Add(Me.TextBoxSeriennummer)
        Me.LayoutControl1.Controls.Add(Me.TextBoxClientCode)
        Me.LayoutControl1.Controls.Add(Me.CheckEditMABV)
        Me.LayoutControl1.Controls.Add(Me.CheckEditBILMOG_KAP)
        Me.LayoutControl1.Controls.Add(Me.CheckEditBILMOG_JAE)
        Me.LayoutControl1.Controls.Add(Me.CheckEditBILMOG_JAP)
        Me.LayoutControl1.Controls.Add(Me.CheckEditOHB)
        Me.LayoutControl1.Controls.Add(Me.txtFreischaltcode)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.btnLoggedUser)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(1420, 484)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lblInfoInhalt
        '
        Me.lblInfoInhalt.Location = New System.Drawing.Point(18, 254)
        Me.lblInfoInhalt.MaximumSize = New System.Drawing.Size(0, 58)
        Me.lblInfoInhalt.MinimumSize = New System.Drawing.Size(0, 47)
        Me.lblInfoInhalt.Name = "lblInfoInhalt"
        Me.lblInfoInhalt.Size = New System.Drawing.Size(1384, 47)
        Me.lblInfoInhalt.TabIndex = 23
        Me.lblInfoInhalt.Text = "Sie können mit Eingabe eines Freischaltcodes zusätzliche Lizenzen oder Module fre" &
    "ischalten lassen."
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(673, 18)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(729, 30)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Module:"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnAbbrechen)
        Me.PanelControl1.Controls.Add(Me.BtnAnmelden)
        Me.PanelControl1.Location = New System.Drawing.Point(18, 419)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1384, 47)
        Me.PanelControl1.TabIndex = 7
        '
        'BtnAbbrechen
        '
        Me.BtnAbbrechen.Location = New System.Drawing.Point(794, 6)
        Me.BtnAbbrechen.Name = "BtnAbbrechen"
        Me.BtnAbbrechen.Size = New System.Drawing.Size(136, 39)
        Me.BtnAbbrechen.TabIndex = 8
        Me.BtnAbbrechen.Text = "SCHLIESSEN"
        '
        'BtnAnmelden
        '
        Me.BtnAnmelden.Appearance.BackColor = System.Drawing.Color.Black
        Me.BtnAnmelden.Appearance.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnAnmelden.Appearance.ForeColor = System.Drawing.Color.White
        Me.BtnAnmelden.Appearance.Options.UseBackColor = True
        Me.BtnAnmelden.Appearance.Options.UseFont = True
        Me.BtnAnmelden.Appearance.Options.UseForeColor = True
        Me.BtnAnmelden.Location = New System.Drawing.Point(652, 6)
        Me.BtnAnmelden.Name = "BtnAnmelden"
        Me.BtnAnmelden.Size = New System.Drawing.Size(136, 39)
        Me.BtnAnmelden.TabIndex = 7
        Me.BtnAnmelden.Text = "ANMELDEN"
        Me.BtnAnmelden.Visible = False
        '
        'TextBoxCheckout
        '
        Me.TextBoxCheckout.Location = New System.Drawing.Point(173, 132)
        Me.TextBoxCheckout.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TextBoxCheckout.Name = "TextBoxCheckout"
        Me.TextBoxCheckout.ReadOnly = True
        Me.TextBoxCheckout.Size = New System.Drawing.Size(494, 30)
        Me.TextBoxCheckout.TabIndex = 14
        '
        'TextBoxEingelogt
        '
        Me.TextBoxEingelogt.Location = New System.Drawing.Point(173, 90)
        Me.TextBoxEingelogt.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TextBoxEingelogt.Name = "TextBoxEingelogt"
        Me.TextBoxEingelogt.ReadOnly = True
        Me.TextBoxEingelogt.Size = New System.Drawing.Size(421, 30)
        Me.TextBoxEingelogt.TabIndex = 13
        '
        'TextBoxAnzahlBenutzer
        '
        Me.TextBoxAnzahlBenutzer.Location = New System.Drawing.Point(173, 54)
        Me.TextBoxAnzahlBenutzer.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TextBoxAnzahlBenutzer.Name = "TextBoxAnzahlBenutzer"
        Me.TextBoxAnzahlBenutzer.ReadOnly = True
        Me.TextBoxAnzahlBenutzer.Size = New System.Drawing.Size(494, 30)
        Me.TextBoxAnzahlBenutzer.TabIndex = 12
        '
        'TextBoxSeriennummer
        '
        Me.TextBoxSeriennummer.Location = New System.Drawing.Point(173, 18)
        Me.TextBoxSeriennummer.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TextBoxSeriennummer.Name = "TextBoxSeriennummer"
        Me.TextBoxSeriennummer.ReadOnly = True
        Me.TextBoxSeriennummer.Size = New System.Drawing.Size(494, 30)
        Me.TextBoxSeriennummer.TabIndex = 11
        '
        'TextBoxClientCode
        '
        Me.TextBoxClientCode.Location = New System.Drawing.Point(173, 168)
        Me.TextBoxClientCode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TextBoxClientCode.Name = "TextBoxClientCode"
        Me.TextBoxClientCode.ReadOnly = True
        Me.TextBoxClientCode.Size = New System.Drawing.Size(494, 30)
        Me.TextBoxClientCode.TabIndex = 10
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(723, 307)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(136, 32)
        Me.SimpleButton1.StyleController = Me.LayoutControl1
        Me.SimpleButton1.TabIndex = 25
        Me.SimpleButton1.Text = "Senden"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.EmptySpaceItem2, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.SimpleLabelItem1, Me.LayoutControlItem15, Me.EmptySpaceItem3, Me.LayoutControlItemRegistrierungscode, Me.LayoutControlItem16, Me.LayoutControlItem6})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1420, 484)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(679, 201)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(711, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.TextBoxClientCode
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(655, 61)
        Me.LayoutControlItem7.Text = "Clientcode:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(137, 19)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.TextBoxSeriennummer
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(655, 36)
        Me.LayoutControlItem8.Text = "Seriennummer:"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(137, 19)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.TextBoxAnzahlBenutzer
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(655, 36)
        Me.LayoutControlItem9.Text = "Anzahl Benutzer:"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(137, 19)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.TextBoxEingelogt
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(582, 42)
        Me.LayoutControlItem10.Text = "Benutzer eingelogt:"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(137, 19)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.TextBoxCheckout
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(655, 36)
        Me.LayoutControlItem11.Text = "Benutzer Chekcout:"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(137, 19)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(655, 36)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(24, 175)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.PanelControl1
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 401)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(1390, 53)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.Label1
        Me.LayoutControlItem13.Location = New System.Drawing.Point(655, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(735, 36)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.lblInfoInhalt
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 236)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(1390, 53)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 211)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(1390, 25)
        Me.SimpleLabelItem1.Text = "Info:"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(137, 19)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(847, 289)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(543, 112)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.SimpleButton1
        Me.LayoutControlItem16.Location = New System.Drawing.Point(705, 289)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(142, 38)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(142, 38)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(142, 112)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'TextEditRegKey
        '
        Me.TextEditRegKey.Location = New System.Drawing.Point(173, 307)
        Me.TextEditRegKey.Margin = New System.Windows.Forms.Padding(4)
        Me.TextEditRegKey.Name = "TextEditRegKey"
        Me.TextEditRegKey.Size = New System.Drawing.Size(544, 26)
        Me.TextEditRegKey.StyleController = Me.LayoutControl1
        Me.TextEditRegKey.TabIndex = 10
        '
        'CheckEditMABV
        '
        Me.CheckEditMABV.Location = New System.Drawing.Point(697, 186)
        Me.CheckEditMABV.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CheckEditMABV.Name = "CheckEditMABV"
        Me.CheckEditMABV.Properties.Caption = "Makler- und Bauträgerverordnung (nicht installiert)"
        Me.CheckEditMABV.Properties.ReadOnly = True
        Me.CheckEditMABV.Size = New System.Drawing.Size(705, 27)
        Me.CheckEditMABV.StyleController = Me.LayoutControl1
        Me.CheckEditMABV.TabIndex = 8
        '
        'CheckEditBILMOG_KAP
        '
        Me.CheckEditBILMOG_KAP.Location = New System.Drawing.Point(697, 153)
        Me.CheckEditBILMOG_KAP.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CheckEditBILMOG_KAP.Name = "CheckEditBILMOG_KAP"
        Me.CheckEditBILMOG_KAP.Properties.Caption = "Konzernabshlussprüfung (nicht installiert)"
        Me.CheckEditBILMOG_KAP.Properties.ReadOnly = True
        Me.CheckEditBILMOG_KAP.Size = New System.Drawing.Size(705, 27)
        Me.CheckEditBILMOG_KAP.StyleController = Me.LayoutControl1
        Me.CheckEditBILMOG_KAP.TabIndex = 7
        '
        'CheckEditBILMOG_JAE
        '
        Me.CheckEditBILMOG_JAE.Location = New System.Drawing.Point(697, 120)
        Me.CheckEditBILMOG_JAE.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CheckEditBILMOG_JAE.Name = "CheckEditBILMOG_JAE"
        Me.CheckEditBILMOG_JAE.Properties.Caption = "Jahresabschlusserstellung (nicht installiert)"
        Me.CheckEditBILMOG_JAE.Properties.ReadOnly = True
        Me.CheckEditBILMOG_JAE.Size = New System.Drawing.Size(705, 27)
        Me.CheckEditBILMOG_JAE.StyleController = Me.LayoutControl1
        Me.CheckEditBILMOG_JAE.TabIndex = 6
        '
        'CheckEditBILMOG_JAP
        '
        Me.CheckEditBILMOG_JAP.Location = New System.Drawing.Point(697, 87)
        Me.CheckEditBILMOG_JAP.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CheckEditBILMOG_JAP.Name = "CheckEditBILMOG_JAP"
        Me.CheckEditBILMOG_JAP.Properties.Caption = "Jahresabschlussprüfung (nicht installiert)"
        Me.CheckEditBILMOG_JAP.Properties.ReadOnly = True
        Me.CheckEditBILMOG_JAP.Size = New System.Drawing.Size(705, 27)
        Me.CheckEditBILMOG_JAP.StyleController = Me.LayoutControl1
        Me.CheckEditBILMOG_JAP.TabIndex = 5
        '
        'CheckEditOHB
        '
        Me.CheckEditOHB.Location = New System.Drawing.Point(697, 54)
        Me.CheckEditOHB.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CheckEditOHB.Name = "CheckEditOHB"
        Me.CheckEditOHB.Properties.Caption = "Organisationshandbuch (nicht installiert)"
        Me.CheckEditOHB.Properties.ReadOnly = True
        Me.CheckEditOHB.Size = New System.Drawing.Size(705, 27)
        Me.CheckEditOHB.StyleController = Me.LayoutControl1
        Me.CheckEditOHB.TabIndex = 4
        '
        'txtFreischaltcode
        '
        Me.txtFreischaltcode.Location = New System.Drawing.Point(173, 363)
        Me.txtFreischaltcode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFreischaltcode.Name = "txtFreischaltcode"
        Me.txtFreischaltcode.Size = New System.Drawing.Size(544, 26)
        Me.txtFreischaltcode.StyleController = Me.LayoutControl1
        Me.txtFreischaltcode.TabIndex = 24
        '
        'btnLoggedUser
        '
        Me.btnLoggedUser.Appearance.Options.UseTextOptions = True
        Me.btnLoggedUser.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnLoggedUser.ImageOptions.Image = CType(resources.GetObject("btnLoggedUser.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLoggedUser.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnLoggedUser.Location = New System.Drawing.Point(600, 90)
        Me.btnLoggedUser.Name = "btnLoggedUser"
        Me.btnLoggedUser.Size = New System.Drawing.Size(67, 36)
        Me.btnLoggedUser.StyleController = Me.LayoutControl1
        Me.btnLoggedUser.TabIndex = 26
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.CheckEditOHB
        Me.LayoutControlItem1.Location = New System.Drawing.Point(679, 36)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(711, 33)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.CheckEditBILMOG_JAP
        Me.LayoutControlItem2.Location = New System.Drawing.Point(679, 69)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(711, 33)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CheckEditBILMOG_JAE
        Me.LayoutControlItem3.Location = New System.Drawing.Point(679, 102)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(711, 33)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CheckEditBILMOG_KAP
        Me.LayoutControlItem4.Location = New System.Drawing.Point(679, 135)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(711, 33)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.CheckEditMABV
        Me.LayoutControlItem5.Location = New System.Drawing.Point(679, 168)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(711, 33)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtFreischaltcode
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 345)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(0, 56)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(1, 56)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(705, 56)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Freischaltcode:"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(137, 19)
        '
        'LayoutControlItemRegistrierungscode
        '
        Me.LayoutControlItemRegistrierungscode.Control = Me.TextEditRegKey
        Me.LayoutControlItemRegistrierungscode.Location = New System.Drawing.Point(0, 289)
        Me.LayoutControlItemRegistrierungscode.MaxSize = New System.Drawing.Size(0, 56)
        Me.LayoutControlItemRegistrierungscode.MinSize = New System.Drawing.Size(1, 56)
        Me.LayoutControlItemRegistrierungscode.Name = "LayoutControlItemRegistrierungscode"
        Me.LayoutControlItemRegistrierungscode.Size = New System.Drawing.Size(705, 56)
        Me.LayoutControlItemRegistrierungscode.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemRegistrierungscode.Text = "Registrierungscode"
        Me.LayoutControlItemRegistrierungscode.TextSize = New System.Drawing.Size(137, 19)
        Me.LayoutControlItemRegistrierungscode.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnLoggedUser
        Me.LayoutControlItem6.Location = New System.Drawing.Point(582, 72)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(73, 42)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'frmLizenzverwaltung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1420, 484)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.LargeImage = CType(resources.GetObject("frmLizenzverwaltung.IconOptions.LargeImage"), System.Drawing.Image)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLizenzverwaltung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "LIZENZVERWALTUNG"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRegKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditMABV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditBILMOG_KAP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditBILMOG_JAE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditBILMOG_JAP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditOHB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFreischaltcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRegistrierungscode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CheckEditOHB As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TextBoxCheckout As Windows.Forms.TextBox
    Friend WithEvents TextBoxEingelogt As Windows.Forms.TextBox
    Friend WithEvents TextBoxAnzahlBenutzer As Windows.Forms.TextBox
    Friend WithEvents TextBoxSeriennummer As Windows.Forms.TextBox
    Friend WithEvents TextBoxClientCode As Windows.Forms.TextBox
    Friend WithEvents CheckEditMABV As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditBILMOG_KAP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditBILMOG_JAE As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditBILMOG_JAP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnAbbrechen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BtnAnmelden As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblInfoInhalt As Windows.Forms.Label
    Friend WithEvents txtFreischaltcode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEditRegKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItemRegistrierungscode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnLoggedUser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
End Class
