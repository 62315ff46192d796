<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmLizenzverwaltungUserliste
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLizenzverwaltungUserliste))
        Me.SessionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.SessionTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.SessionTableAdapter()
        Me.UserSessionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.User_SessionTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.User_SessionTableAdapter()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.BtnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.collogindate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcheckdate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAnzeigename = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.SessionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserSessionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SessionBindingSource
        '
        Me.SessionBindingSource.DataMember = "Session"
        Me.SessionBindingSource.DataSource = Me.TELTANORDataSet
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SessionTableAdapter
        '
        Me.SessionTableAdapter.ClearBeforeFill = True
        '
        'UserSessionBindingSource
        '
        Me.UserSessionBindingSource.DataMember = "User_Session"
        Me.UserSessionBindingSource.DataSource = Me.TELTANORDataSet
        '
        'User_SessionTableAdapter
        '
        Me.User_SessionTableAdapter.ClearBeforeFill = True
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(974, 444)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnOK)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 372)
        Me.PanelControl1.MinimumSize = New System.Drawing.Size(0, 60)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(950, 60)
        Me.PanelControl1.TabIndex = 9
        '
        'BtnOK
        '
        Me.BtnOK.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Question
        Me.BtnOK.Appearance.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BtnOK.Appearance.ForeColor = System.Drawing.Color.White
        Me.BtnOK.Appearance.Options.UseBackColor = True
        Me.BtnOK.Appearance.Options.UseFont = True
        Me.BtnOK.Appearance.Options.UseForeColor = True
        Me.BtnOK.Location = New System.Drawing.Point(147, 16)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(136, 39)
        Me.BtnOK.TabIndex = 6
        Me.BtnOK.Text = "SCHLIESSEN"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.UserSessionBindingSource
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(950, 356)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.collogindate, Me.colcheckdate, Me.colClientName, Me.colAnzeigename})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'collogindate
        '
        Me.collogindate.Caption = "Datum"
        Me.collogindate.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.collogindate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.collogindate.FieldName = "logindate"
        Me.collogindate.MinWidth = 30
        Me.collogindate.Name = "collogindate"
        Me.collogindate.Visible = True
        Me.collogindate.VisibleIndex = 0
        Me.collogindate.Width = 112
        '
        'colcheckdate
        '
        Me.colcheckdate.FieldName = "checkdate"
        Me.colcheckdate.MinWidth = 30
        Me.colcheckdate.Name = "colcheckdate"
        Me.colcheckdate.Width = 112
        '
        'colClientName
        '
        Me.colClientName.Caption = "PC"
        Me.colClientName.FieldName = "ClientName"
        Me.colClientName.MinWidth = 30
        Me.colClientName.Name = "colClientName"
        Me.colClientName.Visible = True
        Me.colClientName.VisibleIndex = 1
        Me.colClientName.Width = 112
        '
        'colAnzeigename
        '
        Me.colAnzeigename.Caption = "Benutzer"
        Me.colAnzeigename.FieldName = "Anzeigename"
        Me.colAnzeigename.MinWidth = 30
        Me.colAnzeigename.Name = "colAnzeigename"
        Me.colAnzeigename.Visible = True
        Me.colAnzeigename.VisibleIndex = 2
        Me.colAnzeigename.Width = 112
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(974, 444)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(954, 360)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.PanelControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 360)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(954, 64)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'frmLizenzverwaltungUserliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(974, 444)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Image = CType(resources.GetObject("frmLizenzverwaltungUserliste.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "frmLizenzverwaltungUserliste"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "LIZENZVERWALTUNG - ANGEMELDETE BENUTZER"
        CType(Me.SessionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserSessionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TELTANORDataSet As TELTANOR.TELTANORDataSet
    Friend WithEvents SessionBindingSource As BindingSource
    Friend WithEvents SessionTableAdapter As TELTANORDataSetTableAdapters.SessionTableAdapter
    Friend WithEvents UserSessionBindingSource As BindingSource
    Friend WithEvents User_SessionTableAdapter As TELTANORDataSetTableAdapters.User_SessionTableAdapter
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents collogindate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcheckdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAnzeigename As DevExpress.XtraGrid.Columns.GridColumn
End Class
