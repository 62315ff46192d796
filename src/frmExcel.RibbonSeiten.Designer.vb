Partial Class frmExcel
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExcel))
        Dim ReduceOperation1 As DevExpress.XtraBars.Ribbon.ReduceOperation = New DevExpress.XtraBars.Ribbon.ReduceOperation()
        ''
        'SpreadsheetCommandBarButtonItem198
        ''
        Me.SpreadsheetCommandBarButtonItem198.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem198.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem198.Name = "SpreadsheetCommandBarButtonItem198"
        Me.SpreadsheetCommandBarButtonItem198.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ''
        'SpreadsheetCommandBarSubItem39
        ''
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem39, "SpreadsheetCommandBarSubItem39")
        Me.SpreadsheetCommandBarSubItem39.CommandName = "PivotTableLayoutBlankRowsGroup"
        Me.SpreadsheetCommandBarSubItem39.Id = 333
        Me.SpreadsheetCommandBarSubItem39.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem39.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem39.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem39.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem39.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem39.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem39.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem199), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem200)})
        Me.SpreadsheetCommandBarSubItem39.Name = "SpreadsheetCommandBarSubItem39"
        ''
        'SpreadsheetCommandBarButtonItem199
        ''
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem199, "SpreadsheetCommandBarButtonItem199")
        Me.SpreadsheetCommandBarButtonItem199.CommandName = "PivotTableInsertBlankLineEachItem"
        Me.SpreadsheetCommandBarButtonItem199.Id = 334
        Me.SpreadsheetCommandBarButtonItem199.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem199.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem199.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem199.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem199.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem199.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem199.Name = "SpreadsheetCommandBarButtonItem199"
        Me.SpreadsheetCommandBarButtonItem199.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ''
        'SpreadsheetCommandBarButtonItem200
        ''
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem200, "SpreadsheetCommandBarButtonItem200")
        Me.SpreadsheetCommandBarButtonItem200.CommandName = "PivotTableRemoveBlankLineEachItem"
        Me.SpreadsheetCommandBarButtonItem200.Id = 335
        Me.SpreadsheetCommandBarButtonItem200.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem200.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem200.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem200.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem200.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem200.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem200.Name = "SpreadsheetCommandBarButtonItem200"
        Me.SpreadsheetCommandBarButtonItem200.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        ''
        'SpreadsheetCommandBarCheckItem37
        ''
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem37, "SpreadsheetCommandBarCheckItem37")
        Me.SpreadsheetCommandBarCheckItem37.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem37.CommandName = "PivotTableToggleRowHeaders"
        Me.SpreadsheetCommandBarCheckItem37.Id = 336
        Me.SpreadsheetCommandBarCheckItem37.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem37.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem37.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem37.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem37.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem37.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem37.Name = "SpreadsheetCommandBarCheckItem37"
        ''
        'SpreadsheetCommandBarCheckItem38
        ''
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem38, "SpreadsheetCommandBarCheckItem38")
        Me.SpreadsheetCommandBarCheckItem38.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem38.CommandName = "PivotTableToggleColumnHeaders"
        Me.SpreadsheetCommandBarCheckItem38.Id = 337
        Me.SpreadsheetCommandBarCheckItem38.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem38.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem38.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem38.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem38.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem38.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem38.Name = "SpreadsheetCommandBarCheckItem38"
        ''
        'SpreadsheetCommandBarCheckItem39
        ''
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem39, "SpreadsheetCommandBarCheckItem39")
        Me.SpreadsheetCommandBarCheckItem39.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem39.CommandName = "PivotTableToggleBandedRows"
        Me.SpreadsheetCommandBarCheckItem39.Id = 338
        Me.SpreadsheetCommandBarCheckItem39.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem39.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem39.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem39.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem39.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem39.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem39.Name = "SpreadsheetCommandBarCheckItem39"
        ''
        'SpreadsheetCommandBarCheckItem40
        ''
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem40, "SpreadsheetCommandBarCheckItem40")
        Me.SpreadsheetCommandBarCheckItem40.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem40.CommandName = "PivotTableToggleBandedColumns"
        Me.SpreadsheetCommandBarCheckItem40.Id = 339
        Me.SpreadsheetCommandBarCheckItem40.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem40.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem40.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem40.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem40.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem40.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem40.Name = "SpreadsheetCommandBarCheckItem40"
        ''
        'GalleryPivotStylesItem1
        ''
        resources.ApplyResources(Me.GalleryPivotStylesItem1, "GalleryPivotStylesItem1")
        Me.GalleryPivotStylesItem1.Gallery.ColumnCount = 7
        Me.GalleryPivotStylesItem1.Gallery.DrawImageBackground = False
        Me.GalleryPivotStylesItem1.Gallery.ImageSize = New System.Drawing.Size(65, 46)
        Me.GalleryPivotStylesItem1.Gallery.ItemAutoSizeMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryItemAutoSizeMode.Both
        Me.GalleryPivotStylesItem1.Gallery.ItemSize = New System.Drawing.Size(73, 61)
        Me.GalleryPivotStylesItem1.Gallery.RowCount = 10
        Me.GalleryPivotStylesItem1.Id = 340
        Me.GalleryPivotStylesItem1.ImageOptions.ImageIndex = CType(resources.GetObject("GalleryPivotStylesItem1.ImageOptions.ImageIndex"), Integer)
        Me.GalleryPivotStylesItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("GalleryPivotStylesItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.GalleryPivotStylesItem1.ImageOptions.SvgImage = CType(resources.GetObject("GalleryPivotStylesItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GalleryPivotStylesItem1.Name = "GalleryPivotStylesItem1"
        ''
        'ChartToolsRibbonPageCategory1
        ''
        Me.ChartToolsRibbonPageCategory1.Control = Me.SpreadsheetControl1
        Me.ChartToolsRibbonPageCategory1.Name = "ChartToolsRibbonPageCategory1"
        Me.ChartToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.ChartsDesignRibbonPage1, Me.ChartsLayoutRibbonPage1, Me.ChartsFormatRibbonPage1})
        resources.ApplyResources(Me.ChartToolsRibbonPageCategory1, "ChartToolsRibbonPageCategory1")
        ''
        'ChartsDesignRibbonPage1
        ''
        Me.ChartsDesignRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ChartsDesignTypeRibbonPageGroup1, Me.ChartsDesignDataRibbonPageGroup1, Me.ChartsDesignLayoutsRibbonPageGroup1, Me.ChartsDesignStylesRibbonPageGroup1, Me.ChartsDesignLocationRibbonPageGroup1})
        Me.ChartsDesignRibbonPage1.Name = "ChartsDesignRibbonPage1"
        Me.ChartsDesignRibbonPage1.Visible = False
        ''
        'ChartsDesignTypeRibbonPageGroup1
        ''
        Me.ChartsDesignTypeRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartsDesignTypeRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem163)
        Me.ChartsDesignTypeRibbonPageGroup1.Name = "ChartsDesignTypeRibbonPageGroup1"
        ''
        'ChartsDesignDataRibbonPageGroup1
        ''
        Me.ChartsDesignDataRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartsDesignDataRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem164)
        Me.ChartsDesignDataRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem165)
        Me.ChartsDesignDataRibbonPageGroup1.Name = "ChartsDesignDataRibbonPageGroup1"
        ''
        'ChartsDesignLayoutsRibbonPageGroup1
        ''
        Me.ChartsDesignLayoutsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartsDesignLayoutsRibbonPageGroup1.ItemLinks.Add(Me.GalleryChartLayoutItem1)
        Me.ChartsDesignLayoutsRibbonPageGroup1.Name = "ChartsDesignLayoutsRibbonPageGroup1"
        ''
        'ChartsDesignStylesRibbonPageGroup1
        ''
        Me.ChartsDesignStylesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartsDesignStylesRibbonPageGroup1.ItemLinks.Add(Me.GalleryChartStyleItem1)
        Me.ChartsDesignStylesRibbonPageGroup1.Name = "ChartsDesignStylesRibbonPageGroup1"
        ''
        'ChartsDesignLocationRibbonPageGroup1
        ''
        Me.ChartsDesignLocationRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartsDesignLocationRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem166)
        Me.ChartsDesignLocationRibbonPageGroup1.Name = "ChartsDesignLocationRibbonPageGroup1"
        ''
        'ChartsLayoutRibbonPage1
        ''
        Me.ChartsLayoutRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ChartsLayoutAxesRibbonPageGroup1, Me.ChartsLayoutLabelsRibbonPageGroup1, Me.ChartsLayoutAnalysisRibbonPageGroup1})
        Me.ChartsLayoutRibbonPage1.Name = "ChartsLayoutRibbonPage1"
        Me.ChartsLayoutRibbonPage1.Visible = False
        ''
        'ChartsLayoutAxesRibbonPageGroup1
        ''
        Me.ChartsLayoutAxesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartsLayoutAxesRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem29)
        Me.ChartsLayoutAxesRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem30)
        Me.ChartsLayoutAxesRibbonPageGroup1.Name = "ChartsLayoutAxesRibbonPageGroup1"
        ''
        'ChartsLayoutLabelsRibbonPageGroup1
        ''
        Me.ChartsLayoutLabelsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartsLayoutLabelsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem15)
        Me.ChartsLayoutLabelsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem31)
        Me.ChartsLayoutLabelsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem18)
        Me.ChartsLayoutLabelsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem19)
        Me.ChartsLayoutLabelsRibbonPageGroup1.Name = "ChartsLayoutLabelsRibbonPageGroup1"
        ''
        'ChartsLayoutAnalysisRibbonPageGroup1
        ''
        Me.ChartsLayoutAnalysisRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartsLayoutAnalysisRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem20)
        Me.ChartsLayoutAnalysisRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem21)
        Me.ChartsLayoutAnalysisRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem22)
        Me.ChartsLayoutAnalysisRibbonPageGroup1.Name = "ChartsLayoutAnalysisRibbonPageGroup1"
        ''
        'ChartsFormatRibbonPage1
        ''
        Me.ChartsFormatRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ChartsFormatArrangeRibbonPageGroup1})
        Me.ChartsFormatRibbonPage1.Name = "ChartsFormatRibbonPage1"
        Me.ChartsFormatRibbonPage1.Visible = False
        ''
        'ChartsFormatArrangeRibbonPageGroup1
        ''
        Me.ChartsFormatArrangeRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartsFormatArrangeRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem20)
        Me.ChartsFormatArrangeRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem21)
        Me.ChartsFormatArrangeRibbonPageGroup1.Name = "ChartsFormatArrangeRibbonPageGroup1"
        ''
        'TableToolsRibbonPageCategory1
        ''
        Me.TableToolsRibbonPageCategory1.Control = Me.SpreadsheetControl1
        Me.TableToolsRibbonPageCategory1.Name = "TableToolsRibbonPageCategory1"
        Me.TableToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.TableToolsDesignRibbonPage1})
        resources.ApplyResources(Me.TableToolsRibbonPageCategory1, "TableToolsRibbonPageCategory1")
        ''
        'TableToolsDesignRibbonPage1
        ''
        Me.TableToolsDesignRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.TablePropertiesRibbonPageGroup1, Me.TableToolsRibbonPageGroup1, Me.TableStyleOptionsRibbonPageGroup1, Me.TableStylesRibbonPageGroup1})
        Me.TableToolsDesignRibbonPage1.Name = "TableToolsDesignRibbonPage1"
        Me.TableToolsDesignRibbonPage1.Visible = False
        ''
        'TablePropertiesRibbonPageGroup1
        ''
        Me.TablePropertiesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.TablePropertiesRibbonPageGroup1.ItemLinks.Add(Me.RenameTableItemCaption1)
        Me.TablePropertiesRibbonPageGroup1.ItemLinks.Add(Me.RenameTableItem1)
        Me.TablePropertiesRibbonPageGroup1.Name = "TablePropertiesRibbonPageGroup1"
        ''
        'TableToolsRibbonPageGroup1
        ''
        Me.TableToolsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.TableToolsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem27)
        Me.TableToolsRibbonPageGroup1.Name = "TableToolsRibbonPageGroup1"
        ''
        'TableStyleOptionsRibbonPageGroup1
        ''
        Me.TableStyleOptionsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem28)
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem29)
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem30)
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem31)
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem32)
        Me.TableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem33)
        Me.TableStyleOptionsRibbonPageGroup1.Name = "TableStyleOptionsRibbonPageGroup1"
        ''
        'TableStylesRibbonPageGroup1
        ''
        Me.TableStylesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.TableStylesRibbonPageGroup1.ItemLinks.Add(Me.GalleryTableStylesItem1)
        Me.TableStylesRibbonPageGroup1.Name = "TableStylesRibbonPageGroup1"
        ''
        'DrawingToolsRibbonPageCategory1
        ''
        Me.DrawingToolsRibbonPageCategory1.Control = Me.SpreadsheetControl1
        Me.DrawingToolsRibbonPageCategory1.Name = "DrawingToolsRibbonPageCategory1"
        Me.DrawingToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.DrawingFormatRibbonPage1})
        resources.ApplyResources(Me.DrawingToolsRibbonPageCategory1, "DrawingToolsRibbonPageCategory1")
        ''
        'DrawingFormatRibbonPage1
        ''
        Me.DrawingFormatRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.DrawingFormatArrangeRibbonPageGroup1})
        Me.DrawingFormatRibbonPage1.Name = "DrawingFormatRibbonPage1"
        Me.DrawingFormatRibbonPage1.Visible = False
        ''
        'DrawingFormatArrangeRibbonPageGroup1
        ''
        Me.DrawingFormatArrangeRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.DrawingFormatArrangeRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem20)
        Me.DrawingFormatArrangeRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem21)
        Me.DrawingFormatArrangeRibbonPageGroup1.Name = "DrawingFormatArrangeRibbonPageGroup1"
        ''
        'PictureToolsRibbonPageCategory1
        ''
        Me.PictureToolsRibbonPageCategory1.Control = Me.SpreadsheetControl1
        Me.PictureToolsRibbonPageCategory1.Name = "PictureToolsRibbonPageCategory1"
        Me.PictureToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.PictureFormatRibbonPage1})
        resources.ApplyResources(Me.PictureToolsRibbonPageCategory1, "PictureToolsRibbonPageCategory1")
        ''
        'PictureFormatRibbonPage1
        ''
        Me.PictureFormatRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.PictureFormatArrangeRibbonPageGroup1})
        Me.PictureFormatRibbonPage1.Name = "PictureFormatRibbonPage1"
        Me.PictureFormatRibbonPage1.Visible = False
        ''
        'PictureFormatArrangeRibbonPageGroup1
        ''
        Me.PictureFormatArrangeRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.PictureFormatArrangeRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem20)
        Me.PictureFormatArrangeRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem21)
        Me.PictureFormatArrangeRibbonPageGroup1.Name = "PictureFormatArrangeRibbonPageGroup1"
        ''
        'PivotTableToolsRibbonPageCategory1
        ''
        Me.PivotTableToolsRibbonPageCategory1.Control = Me.SpreadsheetControl1
        Me.PivotTableToolsRibbonPageCategory1.Name = "PivotTableToolsRibbonPageCategory1"
        Me.PivotTableToolsRibbonPageCategory1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.PivotTableAnalyzeRibbonPage1, Me.PivotTableDesignRibbonPage1})
        resources.ApplyResources(Me.PivotTableToolsRibbonPageCategory1, "PivotTableToolsRibbonPageCategory1")
        ''
        'PivotTableAnalyzeRibbonPage1
        ''
        Me.PivotTableAnalyzeRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.PivotTableAnalyzePivotTableRibbonPageGroup1, Me.PivotTableAnalyzeActiveFieldRibbonPageGroup1, Me.PivotTableAnalyzeGroupRibbonPageGroup1, Me.PivotTableAnalyzeDataRibbonPageGroup1, Me.PivotTableAnalyzeActionsRibbonPageGroup1, Me.PivotTableAnalyzeCalculationsRibbonPageGroup1, Me.PivotTableAnalyzeShowRibbonPageGroup1})
        Me.PivotTableAnalyzeRibbonPage1.Name = "PivotTableAnalyzeRibbonPage1"
        Me.PivotTableAnalyzeRibbonPage1.Visible = False
        ''
        'PivotTableAnalyzePivotTableRibbonPageGroup1
        ''
        Me.PivotTableAnalyzePivotTableRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.PivotTableAnalyzePivotTableRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem167)
        Me.PivotTableAnalyzePivotTableRibbonPageGroup1.Name = "PivotTableAnalyzePivotTableRibbonPageGroup1"
        ''
        'PivotTableAnalyzeActiveFieldRibbonPageGroup1
        ''
        Me.PivotTableAnalyzeActiveFieldRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.PivotTableAnalyzeActiveFieldRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem168)
        Me.PivotTableAnalyzeActiveFieldRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem169)
        Me.PivotTableAnalyzeActiveFieldRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem170)
        Me.PivotTableAnalyzeActiveFieldRibbonPageGroup1.Name = "PivotTableAnalyzeActiveFieldRibbonPageGroup1"
        ''
        'PivotTableAnalyzeGroupRibbonPageGroup1
        ''
        Me.PivotTableAnalyzeGroupRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.PivotTableAnalyzeGroupRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem171)
        Me.PivotTableAnalyzeGroupRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem172)
        Me.PivotTableAnalyzeGroupRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem173)
        Me.PivotTableAnalyzeGroupRibbonPageGroup1.Name = "PivotTableAnalyzeGroupRibbonPageGroup1"
        ''
        'PivotTableAnalyzeDataRibbonPageGroup1
        ''
        Me.PivotTableAnalyzeDataRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.PivotTableAnalyzeDataRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem32)
        Me.PivotTableAnalyzeDataRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem176)
        Me.PivotTableAnalyzeDataRibbonPageGroup1.Name = "PivotTableAnalyzeDataRibbonPageGroup1"
        ''
        'PivotTableAnalyzeActionsRibbonPageGroup1
        ''
        Me.PivotTableAnalyzeActionsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.PivotTableAnalyzeActionsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem33)
        Me.PivotTableAnalyzeActionsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem34)
        Me.PivotTableAnalyzeActionsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem182)
        Me.PivotTableAnalyzeActionsRibbonPageGroup1.Name = "PivotTableAnalyzeActionsRibbonPageGroup1"
        ''
        'PivotTableAnalyzeCalculationsRibbonPageGroup1
        ''
        Me.PivotTableAnalyzeCalculationsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.PivotTableAnalyzeCalculationsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem35)
        Me.PivotTableAnalyzeCalculationsRibbonPageGroup1.Name = "PivotTableAnalyzeCalculationsRibbonPageGroup1"
        ''
        'PivotTableAnalyzeShowRibbonPageGroup1
        ''
        Me.PivotTableAnalyzeShowRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.PivotTableAnalyzeShowRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem34)
        Me.PivotTableAnalyzeShowRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem35)
        Me.PivotTableAnalyzeShowRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem36)
        Me.PivotTableAnalyzeShowRibbonPageGroup1.Name = "PivotTableAnalyzeShowRibbonPageGroup1"
        ''
        'PivotTableDesignRibbonPage1
        ''
        Me.PivotTableDesignRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.PivotTableDesignLayoutRibbonPageGroup1, Me.PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1, Me.PivotTableDesignPivotTableStylesRibbonPageGroup1})
        Me.PivotTableDesignRibbonPage1.Name = "PivotTableDesignRibbonPage1"
        Me.PivotTableDesignRibbonPage1.Visible = False
        ''
        'PivotTableDesignLayoutRibbonPageGroup1
        ''
        Me.PivotTableDesignLayoutRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.PivotTableDesignLayoutRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem36)
        Me.PivotTableDesignLayoutRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem37)
        Me.PivotTableDesignLayoutRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem38)
        Me.PivotTableDesignLayoutRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem39)
        Me.PivotTableDesignLayoutRibbonPageGroup1.Name = "PivotTableDesignLayoutRibbonPageGroup1"
        ''
        'PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1
        ''
        Me.PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem37)
        Me.PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem38)
        Me.PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem39)
        Me.PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem40)
        Me.PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1.ItemsLayout = DevExpress.XtraBars.Ribbon.RibbonPageGroupItemsLayout.TwoRows
        Me.PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1.Name = "PivotTableDesignPivotTableStyleOptionsRibbonPageGroup1"
        ''
        'PivotTableDesignPivotTableStylesRibbonPageGroup1
        ''
        Me.PivotTableDesignPivotTableStylesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.PivotTableDesignPivotTableStylesRibbonPageGroup1.ItemLinks.Add(Me.GalleryPivotStylesItem1)
        Me.PivotTableDesignPivotTableStylesRibbonPageGroup1.Name = "PivotTableDesignPivotTableStylesRibbonPageGroup1"
        ''
        'FileRibbonPage1
        ''
        Me.FileRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.CommonRibbonPageGroup1, Me.InfoRibbonPageGroup1})
        Me.FileRibbonPage1.Name = "FileRibbonPage1"
        ''
        'CommonRibbonPageGroup1
        ''
        Me.CommonRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem1)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem2)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem3)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem5)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem6)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem7)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem8)
        Me.CommonRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem9)
        Me.CommonRibbonPageGroup1.Name = "CommonRibbonPageGroup1"
        ''
        'InfoRibbonPageGroup1
        ''
        Me.InfoRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.InfoRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem10)
        Me.InfoRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem11)
        Me.InfoRibbonPageGroup1.Name = "InfoRibbonPageGroup1"
        ''
        'HomeRibbonPage1
        ''
        Me.HomeRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ClipboardRibbonPageGroup1, Me.FontRibbonPageGroup1, Me.AlignmentRibbonPageGroup1, Me.NumberRibbonPageGroup1, Me.StylesRibbonPageGroup1, Me.CellsRibbonPageGroup1, Me.EditingRibbonPageGroup1})
        Me.HomeRibbonPage1.Name = "HomeRibbonPage1"
        ReduceOperation1.Behavior = DevExpress.XtraBars.Ribbon.ReduceOperationBehavior.UntilAvailable
        ReduceOperation1.GroupName = "StylesRibbonPageGroup1"
        ReduceOperation1.ItemLinkIndex = 2
        ReduceOperation1.ItemLinksCount = 0
        ReduceOperation1.Operation = DevExpress.XtraBars.Ribbon.ReduceOperationType.Gallery
        Me.HomeRibbonPage1.ReduceOperations.Add(ReduceOperation1)
        ''
        'ClipboardRibbonPageGroup1
        ''
        Me.ClipboardRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem12)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem13)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem14)
        Me.ClipboardRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem15)
        Me.ClipboardRibbonPageGroup1.Name = "ClipboardRibbonPageGroup1"
        ''
        'FontRibbonPageGroup1
        ''
        Me.FontRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup1)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup2)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup3)
        Me.FontRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup4)
        Me.FontRibbonPageGroup1.Name = "FontRibbonPageGroup1"
        ''
        'AlignmentRibbonPageGroup1
        ''
        Me.AlignmentRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        Me.AlignmentRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup5)
        Me.AlignmentRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup6)
        Me.AlignmentRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup7)
        Me.AlignmentRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem11)
        Me.AlignmentRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem2)
        Me.AlignmentRibbonPageGroup1.Name = "AlignmentRibbonPageGroup1"
        ''
        'NumberRibbonPageGroup1
        ''
        Me.NumberRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        Me.NumberRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup8)
        Me.NumberRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup9)
        Me.NumberRibbonPageGroup1.ItemLinks.Add(Me.BarButtonGroup10)
        Me.NumberRibbonPageGroup1.Name = "NumberRibbonPageGroup1"
        ''
        'StylesRibbonPageGroup1
        ''
        Me.StylesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.StylesRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem7)
        Me.StylesRibbonPageGroup1.ItemLinks.Add(Me.GalleryFormatAsTableItem1)
        Me.StylesRibbonPageGroup1.ItemLinks.Add(Me.GalleryChangeStyleItem1)
        Me.StylesRibbonPageGroup1.Name = "StylesRibbonPageGroup1"
        ''
        'CellsRibbonPageGroup1
        ''
        Me.CellsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.CellsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem8)
        Me.CellsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem9)
        Me.CellsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem11)
        Me.CellsRibbonPageGroup1.Name = "CellsRibbonPageGroup1"
        ''
        'EditingRibbonPageGroup1
        ''
        Me.EditingRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditingRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem12)
        Me.EditingRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem13)
        Me.EditingRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem14)
        Me.EditingRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem15)
        Me.EditingRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem16)
        Me.EditingRibbonPageGroup1.Name = "EditingRibbonPageGroup1"
        ''
        'InsertRibbonPage1
        ''
        Me.InsertRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.TablesRibbonPageGroup1, Me.IllustrationsRibbonPageGroup1, Me.ChartsRibbonPageGroup1, Me.LinksRibbonPageGroup1, Me.SymbolsRibbonPageGroup1})
        Me.InsertRibbonPage1.Name = "InsertRibbonPage1"
        ''
        'TablesRibbonPageGroup1
        ''
        Me.TablesRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.TablesRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem118)
        Me.TablesRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem119)
        Me.TablesRibbonPageGroup1.Name = "TablesRibbonPageGroup1"
        ''
        'IllustrationsRibbonPageGroup1
        ''
        Me.IllustrationsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.IllustrationsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem120)
        Me.IllustrationsRibbonPageGroup1.Name = "IllustrationsRibbonPageGroup1"
        ''
        'ChartsRibbonPageGroup1
        ''
        Me.ChartsRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem4)
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem5)
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem6)
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem7)
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem8)
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem9)
        Me.ChartsRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonGalleryDropDownItem10)
        Me.ChartsRibbonPageGroup1.Name = "ChartsRibbonPageGroup1"
        ''
        'LinksRibbonPageGroup1
        ''
        Me.LinksRibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.LinksRibbonPageGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem121)
    End Sub
End Class
