Partial Class frmExcel
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExcel))
        Dim SpreadsheetCommandGalleryItemGroup1 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem1 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem2 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem3 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup2 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem4 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem5 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem6 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem7 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup3 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem8 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem9 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem10 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem11 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup4 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem12 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem13 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem14 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem15 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup5 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem16 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem17 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem18 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem19 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup6 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem20 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem21 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem22 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem23 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem24 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem25 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup7 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem26 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup8 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem27 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem28 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup9 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem29 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem30 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup10 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem31 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem32 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup11 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem33 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem34 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem35 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup12 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem36 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem37 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem38 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup13 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem39 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem40 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem41 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup14 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem42 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem43 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem44 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup15 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem45 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem46 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem47 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup16 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem48 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem49 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem50 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup17 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem51 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem52 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem53 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup18 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem54 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem55 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem56 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem57 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem58 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup19 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem59 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem60 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup20 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem61 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem62 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem63 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem64 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup21 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim GalleryItem65 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem66 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim GalleryItem67 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        SpreadsheetCommandGalleryItemGroup1.CommandName = "InsertChartColumn2DCommandGroup"
        GalleryItem1.CommandName = "InsertChartColumnClustered2D"
        GalleryItem2.CommandName = "InsertChartColumnStacked2D"
        GalleryItem3.CommandName = "InsertChartColumnPercentStacked2D"
        CType(SpreadsheetCommandGalleryItemGroup1, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem1, GalleryItem2, GalleryItem3})
        SpreadsheetCommandGalleryItemGroup2.CommandName = "InsertChartColumn3DCommandGroup"
        GalleryItem4.CommandName = "InsertChartColumnClustered3D"
        GalleryItem5.CommandName = "InsertChartColumnStacked3D"
        GalleryItem6.CommandName = "InsertChartColumnPercentStacked3D"
        GalleryItem7.CommandName = "InsertChartColumn3D"
        CType(SpreadsheetCommandGalleryItemGroup2, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem4, GalleryItem5, GalleryItem6, GalleryItem7})
        SpreadsheetCommandGalleryItemGroup3.CommandName = "InsertChartCylinderCommandGroup"
        GalleryItem8.CommandName = "InsertChartCylinderClustered"
        GalleryItem9.CommandName = "InsertChartCylinderStacked"
        GalleryItem10.CommandName = "InsertChartCylinderPercentStacked"
        GalleryItem11.CommandName = "InsertChartCylinder"
        CType(SpreadsheetCommandGalleryItemGroup3, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem8, GalleryItem9, GalleryItem10, GalleryItem11})
        SpreadsheetCommandGalleryItemGroup4.CommandName = "InsertChartConeCommandGroup"
        GalleryItem12.CommandName = "InsertChartConeClustered"
        GalleryItem13.CommandName = "InsertChartConeStacked"
        GalleryItem14.CommandName = "InsertChartConePercentStacked"
        GalleryItem15.CommandName = "InsertChartCone"
        CType(SpreadsheetCommandGalleryItemGroup4, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem12, GalleryItem13, GalleryItem14, GalleryItem15})
        SpreadsheetCommandGalleryItemGroup5.CommandName = "InsertChartPyramidCommandGroup"
        GalleryItem16.CommandName = "InsertChartPyramidClustered"
        GalleryItem17.CommandName = "InsertChartPyramidStacked"
        GalleryItem18.CommandName = "InsertChartPyramidPercentStacked"
        GalleryItem19.CommandName = "InsertChartPyramid"
        CType(SpreadsheetCommandGalleryItemGroup5, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem16, GalleryItem17, GalleryItem18, GalleryItem19})
        CType(Me.CommandBarGalleryDropDown6.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup1, SpreadsheetCommandGalleryItemGroup2, SpreadsheetCommandGalleryItemGroup3, SpreadsheetCommandGalleryItemGroup4, SpreadsheetCommandGalleryItemGroup5})
        CType(Me.CommandBarGalleryDropDown6.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown6.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown6.Name = "CommandBarGalleryDropDown6"
        Me.CommandBarGalleryDropDown6.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem5, "SpreadsheetCommandBarButtonGalleryDropDownItem5")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem5.CommandName = "InsertChartLineCommandGroup"
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem5, DevExpress.XtraBars.Commands.ControlCommandBarButtonGalleryDropDownItem(Of DevExpress.XtraSpreadsheet.SpreadsheetControl, DevExpress.XtraSpreadsheet.Commands.SpreadsheetCommandId)).DropDownControl = Me.CommandBarGalleryDropDown7
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem5.Id = 175
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem5.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem5.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem5.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem5.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem5.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem5.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem5.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem5"
        CType(Me.CommandBarGalleryDropDown7.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        SpreadsheetCommandGalleryItemGroup6.CommandName = "InsertChartLine2DCommandGroup"
        GalleryItem20.CommandName = "InsertChartLine"
        GalleryItem21.CommandName = "InsertChartStackedLine"
        GalleryItem22.CommandName = "InsertChartPercentStackedLine"
        GalleryItem23.CommandName = "InsertChartLineWithMarkers"
        GalleryItem24.CommandName = "InsertChartStackedLineWithMarkers"
        GalleryItem25.CommandName = "InsertChartPercentStackedLineWithMarkers"
        CType(SpreadsheetCommandGalleryItemGroup6, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem20, GalleryItem21, GalleryItem22, GalleryItem23, GalleryItem24, GalleryItem25})
        SpreadsheetCommandGalleryItemGroup7.CommandName = "InsertChartLine3DCommandGroup"
        GalleryItem26.CommandName = "InsertChartLine3D"
        CType(SpreadsheetCommandGalleryItemGroup7, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem26})
        CType(Me.CommandBarGalleryDropDown7.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup6, SpreadsheetCommandGalleryItemGroup7})
        CType(Me.CommandBarGalleryDropDown7.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown7.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown7.Name = "CommandBarGalleryDropDown7"
        Me.CommandBarGalleryDropDown7.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem6, "SpreadsheetCommandBarButtonGalleryDropDownItem6")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem6.CommandName = "InsertChartPieCommandGroup"
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem6, DevExpress.XtraBars.Commands.ControlCommandBarButtonGalleryDropDownItem(Of DevExpress.XtraSpreadsheet.SpreadsheetControl, DevExpress.XtraSpreadsheet.Commands.SpreadsheetCommandId)).DropDownControl = Me.CommandBarGalleryDropDown8
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem6.Id = 176
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem6.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem6.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem6.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem6.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem6.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem6.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem6.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem6"
        CType(Me.CommandBarGalleryDropDown8.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        SpreadsheetCommandGalleryItemGroup8.CommandName = "InsertChartPie2DCommandGroup"
        GalleryItem27.CommandName = "InsertChartPie2D"
        GalleryItem28.CommandName = "InsertChartPieExploded2D"
        CType(SpreadsheetCommandGalleryItemGroup8, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem27, GalleryItem28})
        SpreadsheetCommandGalleryItemGroup9.CommandName = "InsertChartPie3DCommandGroup"
        GalleryItem29.CommandName = "InsertChartPie3D"
        GalleryItem30.CommandName = "InsertChartPieExploded3D"
        CType(SpreadsheetCommandGalleryItemGroup9, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem29, GalleryItem30})
        SpreadsheetCommandGalleryItemGroup10.CommandName = "InsertChartDoughnut2DCommandGroup"
        GalleryItem31.CommandName = "InsertChartDoughnut2D"
        GalleryItem32.CommandName = "InsertChartDoughnutExploded2D"
        CType(SpreadsheetCommandGalleryItemGroup10, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem31, GalleryItem32})
        CType(Me.CommandBarGalleryDropDown8.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup8, SpreadsheetCommandGalleryItemGroup9, SpreadsheetCommandGalleryItemGroup10})
        CType(Me.CommandBarGalleryDropDown8.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown8.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown8.Name = "CommandBarGalleryDropDown8"
        Me.CommandBarGalleryDropDown8.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem7, "SpreadsheetCommandBarButtonGalleryDropDownItem7")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem7.CommandName = "InsertChartBarCommandGroup"
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem7, DevExpress.XtraBars.Commands.ControlCommandBarButtonGalleryDropDownItem(Of DevExpress.XtraSpreadsheet.SpreadsheetControl, DevExpress.XtraSpreadsheet.Commands.SpreadsheetCommandId)).DropDownControl = Me.CommandBarGalleryDropDown9
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem7.Id = 177
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem7.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem7.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem7.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem7.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem7.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem7.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem7.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem7"
        CType(Me.CommandBarGalleryDropDown9.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        SpreadsheetCommandGalleryItemGroup11.CommandName = "InsertChartBar2DCommandGroup"
        GalleryItem33.CommandName = "InsertChartBarClustered2D"
        GalleryItem34.CommandName = "InsertChartBarStacked2D"
        GalleryItem35.CommandName = "InsertChartBarPercentStacked2D"
        CType(SpreadsheetCommandGalleryItemGroup11, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem33, GalleryItem34, GalleryItem35})
        SpreadsheetCommandGalleryItemGroup12.CommandName = "InsertChartBar3DCommandGroup"
        GalleryItem36.CommandName = "InsertChartBarClustered3D"
        GalleryItem37.CommandName = "InsertChartBarStacked3D"
        GalleryItem38.CommandName = "InsertChartBarPercentStacked3D"
        CType(SpreadsheetCommandGalleryItemGroup12, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem36, GalleryItem37, GalleryItem38})
        SpreadsheetCommandGalleryItemGroup13.CommandName = "InsertChartHorizontalCylinderCommandGroup"
        GalleryItem39.CommandName = "InsertChartHorizontalCylinderClustered"
        GalleryItem40.CommandName = "InsertChartHorizontalCylinderStacked"
        GalleryItem41.CommandName = "InsertChartHorizontalCylinderPercentStacked"
        CType(SpreadsheetCommandGalleryItemGroup13, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem39, GalleryItem40, GalleryItem41})
        SpreadsheetCommandGalleryItemGroup14.CommandName = "InsertChartHorizontalConeCommandGroup"
        GalleryItem42.CommandName = "InsertChartHorizontalConeClustered"
        GalleryItem43.CommandName = "InsertChartHorizontalConeStacked"
        GalleryItem44.CommandName = "InsertChartHorizontalConePercentStacked"
        CType(SpreadsheetCommandGalleryItemGroup14, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem42, GalleryItem43, GalleryItem44})
        SpreadsheetCommandGalleryItemGroup15.CommandName = "InsertChartHorizontalPyramidCommandGroup"
        GalleryItem45.CommandName = "InsertChartHorizontalPyramidClustered"
        GalleryItem46.CommandName = "InsertChartHorizontalPyramidStacked"
        GalleryItem47.CommandName = "InsertChartHorizontalPyramidPercentStacked"
        CType(SpreadsheetCommandGalleryItemGroup15, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem45, GalleryItem46, GalleryItem47})
        CType(Me.CommandBarGalleryDropDown9.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup11, SpreadsheetCommandGalleryItemGroup12, SpreadsheetCommandGalleryItemGroup13, SpreadsheetCommandGalleryItemGroup14, SpreadsheetCommandGalleryItemGroup15})
        CType(Me.CommandBarGalleryDropDown9.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown9.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown9.Name = "CommandBarGalleryDropDown9"
        Me.CommandBarGalleryDropDown9.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem8, "SpreadsheetCommandBarButtonGalleryDropDownItem8")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem8.CommandName = "InsertChartAreaCommandGroup"
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem8, DevExpress.XtraBars.Commands.ControlCommandBarButtonGalleryDropDownItem(Of DevExpress.XtraSpreadsheet.SpreadsheetControl, DevExpress.XtraSpreadsheet.Commands.SpreadsheetCommandId)).DropDownControl = Me.CommandBarGalleryDropDown10
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem8.Id = 178
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem8.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem8.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem8.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem8.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem8.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem8.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem8.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem8"
        CType(Me.CommandBarGalleryDropDown10.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        SpreadsheetCommandGalleryItemGroup16.CommandName = "InsertChartArea2DCommandGroup"
        GalleryItem48.CommandName = "InsertChartArea"
        GalleryItem49.CommandName = "InsertChartStackedArea"
        GalleryItem50.CommandName = "InsertChartPercentStackedArea"
        CType(SpreadsheetCommandGalleryItemGroup16, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem48, GalleryItem49, GalleryItem50})
        SpreadsheetCommandGalleryItemGroup17.CommandName = "InsertChartArea3DCommandGroup"
        GalleryItem51.CommandName = "InsertChartArea3D"
        GalleryItem52.CommandName = "InsertChartStackedArea3D"
        GalleryItem53.CommandName = "InsertChartPercentStackedArea3D"
        CType(SpreadsheetCommandGalleryItemGroup17, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem51, GalleryItem52, GalleryItem53})
        CType(Me.CommandBarGalleryDropDown10.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup16, SpreadsheetCommandGalleryItemGroup17})
        CType(Me.CommandBarGalleryDropDown10.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown10.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown10.Name = "CommandBarGalleryDropDown10"
        Me.CommandBarGalleryDropDown10.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem9, "SpreadsheetCommandBarButtonGalleryDropDownItem9")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem9.CommandName = "InsertChartScatterCommandGroup"
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem9, DevExpress.XtraBars.Commands.ControlCommandBarButtonGalleryDropDownItem(Of DevExpress.XtraSpreadsheet.SpreadsheetControl, DevExpress.XtraSpreadsheet.Commands.SpreadsheetCommandId)).DropDownControl = Me.CommandBarGalleryDropDown11
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem9.Id = 179
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem9.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem9.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem9.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem9.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem9.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem9.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem9.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem9"
        CType(Me.CommandBarGalleryDropDown11.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        SpreadsheetCommandGalleryItemGroup18.CommandName = "InsertChartScatterCommandGroup"
        GalleryItem54.CommandName = "InsertChartScatterMarkers"
        GalleryItem55.CommandName = "InsertChartScatterSmoothLinesAndMarkers"
        GalleryItem56.CommandName = "InsertChartScatterSmoothLines"
        GalleryItem57.CommandName = "InsertChartScatterLinesAndMarkers"
        GalleryItem58.CommandName = "InsertChartScatterLines"
        CType(SpreadsheetCommandGalleryItemGroup18, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem54, GalleryItem55, GalleryItem56, GalleryItem57, GalleryItem58})
        SpreadsheetCommandGalleryItemGroup19.CommandName = "InsertChartBubbleCommandGroup"
        GalleryItem59.CommandName = "InsertChartBubble"
        GalleryItem60.CommandName = "InsertChartBubble3D"
        CType(SpreadsheetCommandGalleryItemGroup19, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem59, GalleryItem60})
        CType(Me.CommandBarGalleryDropDown11.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup18, SpreadsheetCommandGalleryItemGroup19})
        CType(Me.CommandBarGalleryDropDown11.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown11.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown11.Name = "CommandBarGalleryDropDown11"
        Me.CommandBarGalleryDropDown11.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem10, "SpreadsheetCommandBarButtonGalleryDropDownItem10")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem10.CommandName = "InsertChartOtherCommandGroup"
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem10, DevExpress.XtraBars.Commands.ControlCommandBarButtonGalleryDropDownItem(Of DevExpress.XtraSpreadsheet.SpreadsheetControl, DevExpress.XtraSpreadsheet.Commands.SpreadsheetCommandId)).DropDownControl = Me.CommandBarGalleryDropDown12
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem10.Id = 180
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem10.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem10.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem10.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem10.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem10.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem10.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem10.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem10"
        CType(Me.CommandBarGalleryDropDown12.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).AllowFilter = False
        SpreadsheetCommandGalleryItemGroup20.CommandName = "InsertChartStockCommandGroup"
        GalleryItem61.CommandName = "InsertChartStockHighLowClose"
        GalleryItem62.CommandName = "InsertChartStockOpenHighLowClose"
        GalleryItem63.CommandName = "InsertChartStockVolumeHighLowClose"
        GalleryItem64.CommandName = "InsertChartStockVolumeOpenHighLowClose"
        CType(SpreadsheetCommandGalleryItemGroup20, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem61, GalleryItem62, GalleryItem63, GalleryItem64})
        SpreadsheetCommandGalleryItemGroup21.CommandName = "InsertChartRadarCommandGroup"
        GalleryItem65.CommandName = "InsertChartRadar"
        GalleryItem66.CommandName = "InsertChartRadarWithMarkers"
        GalleryItem67.CommandName = "InsertChartRadarFilled"
        CType(SpreadsheetCommandGalleryItemGroup21, DevExpress.XtraBars.Ribbon.GalleryItemGroup).Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {GalleryItem65, GalleryItem66, GalleryItem67})
        CType(Me.CommandBarGalleryDropDown12.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup20, SpreadsheetCommandGalleryItemGroup21})
        CType(Me.CommandBarGalleryDropDown12.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown12.Gallery, DevExpress.XtraBars.Ribbon.Gallery.StandaloneGallery).ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown12.Name = "CommandBarGalleryDropDown12"
        Me.CommandBarGalleryDropDown12.Ribbon = Me.RibbonControl1
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem121, "SpreadsheetCommandBarButtonItem121")
        Me.SpreadsheetCommandBarButtonItem121.CommandName = "InsertHyperlink"
        Me.SpreadsheetCommandBarButtonItem121.Id = 181
        Me.SpreadsheetCommandBarButtonItem121.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem121.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem121.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem121.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem121.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem121.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem121.Name = "SpreadsheetCommandBarButtonItem121"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem122, "SpreadsheetCommandBarButtonItem122")
        Me.SpreadsheetCommandBarButtonItem122.CommandName = "InsertSymbol"
        Me.SpreadsheetCommandBarButtonItem122.Id = 182
        Me.SpreadsheetCommandBarButtonItem122.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem122.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem122.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem122.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem122.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem122.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem122.Name = "SpreadsheetCommandBarButtonItem122"
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem17, "SpreadsheetCommandBarSubItem17")
        Me.SpreadsheetCommandBarSubItem17.CommandName = "PageSetupMarginsCommandGroup"
        Me.SpreadsheetCommandBarSubItem17.Id = 183
        Me.SpreadsheetCommandBarSubItem17.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem17.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem17.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem17.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem17.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem17.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem17.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem15), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem16), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem17), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem123)})
        Me.SpreadsheetCommandBarSubItem17.Name = "SpreadsheetCommandBarSubItem17"
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem15, "SpreadsheetCommandBarCheckItem15")
        Me.SpreadsheetCommandBarCheckItem15.CaptionDependOnUnits = True
        Me.SpreadsheetCommandBarCheckItem15.CommandName = "PageSetupMarginsNormal"
        Me.SpreadsheetCommandBarCheckItem15.Id = 184
        Me.SpreadsheetCommandBarCheckItem15.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem15.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem15.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem15.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem15.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem15.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem15.Name = "SpreadsheetCommandBarCheckItem15"
        Me.SpreadsheetCommandBarCheckItem15.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem16, "SpreadsheetCommandBarCheckItem16")
        Me.SpreadsheetCommandBarCheckItem16.CaptionDependOnUnits = True
        Me.SpreadsheetCommandBarCheckItem16.CommandName = "PageSetupMarginsWide"
        Me.SpreadsheetCommandBarCheckItem16.Id = 185
        Me.SpreadsheetCommandBarCheckItem16.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem16.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem16.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem16.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem16.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem16.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem16.Name = "SpreadsheetCommandBarCheckItem16"
        Me.SpreadsheetCommandBarCheckItem16.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem17, "SpreadsheetCommandBarCheckItem17")
        Me.SpreadsheetCommandBarCheckItem17.CaptionDependOnUnits = True
        Me.SpreadsheetCommandBarCheckItem17.CommandName = "PageSetupMarginsNarrow"
        Me.SpreadsheetCommandBarCheckItem17.Id = 186
        Me.SpreadsheetCommandBarCheckItem17.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem17.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem17.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem17.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem17.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem17.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem17.Name = "SpreadsheetCommandBarCheckItem17"
        Me.SpreadsheetCommandBarCheckItem17.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem123, "SpreadsheetCommandBarButtonItem123")
        Me.SpreadsheetCommandBarButtonItem123.CommandName = "PageSetupCustomMargins"
        Me.SpreadsheetCommandBarButtonItem123.Id = 187
        Me.SpreadsheetCommandBarButtonItem123.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem123.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem123.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem123.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem123.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem123.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem123.Name = "SpreadsheetCommandBarButtonItem123"
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem18, "SpreadsheetCommandBarSubItem18")
        Me.SpreadsheetCommandBarSubItem18.CommandName = "PageSetupOrientationCommandGroup"
        Me.SpreadsheetCommandBarSubItem18.Id = 188
        Me.SpreadsheetCommandBarSubItem18.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem18.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem18.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem18.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem18.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem18.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem18.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem18), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem19)})
        Me.SpreadsheetCommandBarSubItem18.Name = "SpreadsheetCommandBarSubItem18"
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem18, "SpreadsheetCommandBarCheckItem18")
        Me.SpreadsheetCommandBarCheckItem18.CommandName = "PageSetupOrientationPortrait"
        Me.SpreadsheetCommandBarCheckItem18.Id = 189
        Me.SpreadsheetCommandBarCheckItem18.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem18.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem18.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem18.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem18.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem18.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem18.Name = "SpreadsheetCommandBarCheckItem18"
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem19, "SpreadsheetCommandBarCheckItem19")
        Me.SpreadsheetCommandBarCheckItem19.CommandName = "PageSetupOrientationLandscape"
        Me.SpreadsheetCommandBarCheckItem19.Id = 190
        Me.SpreadsheetCommandBarCheckItem19.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem19.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem19.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem19.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem19.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem19.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem19.Name = "SpreadsheetCommandBarCheckItem19"
        resources.ApplyResources(Me.PageSetupPaperKindItem1, "PageSetupPaperKindItem1")
        Me.PageSetupPaperKindItem1.Id = 191
        Me.PageSetupPaperKindItem1.ImageOptions.ImageIndex = CType(resources.GetObject("PageSetupPaperKindItem1.ImageOptions.ImageIndex"), Integer)
        Me.PageSetupPaperKindItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("PageSetupPaperKindItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.PageSetupPaperKindItem1.ImageOptions.SvgImage = CType(resources.GetObject("PageSetupPaperKindItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.PageSetupPaperKindItem1.Name = "PageSetupPaperKindItem1"
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem19, "SpreadsheetCommandBarSubItem19")
        Me.SpreadsheetCommandBarSubItem19.CommandName = "PageSetupPrintAreaCommandGroup"
        Me.SpreadsheetCommandBarSubItem19.Id = 192
        Me.SpreadsheetCommandBarSubItem19.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem19.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem19.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem19.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem19.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem19.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem19.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem124), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem125), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem126)})
        Me.SpreadsheetCommandBarSubItem19.Name = "SpreadsheetCommandBarSubItem19"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem124, "SpreadsheetCommandBarButtonItem124")
        Me.SpreadsheetCommandBarButtonItem124.CommandName = "PageSetupSetPrintArea"
        Me.SpreadsheetCommandBarButtonItem124.Id = 193
    End Sub

End Class
