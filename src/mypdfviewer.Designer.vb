<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class mypdfviewer
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mypdfviewer))
        Me.AxPDFXCview1 = New AxPDFXCviewAxLib.AxPDFXCview()
        CType(Me.AxPDFXCview1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxPDFXCview1
        '
        Me.AxPDFXCview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxPDFXCview1.Location = New System.Drawing.Point(0, 0)
        Me.AxPDFXCview1.Name = "AxPDFXCview1"
        Me.AxPDFXCview1.OcxState = CType(resources.GetObject("AxPDFXCview1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxPDFXCview1.Size = New System.Drawing.Size(1184, 761)
        Me.AxPDFXCview1.TabIndex = 0
        '
        'mypdfviewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 761)
        Me.Controls.Add(Me.AxPDFXCview1)
        Me.Name = "mypdfviewer"
        Me.Text = "PDF Viewer"
        CType(Me.AxPDFXCview1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents AxPDFXCview1 As AxPDFXCviewAxLib.AxPDFXCview

End Class
