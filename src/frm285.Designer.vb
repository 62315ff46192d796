<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm285
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm285))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.JAPArbeitshilfe285BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID_AH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRelativ_R_falscher_Darstellungen = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colBRB_Begruendung_des_Kontrollrisikos = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colBRB_Auswirkung_auf_IT_Pruefung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colBRB_Begruendung_IT_Risiko = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMassnahme_durch_it = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.JAP_Arbeitshilfe_285TableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.JAP_Arbeitshilfe_285TableAdapter()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JAPArbeitshilfe285BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarButtonItem1, Me.BarButtonItem2})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.Size = New System.Drawing.Size(800, 150)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Speichern"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Schliessen"
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Optionen"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.JAPArbeitshilfe285BindingSource
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 150)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.RibbonControl1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemMemoEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(800, 300)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'JAPArbeitshilfe285BindingSource
        '
        Me.JAPArbeitshilfe285BindingSource.DataMember = "JAP_Arbeitshilfe_285"
        Me.JAPArbeitshilfe285BindingSource.DataSource = Me.TELTANORDataSet
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID_AH, Me.colName, Me.colRelativ_R_falscher_Darstellungen, Me.colKR, Me.colBRB_Begruendung_des_Kontrollrisikos, Me.colBRB_Auswirkung_auf_IT_Pruefung, Me.colBRB_Begruendung_IT_Risiko, Me.colMassnahme_durch_it})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colID_AH
        '
        Me.colID_AH.FieldName = "ID_AH"
        Me.colID_AH.Name = "colID_AH"
        '
        'colName
        '
        Me.colName.Caption = "Prüffeld"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.OptionsColumn.ReadOnly = True
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 0
        '
        'colRelativ_R_falscher_Darstellungen
        '
        Me.colRelativ_R_falscher_Darstellungen.Caption = "Qualitatives Risiko"
        Me.colRelativ_R_falscher_Darstellungen.FieldName = "Relativ_R_falscher_Darstellungen"
        Me.colRelativ_R_falscher_Darstellungen.Name = "colRelativ_R_falscher_Darstellungen"
        Me.colRelativ_R_falscher_Darstellungen.OptionsColumn.ReadOnly = True
        Me.colRelativ_R_falscher_Darstellungen.Visible = True
        Me.colRelativ_R_falscher_Darstellungen.VisibleIndex = 1
        '
        'colKR
        '
        Me.colKR.Caption = "Kontrollrisiko"
        Me.colKR.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.colKR.FieldName = "KR"
        Me.colKR.Name = "colKR"
        Me.colKR.OptionsColumn.ReadOnly = True
        Me.colKR.Visible = True
        Me.colKR.VisibleIndex = 2
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'colBRB_Begruendung_des_Kontrollrisikos
        '
        Me.colBRB_Begruendung_des_Kontrollrisikos.Caption = "Begründung des Kontrollrisikos"
        Me.colBRB_Begruendung_des_Kontrollrisikos.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colBRB_Begruendung_des_Kontrollrisikos.FieldName = "BRB_Begruendung_des_Kontrollrisikos"
        Me.colBRB_Begruendung_des_Kontrollrisikos.Name = "colBRB_Begruendung_des_Kontrollrisikos"
        Me.colBRB_Begruendung_des_Kontrollrisikos.OptionsColumn.ReadOnly = True
        Me.colBRB_Begruendung_des_Kontrollrisikos.Visible = True
        Me.colBRB_Begruendung_des_Kontrollrisikos.VisibleIndex = 3
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'colBRB_Auswirkung_auf_IT_Pruefung
        '
        Me.colBRB_Auswirkung_auf_IT_Pruefung.Caption = "Hat Auswirkung auf IT-Prüfung"
        Me.colBRB_Auswirkung_auf_IT_Pruefung.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colBRB_Auswirkung_auf_IT_Pruefung.FieldName = "BRB_Auswirkung_auf_IT_Pruefung"
        Me.colBRB_Auswirkung_auf_IT_Pruefung.Name = "colBRB_Auswirkung_auf_IT_Pruefung"
        Me.colBRB_Auswirkung_auf_IT_Pruefung.OptionsColumn.ReadOnly = True
        Me.colBRB_Auswirkung_auf_IT_Pruefung.Visible = True
        Me.colBRB_Auswirkung_auf_IT_Pruefung.VisibleIndex = 4
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Grayed
        '
        'colBRB_Begruendung_IT_Risiko
        '
        Me.colBRB_Begruendung_IT_Risiko.Caption = "Begründung IT-Risiko"
        Me.colBRB_Begruendung_IT_Risiko.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colBRB_Begruendung_IT_Risiko.FieldName = "BRB_Begruendung_IT_Risiko"
        Me.colBRB_Begruendung_IT_Risiko.Name = "colBRB_Begruendung_IT_Risiko"
        Me.colBRB_Begruendung_IT_Risiko.OptionsColumn.ReadOnly = True
        Me.colBRB_Begruendung_IT_Risiko.Visible = True
        Me.colBRB_Begruendung_IT_Risiko.VisibleIndex = 5
        '
        'colMassnahme_durch_it
        '
        Me.colMassnahme_durch_it.Caption = "Maßnahme"
        Me.colMassnahme_durch_it.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colMassnahme_durch_it.FieldName = "Massnahme_durch_it"
        Me.colMassnahme_durch_it.Name = "colMassnahme_durch_it"
        Me.colMassnahme_durch_it.Visible = True
        Me.colMassnahme_durch_it.VisibleIndex = 6
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'JAP_Arbeitshilfe_285TableAdapter
        '
        Me.JAP_Arbeitshilfe_285TableAdapter.ClearBeforeFill = True
        '
        'frm285
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm285"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "2.8.5 Auswirkungen der Beurteilung des Kontrollrisikos auf die IT-Prüfung"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JAPArbeitshilfe285BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents JAPArbeitshilfe285BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TELTANORDataSet As TELTANOR.TELTANORDataSet
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID_AH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRelativ_R_falscher_Darstellungen As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBRB_Begruendung_IT_Risiko As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBRB_Auswirkung_auf_IT_Pruefung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMassnahme_durch_it As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents JAP_Arbeitshilfe_285TableAdapter As TELTANOR.TELTANORDataSetTableAdapters.JAP_Arbeitshilfe_285TableAdapter
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colBRB_Begruendung_des_Kontrollrisikos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
End Class
