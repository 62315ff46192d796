<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPapierkorb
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucPapierkorb))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.ArbeitshilfenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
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
        Me.colVersionUp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVersionLo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_User = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_Mandant = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAbschlussJahr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colletzteAenderung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFreigabeAM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFreigabeVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDurchgesehenAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDurchgesehenVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQSAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQSVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLogo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colErstelltvon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colErstelltAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgesperrt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgesperrtVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgesperrtAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKommentar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colletzteAenderungVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colinPapierkorb = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colZusatz = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCheckSumme = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colaktiv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAHgesperrtAm = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAHgesperrtVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colausHandbuch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colletzteAenderung_AH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprozent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGroupCaptionName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collast = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSortIndex = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArbeitshilfenTableAdapter = New TELTANOR.TELTANORDataSetTableAdapters.ArbeitshilfenTableAdapter()
        Me.ImageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArbeitshilfenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.ArbeitshilfenBindingSource
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(599, 258)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ArbeitshilfenBindingSource
        '
        Me.ArbeitshilfenBindingSource.DataMember = "Arbeitshilfen"
        Me.ArbeitshilfenBindingSource.DataSource = Me.TELTANORDataSet
        '
        'TELTANORDataSet
        '
        Me.TELTANORDataSet.DataSetName = "TELTANORDataSet"
        Me.TELTANORDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colDocument_Index, Me.colDateiname, Me.colModul, Me.colArt, Me.colEndung, Me.colGueltigAb, Me.colGueltigBis, Me.colEingespielt, Me.colVersionUp, Me.colVersionLo, Me.colID_User, Me.colID_Mandant, Me.colAbschlussJahr, Me.colletzteAenderung, Me.colFreigabeAM, Me.colFreigabeVon, Me.colDurchgesehenAm, Me.colDurchgesehenVon, Me.colQSAm, Me.colQSVon, Me.colLogo, Me.colErstelltvon, Me.colErstelltAm, Me.colgesperrt, Me.colgesperrtVon, Me.colgesperrtAm, Me.colKommentar, Me.colletzteAenderungVon, Me.colinPapierkorb, Me.colZusatz, Me.colCheckSumme, Me.colaktiv, Me.colAHgesperrtAm, Me.colAHgesperrtVon, Me.colausHandbuch, Me.colletzteAenderung_AH, Me.colprozent, Me.colGroupCaptionName, Me.colF, Me.colD, Me.colQ, Me.collast, Me.colSortIndex})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupCount = 2
        Me.GridView1.GroupFormat = " [#image]{1} {2}"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colModul, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colGroupCaptionName, DevExpress.Data.ColumnSortOrder.Ascending)})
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
        Me.colDateiname.VisibleIndex = 3
        '
        'colModul
        '
        Me.colModul.FieldName = "Modul"
        Me.colModul.Name = "colModul"
        Me.colModul.Visible = True
        Me.colModul.VisibleIndex = 0
        '
        'colArt
        '
        Me.colArt.FieldName = "Art"
        Me.colArt.Name = "colArt"
        Me.colArt.Visible = True
        Me.colArt.VisibleIndex = 1
        '
        'colEndung
        '
        Me.colEndung.Caption = " "
        Me.colEndung.FieldName = "Endung"
        Me.colEndung.Name = "colEndung"
        Me.colEndung.Visible = True
        Me.colEndung.VisibleIndex = 2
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
        'colVersionUp
        '
        Me.colVersionUp.FieldName = "VersionUp"
        Me.colVersionUp.Name = "colVersionUp"
        '
        'colVersionLo
        '
        Me.colVersionLo.FieldName = "VersionLo"
        Me.colVersionLo.Name = "colVersionLo"
        '
        'colID_User
        '
        Me.colID_User.FieldName = "ID_User"
        Me.colID_User.Name = "colID_User"
        '
        'colID_Mandant
        '
        Me.colID_Mandant.FieldName = "ID_Mandant"
        Me.colID_Mandant.Name = "colID_Mandant"
        '
        'colAbschlussJahr
        '
        Me.colAbschlussJahr.FieldName = "AbschlussJahr"
        Me.colAbschlussJahr.Name = "colAbschlussJahr"
        '
        'colletzteAenderung
        '
        Me.colletzteAenderung.FieldName = "letzteAenderung"
        Me.colletzteAenderung.Name = "colletzteAenderung"
        '
        'colFreigabeAM
        '
        Me.colFreigabeAM.FieldName = "FreigabeAM"
        Me.colFreigabeAM.Name = "colFreigabeAM"
        '
        'colFreigabeVon
        '
        Me.colFreigabeVon.FieldName = "FreigabeVon"
        Me.colFreigabeVon.Name = "colFreigabeVon"
        '
        'colDurchgesehenAm
        '
        Me.colDurchgesehenAm.FieldName = "DurchgesehenAm"
        Me.colDurchgesehenAm.Name = "colDurchgesehenAm"
        '
        'colDurchgesehenVon
        '
        Me.colDurchgesehenVon.FieldName = "DurchgesehenVon"
        Me.colDurchgesehenVon.Name = "colDurchgesehenVon"
        '
        'colQSAm
        '
        Me.colQSAm.FieldName = "QSAm"
        Me.colQSAm.Name = "colQSAm"
        '
        'colQSVon
        '
        Me.colQSVon.FieldName = "QSVon"
        Me.colQSVon.Name = "colQSVon"
        '
        'colLogo
        '
        Me.colLogo.FieldName = "Logo"
        Me.colLogo.Name = "colLogo"
        '
        'colErstelltvon
        '
        Me.colErstelltvon.FieldName = "Erstelltvon"
        Me.colErstelltvon.Name = "colErstelltvon"
        '
        'colErstelltAm
        '
        Me.colErstelltAm.FieldName = "ErstelltAm"
        Me.colErstelltAm.Name = "colErstelltAm"
        '
        'colgesperrt
        '
        Me.colgesperrt.FieldName = "gesperrt"
        Me.colgesperrt.Name = "colgesperrt"
        '
        'colgesperrtVon
        '
        Me.colgesperrtVon.FieldName = "gesperrtVon"
        Me.colgesperrtVon.Name = "colgesperrtVon"
        '
        'colgesperrtAm
        '
        Me.colgesperrtAm.FieldName = "gesperrtAm"
        Me.colgesperrtAm.Name = "colgesperrtAm"
        '
        'colKommentar
        '
        Me.colKommentar.FieldName = "Kommentar"
        Me.colKommentar.Name = "colKommentar"
        '
        'colletzteAenderungVon
        '
        Me.colletzteAenderungVon.FieldName = "letzteAenderungVon"
        Me.colletzteAenderungVon.Name = "colletzteAenderungVon"
        '
        'colinPapierkorb
        '
        Me.colinPapierkorb.FieldName = "inPapierkorb"
        Me.colinPapierkorb.Name = "colinPapierkorb"
        '
        'colZusatz
        '
        Me.colZusatz.FieldName = "Zusatz"
        Me.colZusatz.Name = "colZusatz"
        '
        'colCheckSumme
        '
        Me.colCheckSumme.FieldName = "CheckSumme"
        Me.colCheckSumme.Name = "colCheckSumme"
        '
        'colaktiv
        '
        Me.colaktiv.FieldName = "aktiv"
        Me.colaktiv.Name = "colaktiv"
        '
        'colAHgesperrtAm
        '
        Me.colAHgesperrtAm.FieldName = "AHgesperrtAm"
        Me.colAHgesperrtAm.Name = "colAHgesperrtAm"
        '
        'colAHgesperrtVon
        '
        Me.colAHgesperrtVon.FieldName = "AHgesperrtVon"
        Me.colAHgesperrtVon.Name = "colAHgesperrtVon"
        '
        'colausHandbuch
        '
        Me.colausHandbuch.FieldName = "ausHandbuch"
        Me.colausHandbuch.Name = "colausHandbuch"
        '
        'colletzteAenderung_AH
        '
        Me.colletzteAenderung_AH.FieldName = "letzteAenderung_AH"
        Me.colletzteAenderung_AH.Name = "colletzteAenderung_AH"
        '
        'colprozent
        '
        Me.colprozent.FieldName = "prozent"
        Me.colprozent.Name = "colprozent"
        '
        'colGroupCaptionName
        '
        Me.colGroupCaptionName.FieldName = "GroupCaptionName"
        Me.colGroupCaptionName.Name = "colGroupCaptionName"
        '
        'colF
        '
        Me.colF.FieldName = "F"
        Me.colF.Name = "colF"
        Me.colF.Visible = True
        Me.colF.VisibleIndex = 4
        '
        'colD
        '
        Me.colD.FieldName = "D"
        Me.colD.Name = "colD"
        Me.colD.Visible = True
        Me.colD.VisibleIndex = 5
        '
        'colQ
        '
        Me.colQ.FieldName = "Q"
        Me.colQ.Name = "colQ"
        Me.colQ.Visible = True
        Me.colQ.VisibleIndex = 6
        '
        'collast
        '
        Me.collast.FieldName = "last"
        Me.collast.Name = "collast"
        '
        'colSortIndex
        '
        Me.colSortIndex.FieldName = "SortIndex"
        Me.colSortIndex.Name = "colSortIndex"
        '
        'ArbeitshilfenTableAdapter
        '
        Me.ArbeitshilfenTableAdapter.ClearBeforeFill = True
        '
        'ImageCollection2
        '
        Me.ImageCollection2.ImageStream = CType(resources.GetObject("ImageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection2.Images.SetKeyName(0, "edit_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(1, "status_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(2, "attachment_32x32.png")
        Me.ImageCollection2.Images.SetKeyName(3, "attachment_32x32.png")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "word-icon-png-3999-64px.png")
        Me.ImageList1.Images.SetKeyName(1, "xls-icon-3392-64px.png")
        Me.ImageList1.Images.SetKeyName(2, "pdf_icon.jpg")
        '
        'ucPapierkorb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "ucPapierkorb"
        Me.Size = New System.Drawing.Size(599, 258)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArbeitshilfenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TELTANORDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ArbeitshilfenBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TELTANORDataSet As TELTANORDataSet
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateiname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModul As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocument_Index As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEndung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGueltigAb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGueltigBis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEingespielt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVersionUp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVersionLo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_User As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_Mandant As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAbschlussJahr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colletzteAenderung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFreigabeAM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFreigabeVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDurchgesehenAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDurchgesehenVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQSAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQSVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLogo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colErstelltvon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colErstelltAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgesperrt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgesperrtVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgesperrtAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKommentar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colletzteAenderungVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colinPapierkorb As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZusatz As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCheckSumme As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colaktiv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAHgesperrtAm As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAHgesperrtVon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colausHandbuch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colletzteAenderung_AH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprozent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGroupCaptionName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collast As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSortIndex As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArbeitshilfenTableAdapter As TELTANORDataSetTableAdapters.ArbeitshilfenTableAdapter
    Friend WithEvents ImageCollection2 As DevExpress.Utils.ImageCollection
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

End Class
