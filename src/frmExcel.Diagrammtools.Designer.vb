Partial Class frmExcel
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExcel))
        Dim SpreadsheetCommandGalleryItemGroup88 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem235 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem236 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem237 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem238 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup89 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem239 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem240 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem241 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup90 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem242 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem243 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup91 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem244 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem245 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem246 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem247 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup92 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem248 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem249 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem250 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem251 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem252 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem253 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem254 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup93 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem255 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem256 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem257 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem258 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem259 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem260 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem261 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem262 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem263 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem264 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem265 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup94 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem266 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem267 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem268 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem269 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem270 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup95 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem271 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem272 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup96 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem273 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem274 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem275 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem276 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem14.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem14.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem14.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem14"
        Me.CommandBarGalleryDropDown16.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown16.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        SpreadsheetCommandGalleryItemGroup88.CommandName = "ChartPrimaryVerticalGridlinesCommandGroup"
        SpreadsheetCommandGalleryItem235.CommandName = "ChartPrimaryVerticalGridlinesNone"
        SpreadsheetCommandGalleryItem236.CommandName = "ChartPrimaryVerticalGridlinesMajor"
        SpreadsheetCommandGalleryItem237.CommandName = "ChartPrimaryVerticalGridlinesMinor"
        SpreadsheetCommandGalleryItem238.CommandName = "ChartPrimaryVerticalGridlinesMajorAndMinor"
        SpreadsheetCommandGalleryItemGroup88.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem235, SpreadsheetCommandGalleryItem236, SpreadsheetCommandGalleryItem237, SpreadsheetCommandGalleryItem238})
        Me.CommandBarGalleryDropDown16.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup88})
        Me.CommandBarGalleryDropDown16.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown16.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown16.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown16.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown16.Name = "CommandBarGalleryDropDown16"
        Me.CommandBarGalleryDropDown16.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem15, "SpreadsheetCommandBarButtonGalleryDropDownItem15")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem15.CommandName = "ChartTitleCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem15.DropDownControl = Me.CommandBarGalleryDropDown17
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem15.Id = 272
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem15.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem15.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem15.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem15.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem15.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem15.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem15.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem15"
        Me.CommandBarGalleryDropDown17.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown17.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        SpreadsheetCommandGalleryItemGroup89.CommandName = "ChartTitleCommandGroup"
        SpreadsheetCommandGalleryItem239.CommandName = "ChartTitleNone"
        SpreadsheetCommandGalleryItem240.CommandName = "ChartTitleCenteredOverlay"
        SpreadsheetCommandGalleryItem241.CommandName = "ChartTitleAbove"
        SpreadsheetCommandGalleryItemGroup89.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem239, SpreadsheetCommandGalleryItem240, SpreadsheetCommandGalleryItem241})
        Me.CommandBarGalleryDropDown17.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup89})
        Me.CommandBarGalleryDropDown17.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown17.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown17.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown17.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown17.Name = "CommandBarGalleryDropDown17"
        Me.CommandBarGalleryDropDown17.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem31, "SpreadsheetCommandBarSubItem31")
        Me.SpreadsheetCommandBarSubItem31.CommandName = "ChartAxisTitlesCommandGroup"
        Me.SpreadsheetCommandBarSubItem31.Id = 273
        Me.SpreadsheetCommandBarSubItem31.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem31.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem31.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem31.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem31.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem31.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem31.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonGalleryDropDownItem16), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonGalleryDropDownItem17)})
        Me.SpreadsheetCommandBarSubItem31.Name = "SpreadsheetCommandBarSubItem31"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem16, "SpreadsheetCommandBarButtonGalleryDropDownItem16")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem16.CommandName = "ChartPrimaryHorizontalAxisTitleCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem16.DropDownControl = Me.CommandBarGalleryDropDown18
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem16.Id = 274
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem16.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem16.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem16.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem16.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem16.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem16.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem16.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem16"
        Me.CommandBarGalleryDropDown18.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown18.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        SpreadsheetCommandGalleryItemGroup90.CommandName = "ChartPrimaryHorizontalAxisTitleCommandGroup"
        SpreadsheetCommandGalleryItem242.CommandName = "ChartPrimaryHorizontalAxisTitleNone"
        SpreadsheetCommandGalleryItem243.CommandName = "ChartPrimaryHorizontalAxisTitleBelow"
        SpreadsheetCommandGalleryItemGroup90.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem242, SpreadsheetCommandGalleryItem243})
        Me.CommandBarGalleryDropDown18.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup90})
        Me.CommandBarGalleryDropDown18.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown18.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown18.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown18.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown18.Name = "CommandBarGalleryDropDown18"
        Me.CommandBarGalleryDropDown18.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem17, "SpreadsheetCommandBarButtonGalleryDropDownItem17")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem17.CommandName = "ChartPrimaryVerticalAxisTitleCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem17.DropDownControl = Me.CommandBarGalleryDropDown19
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem17.Id = 275
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem17.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem17.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem17.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem17.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem17.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem17.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem17.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem17"
        Me.CommandBarGalleryDropDown19.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown19.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        SpreadsheetCommandGalleryItemGroup91.CommandName = "ChartPrimaryVerticalAxisTitleCommandGroup"
        SpreadsheetCommandGalleryItem244.CommandName = "ChartPrimaryVerticalAxisTitleNone"
        SpreadsheetCommandGalleryItem245.CommandName = "ChartPrimaryVerticalAxisTitleRotated"
        SpreadsheetCommandGalleryItem246.CommandName = "ChartPrimaryVerticalAxisTitleVertical"
        SpreadsheetCommandGalleryItem247.CommandName = "ChartPrimaryVerticalAxisTitleHorizontal"
        SpreadsheetCommandGalleryItemGroup91.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem244, SpreadsheetCommandGalleryItem245, SpreadsheetCommandGalleryItem246, SpreadsheetCommandGalleryItem247})
        Me.CommandBarGalleryDropDown19.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup91})
        Me.CommandBarGalleryDropDown19.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown19.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown19.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown19.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown19.Name = "CommandBarGalleryDropDown19"
        Me.CommandBarGalleryDropDown19.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem18, "SpreadsheetCommandBarButtonGalleryDropDownItem18")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem18.CommandName = "ChartLegendCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem18.DropDownControl = Me.CommandBarGalleryDropDown20
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem18.Id = 276
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem18.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem18.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem18.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem18.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem18.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem18.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem18.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem18"
        Me.CommandBarGalleryDropDown20.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown20.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        SpreadsheetCommandGalleryItemGroup92.CommandName = "ChartLegendCommandGroup"
        SpreadsheetCommandGalleryItem248.CommandName = "ChartLegendNone"
        SpreadsheetCommandGalleryItem249.CommandName = "ChartLegendAtRight"
        SpreadsheetCommandGalleryItem250.CommandName = "ChartLegendAtTop"
        SpreadsheetCommandGalleryItem251.CommandName = "ChartLegendAtLeft"
        SpreadsheetCommandGalleryItem252.CommandName = "ChartLegendAtBottom"
        SpreadsheetCommandGalleryItem253.CommandName = "ChartLegendOverlayAtRight"
        SpreadsheetCommandGalleryItem254.CommandName = "ChartLegendOverlayAtLeft"
        SpreadsheetCommandGalleryItemGroup92.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem248, SpreadsheetCommandGalleryItem249, SpreadsheetCommandGalleryItem250, SpreadsheetCommandGalleryItem251, SpreadsheetCommandGalleryItem252, SpreadsheetCommandGalleryItem253, SpreadsheetCommandGalleryItem254})
        Me.CommandBarGalleryDropDown20.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup92})
        Me.CommandBarGalleryDropDown20.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown20.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown20.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown20.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown20.Name = "CommandBarGalleryDropDown20"
        Me.CommandBarGalleryDropDown20.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem19, "SpreadsheetCommandBarButtonGalleryDropDownItem19")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem19.CommandName = "ChartDataLabelsCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem19.DropDownControl = Me.CommandBarGalleryDropDown21
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem19.Id = 277
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem19.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem19.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem19.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem19.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem19.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem19.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem19.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem19"
        Me.CommandBarGalleryDropDown21.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown21.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        SpreadsheetCommandGalleryItemGroup93.CommandName = "ChartDataLabelsCommandGroup"
        SpreadsheetCommandGalleryItem255.CommandName = "ChartDataLabelsNone"
        SpreadsheetCommandGalleryItem256.CommandName = "ChartDataLabelsDefault"
        SpreadsheetCommandGalleryItem257.CommandName = "ChartDataLabelsCenter"
        SpreadsheetCommandGalleryItem258.CommandName = "ChartDataLabelsInsideEnd"
        SpreadsheetCommandGalleryItem259.CommandName = "ChartDataLabelsInsideBase"
        SpreadsheetCommandGalleryItem260.CommandName = "ChartDataLabelsOutsideEnd"
        SpreadsheetCommandGalleryItem261.CommandName = "ChartDataLabelsBestFit"
        SpreadsheetCommandGalleryItem262.CommandName = "ChartDataLabelsLeft"
        SpreadsheetCommandGalleryItem263.CommandName = "ChartDataLabelsRight"
        SpreadsheetCommandGalleryItem264.CommandName = "ChartDataLabelsAbove"
        SpreadsheetCommandGalleryItem265.CommandName = "ChartDataLabelsBelow"
        SpreadsheetCommandGalleryItemGroup93.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem255, SpreadsheetCommandGalleryItem256, SpreadsheetCommandGalleryItem257, SpreadsheetCommandGalleryItem258, SpreadsheetCommandGalleryItem259, SpreadsheetCommandGalleryItem260, SpreadsheetCommandGalleryItem261, SpreadsheetCommandGalleryItem262, SpreadsheetCommandGalleryItem263, SpreadsheetCommandGalleryItem264, SpreadsheetCommandGalleryItem265})
        Me.CommandBarGalleryDropDown21.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup93})
        Me.CommandBarGalleryDropDown21.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown21.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown21.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown21.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown21.Name = "CommandBarGalleryDropDown21"
        Me.CommandBarGalleryDropDown21.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem20, "SpreadsheetCommandBarButtonGalleryDropDownItem20")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem20.CommandName = "ChartLinesCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem20.DropDownControl = Me.CommandBarGalleryDropDown22
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem20.Id = 278
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem20.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem20.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem20.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem20.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem20.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem20.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem20.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem20"
        Me.CommandBarGalleryDropDown22.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown22.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        SpreadsheetCommandGalleryItemGroup94.CommandName = "ChartLinesCommandGroup"
        SpreadsheetCommandGalleryItem266.CommandName = "ChartLinesNone"
        SpreadsheetCommandGalleryItem267.CommandName = "ChartShowDropLines"
        SpreadsheetCommandGalleryItem268.CommandName = "ChartShowHighLowLines"
        SpreadsheetCommandGalleryItem269.CommandName = "ChartShowDropLinesAndHighLowLines"
        SpreadsheetCommandGalleryItem270.CommandName = "ChartShowSeriesLines"
        SpreadsheetCommandGalleryItemGroup94.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem266, SpreadsheetCommandGalleryItem267, SpreadsheetCommandGalleryItem268, SpreadsheetCommandGalleryItem269, SpreadsheetCommandGalleryItem270})
        Me.CommandBarGalleryDropDown22.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup94})
        Me.CommandBarGalleryDropDown22.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown22.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown22.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown22.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown22.Name = "CommandBarGalleryDropDown22"
        Me.CommandBarGalleryDropDown22.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem21, "SpreadsheetCommandBarButtonGalleryDropDownItem21")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem21.CommandName = "ChartUpDownBarsCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem21.DropDownControl = Me.CommandBarGalleryDropDown23
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem21.Id = 279
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem21.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem21.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem21.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem21.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem21.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem21.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem21.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem21"
        Me.CommandBarGalleryDropDown23.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown23.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        SpreadsheetCommandGalleryItemGroup95.CommandName = "ChartUpDownBarsCommandGroup"
        SpreadsheetCommandGalleryItem271.CommandName = "ChartHideUpDownBars"
        SpreadsheetCommandGalleryItem272.CommandName = "ChartShowUpDownBars"
        SpreadsheetCommandGalleryItemGroup95.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem271, SpreadsheetCommandGalleryItem272})
        Me.CommandBarGalleryDropDown23.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup95})
        Me.CommandBarGalleryDropDown23.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown23.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown23.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown23.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown23.Name = "CommandBarGalleryDropDown23"
        Me.CommandBarGalleryDropDown23.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem22, "SpreadsheetCommandBarButtonGalleryDropDownItem22")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem22.CommandName = "ChartErrorBarsCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem22.DropDownControl = Me.CommandBarGalleryDropDown24
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem22.Id = 280
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem22.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem22.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem22.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem22.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem22.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem22.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem22.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem22"
        Me.CommandBarGalleryDropDown24.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown24.Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Both
        SpreadsheetCommandGalleryItemGroup96.CommandName = "ChartErrorBarsCommandGroup"
        SpreadsheetCommandGalleryItem273.CommandName = "ChartErrorBarsNone"
        SpreadsheetCommandGalleryItem274.CommandName = "ChartErrorBarsStandardError"
        SpreadsheetCommandGalleryItem275.CommandName = "ChartErrorBarsPercentage"
        SpreadsheetCommandGalleryItem276.CommandName = "ChartErrorBarsStandardDeviation"
        SpreadsheetCommandGalleryItemGroup96.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem273, SpreadsheetCommandGalleryItem274, SpreadsheetCommandGalleryItem275, SpreadsheetCommandGalleryItem276})
        Me.CommandBarGalleryDropDown24.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup96})
        Me.CommandBarGalleryDropDown24.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown24.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        Me.CommandBarGalleryDropDown24.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.CommandBarGalleryDropDown24.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown24.Name = "CommandBarGalleryDropDown24"
        Me.CommandBarGalleryDropDown24.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.RenameTableItemCaption1, "RenameTableItemCaption1")
        Me.RenameTableItemCaption1.Id = 281
        Me.RenameTableItemCaption1.ImageOptions.ImageIndex = CType(resources.GetObject("RenameTableItemCaption1.ImageOptions.ImageIndex"), Integer)
        Me.RenameTableItemCaption1.ImageOptions.LargeImageIndex = CType(resources.GetObject("RenameTableItemCaption1.ImageOptions.LargeImageIndex"), Integer)
        Me.RenameTableItemCaption1.ImageOptions.SvgImage = CType(resources.GetObject("RenameTableItemCaption1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.RenameTableItemCaption1.Name = "RenameTableItemCaption1"
        resources.ApplyResources(Me.RenameTableItem1, "RenameTableItem1")
        Me.RenameTableItem1.Edit = Me.RepositoryItemTextEdit1
        Me.RenameTableItem1.Id = 282
        Me.RenameTableItem1.ImageOptions.ImageIndex = CType(resources.GetObject("RenameTableItem1.ImageOptions.ImageIndex"), Integer)
        Me.RenameTableItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("RenameTableItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.RenameTableItem1.ImageOptions.SvgImage = CType(resources.GetObject("RenameTableItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.RenameTableItem1.Name = "RenameTableItem1"
        resources.ApplyResources(Me.RepositoryItemTextEdit1, "RepositoryItemTextEdit1")
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem27, "SpreadsheetCommandBarCheckItem27")
        Me.SpreadsheetCommandBarCheckItem27.CommandName = "TableToolsConvertToRange"
        Me.SpreadsheetCommandBarCheckItem27.Id = 283
        Me.SpreadsheetCommandBarCheckItem27.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem27.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem27.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem27.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem27.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem27.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem27.Name = "SpreadsheetCommandBarCheckItem27"
        Me.SpreadsheetCommandBarCheckItem27.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem28, "SpreadsheetCommandBarCheckItem28")
        Me.SpreadsheetCommandBarCheckItem28.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem28.CommandName = "TableToolsToggleHeaderRow"
        Me.SpreadsheetCommandBarCheckItem28.Id = 284
        Me.SpreadsheetCommandBarCheckItem28.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem28.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem28.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem28.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem28.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem28.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem28.Name = "SpreadsheetCommandBarCheckItem28"
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem29, "SpreadsheetCommandBarCheckItem29")
        Me.SpreadsheetCommandBarCheckItem29.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem29.CommandName = "TableToolsToggleTotalRow"
        Me.SpreadsheetCommandBarCheckItem29.Id = 285
        Me.SpreadsheetCommandBarCheckItem29.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem29.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem29.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem29.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem29.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem29.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem29.Name = "SpreadsheetCommandBarCheckItem29"
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem30, "SpreadsheetCommandBarCheckItem30")
        Me.SpreadsheetCommandBarCheckItem30.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem30.CommandName = "TableToolsToggleBandedColumns"
        Me.SpreadsheetCommandBarCheckItem30.Id = 286
        Me.SpreadsheetCommandBarCheckItem30.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem30.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem30.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem30.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem30.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem30.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem30.Name = "SpreadsheetCommandBarCheckItem30"
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem31, "SpreadsheetCommandBarCheckItem31")
        Me.SpreadsheetCommandBarCheckItem31.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem31.CommandName = "TableToolsToggleFirstColumn"
        Me.SpreadsheetCommandBarCheckItem31.Id = 287
        Me.SpreadsheetCommandBarCheckItem31.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem31.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem31.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem31.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem31.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem31.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem31.Name = "SpreadsheetCommandBarCheckItem31"
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem32, "SpreadsheetCommandBarCheckItem32")
        Me.SpreadsheetCommandBarCheckItem32.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem32.CommandName = "TableToolsToggleLastColumn"
        Me.SpreadsheetCommandBarCheckItem32.Id = 288
        Me.SpreadsheetCommandBarCheckItem32.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem32.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem32.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem32.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem32.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem32.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem32.Name = "SpreadsheetCommandBarCheckItem32"
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem33, "SpreadsheetCommandBarCheckItem33")
        Me.SpreadsheetCommandBarCheckItem33.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem33.CommandName = "TableToolsToggleBandedRows"
        Me.SpreadsheetCommandBarCheckItem33.Id = 289
        Me.SpreadsheetCommandBarCheckItem33.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem33.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem33.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem33.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem33.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem33.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem33.Name = "SpreadsheetCommandBarCheckItem33"
        resources.ApplyResources(Me.GalleryTableStylesItem1, "GalleryTableStylesItem1")
        Me.GalleryTableStylesItem1.Gallery.ColumnCount = 7
        Me.GalleryTableStylesItem1.Gallery.DrawImageBackground = False
        Me.GalleryTableStylesItem1.Gallery.ImageSize = New System.Drawing.Size(65, 46)
        Me.GalleryTableStylesItem1.Gallery.ItemAutoSizeMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryItemAutoSizeMode.None
        Me.GalleryTableStylesItem1.Gallery.ItemSize = New System.Drawing.Size(73, 58)
        Me.GalleryTableStylesItem1.Gallery.RowCount = 10
        Me.GalleryTableStylesItem1.Id = 290
    End Sub

End Class
