<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucEigenePraxisListe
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
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.MandantBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TELTANORDataSet = New TELTANOR.TELTANORDataSet()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRechtsform = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKapitalorientiert = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBranche = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSitz = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGegruendetAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAdresse_str = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAdresse_plz_ort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAbschlussstichtag = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGroesse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSiegel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNotizen = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAuftragserweiterung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRechnungslegungsnorm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAusgelagert = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKanzlei = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLogo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAbgeschlossen = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAusgelagertAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAbgeschlossenAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAbgeschlossenVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAusgelagertVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKommentar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MandantTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.MandantTableAdapter()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MandantBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.MandantBindingSource
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(985, 502)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'MandantBindingSource
        '
        Me.MandantBindingSource.DataMember = "Mandant"
        Me.MandantBindingSource.DataSource = Me.TELTANORDataSet
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.ActiveFilterEnabled = False
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colId, Me.colNr, Me.colName, Me.colRechtsform, Me.colKapitalorientiert, Me.colBranche, Me.colSitz, Me.colGegruendetAm, Me.colAdresse_str, Me.colAdresse_plz_ort, Me.colAbschlussstichtag, Me.colGroesse, Me.colSiegel, Me.colNotizen, Me.colAuftragserweiterung, Me.colRechnungslegungsnorm, Me.colAusgelagert, Me.colKanzlei, Me.colLogo, Me.colAbgeschlossen, Me.colAusgelagertAm, Me.colAbgeschlossenAm, Me.colAbgeschlossenVon, Me.colAusgelagertVon, Me.colKommentar})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupFormat = "[#image]{1} {2}"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsFind.AllowFindPanel = False
        Me.GridView1.OptionsFind.ShowSearchNavButtons = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colId
        '
        Me.colId.FieldName = "Id"
        Me.colId.Name = "colId"
        '
        'colNr
        '
        Me.colNr.FieldName = "Nr"
        Me.colNr.Name = "colNr"
        '
        'colName
        '
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 0
        '
        'colRechtsform
        '
        Me.colRechtsform.FieldName = "Rechtsform"
        Me.colRechtsform.Name = "colRechtsform"
        '
        'colKapitalorientiert
        '
        Me.colKapitalorientiert.FieldName = "Kapitalorientiert"
        Me.colKapitalorientiert.Name = "colKapitalorientiert"
        '
        'colBranche
        '
        Me.colBranche.FieldName = "Branche"
        Me.colBranche.Name = "colBranche"
        '
        'colSitz
        '
        Me.colSitz.FieldName = "Sitz"
        Me.colSitz.Name = "colSitz"
        Me.colSitz.Visible = True
        Me.colSitz.VisibleIndex = 3
        '
        'colGegruendetAm
        '
        Me.colGegruendetAm.FieldName = "GegruendetAm"
        Me.colGegruendetAm.Name = "colGegruendetAm"
        '
        'colAdresse_str
        '
        Me.colAdresse_str.Caption = "Andresse / Nr"
        Me.colAdresse_str.FieldName = "Adresse_str"
        Me.colAdresse_str.Name = "colAdresse_str"
        Me.colAdresse_str.Visible = True
        Me.colAdresse_str.VisibleIndex = 1
        '
        'colAdresse_plz_ort
        '
        Me.colAdresse_plz_ort.Caption = "PLZ / Ort"
        Me.colAdresse_plz_ort.FieldName = "Adresse_plz_ort"
        Me.colAdresse_plz_ort.Name = "colAdresse_plz_ort"
        Me.colAdresse_plz_ort.Visible = True
        Me.colAdresse_plz_ort.VisibleIndex = 2
        '
        'colAbschlussstichtag
        '
        Me.colAbschlussstichtag.Caption = "Jahr"
        Me.colAbschlussstichtag.FieldName = "Abschlussstichtag"
        Me.colAbschlussstichtag.Name = "colAbschlussstichtag"
        Me.colAbschlussstichtag.Visible = True
        Me.colAbschlussstichtag.VisibleIndex = 0
        '
        'colGroesse
        '
        Me.colGroesse.FieldName = "Groesse"
        Me.colGroesse.Name = "colGroesse"
        '
        'colSiegel
        '
        Me.colSiegel.FieldName = "Siegel"
        Me.colSiegel.Name = "colSiegel"
        '
        'colNotizen
        '
        Me.colNotizen.Caption = "Notiz"
        Me.colNotizen.FieldName = "Notizen"
        Me.colNotizen.Name = "colNotizen"
        Me.colNotizen.Visible = True
        Me.colNotizen.VisibleIndex = 4
        '
        'colAuftragserweiterung
        '
        Me.colAuftragserweiterung.FieldName = "Auftragserweiterung"
        Me.colAuftragserweiterung.Name = "colAuftragserweiterung"
        '
        'colRechnungslegungsnorm
        '
        Me.colRechnungslegungsnorm.FieldName = "Rechnungslegungsnorm"
        Me.colRechnungslegungsnorm.Name = "colRechnungslegungsnorm"
        '
        'colAusgelagert
        '
        Me.colAusgelagert.FieldName = "Ausgelagert"
        Me.colAusgelagert.Name = "colAusgelagert"
        '
        'colKanzlei
        '
        Me.colKanzlei.FieldName = "Kanzlei"
        Me.colKanzlei.Name = "colKanzlei"
        '
        'colLogo
        '
        Me.colLogo.FieldName = "Logo"
        Me.colLogo.Name = "colLogo"
        '
        'colAbgeschlossen
        '
        Me.colAbgeschlossen.FieldName = "Abgeschlossen"
        Me.colAbgeschlossen.Name = "colAbgeschlossen"
        '
        'colAusgelagertAm
        '
        Me.colAusgelagertAm.FieldName = "AusgelagertAm"
        Me.colAusgelagertAm.Name = "colAusgelagertAm"
        '
        'colAbgeschlossenAm
        '
        Me.colAbgeschlossenAm.FieldName = "AbgeschlossenAm"
        Me.colAbgeschlossenAm.Name = "colAbgeschlossenAm"
        '
        'colAbgeschlossenVon
        '
        Me.colAbgeschlossenVon.FieldName = "AbgeschlossenVon"
        Me.colAbgeschlossenVon.Name = "colAbgeschlossenVon"
        '
        'colAusgelagertVon
        '
        Me.colAusgelagertVon.FieldName = "AusgelagertVon"
        Me.colAusgelagertVon.Name = "colAusgelagertVon"
        '
        'colKommentar
        '
        Me.colKommentar.FieldName = "Kommentar"
        Me.colKommentar.Name = "colKommentar"
        '
        'MandantTableAdapter
        '
        Me.MandantTableAdapter.ClearBeforeFill = True
        '
        'ucEigenePraxisListe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "ucEigenePraxisListe"
        Me.Size = New System.Drawing.Size(985, 502)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MandantBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents MandantBindingSource As BindingSource
    Friend WithEvents TELTANORDataSet As TELTANOR.TELTANORDataSet
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRechtsform As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKapitalorientiert As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBranche As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSitz As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGegruendetAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAdresse_str As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAdresse_plz_ort As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAbschlussstichtag As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGroesse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSiegel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNotizen As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAuftragserweiterung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRechnungslegungsnorm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAusgelagert As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKanzlei As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLogo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAbgeschlossen As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAusgelagertAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAbgeschlossenAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAbgeschlossenVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAusgelagertVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKommentar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MandantTableAdapter As TELTANOR.TELTANORDataSetTableAdapters.MandantTableAdapter
End Class
