<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucVergleichJHandbuch
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.CheckAPBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocument_Index = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateiname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModul = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colArt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEndung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGueltigAb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGueltigBis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEingespielt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSOLL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltest1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGroupCaptionName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSortIndex = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CheckAPTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.CheckAPTableAdapter()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckAPBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(629, 310)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.CheckAPBindingSource
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(605, 286)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'CheckAPBindingSource
        '
        Me.CheckAPBindingSource.DataMember = "CheckAP"
        Me.CheckAPBindingSource.DataSource = Me.TELTANORDataSet
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colDocument_Index, Me.colDateiname, Me.colModul, Me.colArt, Me.colEndung, Me.colGueltigAb, Me.colGueltigBis, Me.colEingespielt, Me.coltest, Me.colIST, Me.colSOLL, Me.coltest1, Me.colGroupCaptionName, Me.colSortIndex})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupFormat = "[#image]{1} {2}"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colGroupCaptionName, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colSortIndex, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colDocument_Index
        '
        Me.colDocument_Index.Caption = "Index"
        Me.colDocument_Index.FieldName = "Document_Index"
        Me.colDocument_Index.Name = "colDocument_Index"
        Me.colDocument_Index.Visible = True
        Me.colDocument_Index.VisibleIndex = 0
        '
        'colDateiname
        '
        Me.colDateiname.Caption = "Name"
        Me.colDateiname.FieldName = "Dateiname"
        Me.colDateiname.Name = "colDateiname"
        Me.colDateiname.Visible = True
        Me.colDateiname.VisibleIndex = 1
        '
        'colModul
        '
        Me.colModul.FieldName = "Modul"
        Me.colModul.Name = "colModul"
        '
        'colArt
        '
        Me.colArt.FieldName = "Art"
        Me.colArt.Name = "colArt"
        '
        'colEndung
        '
        Me.colEndung.FieldName = "Endung"
        Me.colEndung.Name = "colEndung"
        '
        'colGueltigAb
        '
        Me.colGueltigAb.FieldName = "GueltigAb"
        Me.colGueltigAb.Name = "colGueltigAb"
        '
        'colGueltigBis
        '
        Me.colGueltigBis.FieldName = "GueltigBis"
        Me.colGueltigBis.Name = "colGueltigBis"
        '
        'colEingespielt
        '
        Me.colEingespielt.FieldName = "Eingespielt"
        Me.colEingespielt.Name = "colEingespielt"
        '
        'coltest
        '
        Me.coltest.FieldName = "test"
        Me.coltest.Name = "coltest"
        '
        'colIST
        '
        Me.colIST.AppearanceCell.Options.UseTextOptions = True
        Me.colIST.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIST.Caption = "verwendete Version"
        Me.colIST.FieldName = "IST"
        Me.colIST.Name = "colIST"
        Me.colIST.Visible = True
        Me.colIST.VisibleIndex = 2
        '
        'colSOLL
        '
        Me.colSOLL.Caption = "aktuelle Version"
        Me.colSOLL.FieldName = "SOLL"
        Me.colSOLL.Name = "colSOLL"
        Me.colSOLL.Visible = True
        Me.colSOLL.VisibleIndex = 3
        '
        'coltest1
        '
        Me.coltest1.FieldName = "test1"
        Me.coltest1.Name = "coltest1"
        '
        'colGroupCaptionName
        '
        Me.colGroupCaptionName.FieldName = "GroupCaptionName"
        Me.colGroupCaptionName.Name = "colGroupCaptionName"
        Me.colGroupCaptionName.Visible = True
        Me.colGroupCaptionName.VisibleIndex = 3
        '
        'colSortIndex
        '
        Me.colSortIndex.FieldName = "SortIndex"
        Me.colSortIndex.Name = "colSortIndex"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(629, 310)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(609, 290)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'CheckAPTableAdapter
        '
        Me.CheckAPTableAdapter.ClearBeforeFill = True
        '
        'ucVergleichJHandbuch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ucVergleichJHandbuch"
        Me.Size = New System.Drawing.Size(629, 310)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckAPBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents TELTANORDataSet As TELTANOR.TELTANORDataSet
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateiname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModul As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocument_Index As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEndung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGueltigAb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGueltigBis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEingespielt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSOLL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltest1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colGroupCaptionName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSortIndex As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CheckAPBindingSource As BindingSource
    Friend WithEvents CheckAPTableAdapter As TELTANOR.TELTANORDataSetTableAdapters.CheckAPTableAdapter
End Class
