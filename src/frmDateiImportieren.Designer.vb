<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDateiImportieren
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.labelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.TextEditDateiname = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditAHID = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditOrdner = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditArt = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Knotenname = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditDateiname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditAHID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditOrdner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditArt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Knotenname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.labelControl1)
        Me.DataLayoutControl1.Controls.Add(Me.TextEditDateiname)
        Me.DataLayoutControl1.Controls.Add(Me.TextEditAHID)
        Me.DataLayoutControl1.Controls.Add(Me.TextEditOrdner)
        Me.DataLayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.DataLayoutControl1.Controls.Add(Me.TextEditArt)
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(800, 450)
        Me.DataLayoutControl1.TabIndex = 0
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'labelControl1
        '
        Me.labelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 70.25!)
        Me.labelControl1.Appearance.Options.UseFont = True
        Me.labelControl1.Location = New System.Drawing.Point(12, 108)
        Me.labelControl1.Name = "labelControl1"
        Me.labelControl1.Size = New System.Drawing.Size(718, 113)
        Me.labelControl1.StyleController = Me.DataLayoutControl1
        Me.labelControl1.TabIndex = 7
        Me.labelControl1.Text = "Hier ggf. Ablegen"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(12, 225)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(776, 22)
        Me.SimpleButton1.StyleController = Me.DataLayoutControl1
        Me.SimpleButton1.TabIndex = 8
        Me.SimpleButton1.Text = "Austauschen"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.Knotenname, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(800, 450)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.labelControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(780, 117)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.SimpleButton1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 213)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(780, 217)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'BehaviorManager1
        '
        '
        'TextEditDateiname
        '
        Me.TextEditDateiname.Location = New System.Drawing.Point(95, 12)
        Me.TextEditDateiname.Name = "TextEditDateiname"
        Me.TextEditDateiname.Size = New System.Drawing.Size(693, 20)
        Me.TextEditDateiname.StyleController = Me.DataLayoutControl1
        Me.TextEditDateiname.TabIndex = 4
        '
        'TextEditAHID
        '
        Me.TextEditAHID.Location = New System.Drawing.Point(95, 36)
        Me.TextEditAHID.Name = "TextEditAHID"
        Me.TextEditAHID.Size = New System.Drawing.Size(693, 20)
        Me.TextEditAHID.StyleController = Me.DataLayoutControl1
        Me.TextEditAHID.TabIndex = 5
        '
        'TextEditOrdner
        '
        Me.TextEditOrdner.Location = New System.Drawing.Point(95, 60)
        Me.TextEditOrdner.Name = "TextEditOrdner"
        Me.TextEditOrdner.Size = New System.Drawing.Size(693, 20)
        Me.TextEditOrdner.StyleController = Me.DataLayoutControl1
        Me.TextEditOrdner.TabIndex = 6
        '
        'TextEditArt
        '
        Me.TextEditArt.EditValue = ""
        Me.TextEditArt.Location = New System.Drawing.Point(95, 84)
        Me.TextEditArt.Name = "TextEditArt"
        Me.TextEditArt.Size = New System.Drawing.Size(693, 20)
        Me.TextEditArt.StyleController = Me.DataLayoutControl1
        Me.TextEditArt.TabIndex = 9
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TextEditDateiname
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(780, 24)
        Me.LayoutControlItem1.Text = "Dateiname:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TextEditAHID
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(780, 24)
        Me.LayoutControlItem2.Text = "ID_Arbeitshilfe"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(71, 13)
        '
        'Knotenname
        '
        Me.Knotenname.Control = Me.TextEditOrdner
        Me.Knotenname.Location = New System.Drawing.Point(0, 48)
        Me.Knotenname.Name = "Knotenname"
        Me.Knotenname.Size = New System.Drawing.Size(780, 24)
        Me.Knotenname.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.TextEditArt
        Me.LayoutControlItem5.CustomizationFormText = "Art:"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(780, 24)
        Me.LayoutControlItem5.Text = "Art:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(71, 13)
        '
        'frmDateiImportieren
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Name = "frmDateiImportieren"
        Me.Text = "Datei Importieren"
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        Me.DataLayoutControl1.PerformLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDateiname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditAHID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditOrdner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditArt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Knotenname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
  Friend WithEvents TextEditDateiname As DevExpress.XtraEditors.TextEdit
  Friend WithEvents TextEditAHID As DevExpress.XtraEditors.TextEdit
  Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
  Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents TextEditOrdner As DevExpress.XtraEditors.TextEdit
  Friend WithEvents Knotenname As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
  Private WithEvents labelControl1 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents TextEditArt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
End Class
