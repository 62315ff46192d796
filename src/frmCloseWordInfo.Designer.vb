<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCloseWordInfo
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
        LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        BtnAbbrechen = New DevExpress.XtraEditors.SimpleButton()
        BtnAnmelden = New DevExpress.XtraEditors.SimpleButton()
        Root = New DevExpress.XtraLayout.LayoutControlGroup()
        SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        LayoutControl1.SuspendLayout()
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl1.SuspendLayout()
        CType(Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' LayoutControl1
        ' 
        LayoutControl1.AllowCustomization = False
        LayoutControl1.Controls.Add(PanelControl1)
        LayoutControl1.Dock = DockStyle.Fill
        LayoutControl1.Location = New Point(0, 0)
        LayoutControl1.Name = "LayoutControl1"
        LayoutControl1.Root = Root
        LayoutControl1.Size = New Size(735, 91)
        LayoutControl1.TabIndex = 0
        LayoutControl1.Text = "LayoutControl1"
        ' 
        ' PanelControl1
        ' 
        PanelControl1.Controls.Add(BtnAbbrechen)
        PanelControl1.Controls.Add(BtnAnmelden)
        PanelControl1.Location = New Point(12, 29)
        PanelControl1.Margin = New Padding(3, 2, 3, 2)
        PanelControl1.Name = "PanelControl1"
        PanelControl1.Size = New Size(711, 50)
        PanelControl1.TabIndex = 7
        ' 
        ' BtnAbbrechen
        ' 
        BtnAbbrechen.Location = New Point(360, 4)
        BtnAbbrechen.Margin = New Padding(2)
        BtnAbbrechen.Name = "BtnAbbrechen"
        BtnAbbrechen.Size = New Size(91, 27)
        BtnAbbrechen.TabIndex = 8
        BtnAbbrechen.Text = "ABBRECHEN"
        ' 
        ' BtnAnmelden
        ' 
        BtnAnmelden.Appearance.BackColor = Color.Black
        BtnAnmelden.Appearance.Font = New Font("Verdana", 8F, FontStyle.Bold)
        BtnAnmelden.Appearance.ForeColor = Color.White
        BtnAnmelden.Appearance.Options.UseBackColor = True
        BtnAnmelden.Appearance.Options.UseFont = True
        BtnAnmelden.Appearance.Options.UseForeColor = True
        BtnAnmelden.Location = New Point(266, 4)
        BtnAnmelden.Margin = New Padding(2)
        BtnAnmelden.Name = "BtnAnmelden"
        BtnAnmelden.Size = New Size(91, 27)
        BtnAnmelden.TabIndex = 7
        BtnAnmelden.Text = "Beenden"
        ' 
        ' Root
        ' 
        Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Root.GroupBordersVisible = False
        Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {SimpleLabelItem1, LayoutControlItem1})
        Root.Name = "Root"
        Root.Size = New Size(735, 91)
        Root.TextVisible = False
        ' 
        ' SimpleLabelItem1
        ' 
        SimpleLabelItem1.AllowHotTrack = False
        SimpleLabelItem1.Location = New Point(0, 0)
        SimpleLabelItem1.Name = "SimpleLabelItem1"
        SimpleLabelItem1.Size = New Size(715, 17)
        SimpleLabelItem1.Text = "Dokument wurde geändert. Soll das Dokument ohne speichern geschlossen werden?"
        SimpleLabelItem1.TextSize = New Size(403, 13)
        ' 
        ' LayoutControlItem1
        ' 
        LayoutControlItem1.Control = PanelControl1
        LayoutControlItem1.Location = New Point(0, 17)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(715, 54)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' 
        ' frmCloseWordInfo
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(735, 91)
        ControlBox = False
        Controls.Add(LayoutControl1)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        Name = "frmCloseWordInfo"
        Text = "ACHTUNG"
        CType(LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        LayoutControl1.ResumeLayout(False)
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnAbbrechen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAnmelden As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class
