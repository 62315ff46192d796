Partial Class frmExcel
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExcel))
        Dim SpreadsheetCommandGalleryItemGroup1 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem2 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem3 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem4 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem5 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem6 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem7 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup2 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem8 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem9 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem10 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem11 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem12 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup3 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem13 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem14 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem15 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup4 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem16 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem17 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem18 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem19 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem20 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        SpreadsheetCommandGalleryItemGroup1.CommandName = "ConditionalFormattingIconSetsDirectionalCommandGroup"
        SpreadsheetCommandGalleryItem1.CommandName = "ConditionalFormattingIconSetArrows3Colored"
        SpreadsheetCommandGalleryItem2.CommandName = "ConditionalFormattingIconSetArrows3Grayed"
        SpreadsheetCommandGalleryItem3.CommandName = "ConditionalFormattingIconSetArrows4Colored"
        SpreadsheetCommandGalleryItem4.CommandName = "ConditionalFormattingIconSetArrows4Grayed"
        SpreadsheetCommandGalleryItem5.CommandName = "ConditionalFormattingIconSetArrows5Colored"
        SpreadsheetCommandGalleryItem6.CommandName = "ConditionalFormattingIconSetArrows5Grayed"
        SpreadsheetCommandGalleryItem7.CommandName = "ConditionalFormattingIconSetTriangles3"
        SpreadsheetCommandGalleryItemGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1, SpreadsheetCommandGalleryItem2, SpreadsheetCommandGalleryItem3, SpreadsheetCommandGalleryItem4, SpreadsheetCommandGalleryItem5, SpreadsheetCommandGalleryItem6, SpreadsheetCommandGalleryItem7})
        SpreadsheetCommandGalleryItemGroup2.CommandName = "ConditionalFormattingIconSetsShapesCommandGroup"
        SpreadsheetCommandGalleryItem8.CommandName = "ConditionalFormattingIconSetTrafficLights3"
        SpreadsheetCommandGalleryItem9.CommandName = "ConditionalFormattingIconSetTrafficLights3Rimmed"
        SpreadsheetCommandGalleryItem10.CommandName = "ConditionalFormattingIconSetTrafficLights4"
        SpreadsheetCommandGalleryItem11.CommandName = "ConditionalFormattingIconSetSigns3"
        SpreadsheetCommandGalleryItem12.CommandName = "ConditionalFormattingIconSetRedToBlack"
        SpreadsheetCommandGalleryItemGroup2.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem8, SpreadsheetCommandGalleryItem9, SpreadsheetCommandGalleryItem10, SpreadsheetCommandGalleryItem11, SpreadsheetCommandGalleryItem12})
        SpreadsheetCommandGalleryItemGroup3.CommandName = "ConditionalFormattingIconSetsIndicatorsCommandGroup"
        SpreadsheetCommandGalleryItem13.CommandName = "ConditionalFormattingIconSetSymbols3Circled"
        SpreadsheetCommandGalleryItem14.CommandName = "ConditionalFormattingIconSetSymbols3"
        SpreadsheetCommandGalleryItem15.CommandName = "ConditionalFormattingIconSetFlags3"
        SpreadsheetCommandGalleryItemGroup3.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem13, SpreadsheetCommandGalleryItem14, SpreadsheetCommandGalleryItem15})
        SpreadsheetCommandGalleryItemGroup4.CommandName = "ConditionalFormattingIconSetsRatingsCommandGroup"
        SpreadsheetCommandGalleryItem16.CommandName = "ConditionalFormattingIconSetStars3"
        SpreadsheetCommandGalleryItem17.CommandName = "ConditionalFormattingIconSetRatings4"
        SpreadsheetCommandGalleryItem18.CommandName = "ConditionalFormattingIconSetRatings5"
        SpreadsheetCommandGalleryItem19.CommandName = "ConditionalFormattingIconSetQuarters5"
        SpreadsheetCommandGalleryItem20.CommandName = "ConditionalFormattingIconSetBoxes5"
        SpreadsheetCommandGalleryItemGroup4.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem16, SpreadsheetCommandGalleryItem17, SpreadsheetCommandGalleryItem18, SpreadsheetCommandGalleryItem19, SpreadsheetCommandGalleryItem20})
        Me.CommandBarGalleryDropDown4.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup1, SpreadsheetCommandGalleryItemGroup2, SpreadsheetCommandGalleryItemGroup3, SpreadsheetCommandGalleryItemGroup4})
        Me.CommandBarGalleryDropDown4.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown4.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown4.Name = "CommandBarGalleryDropDown4"
        Me.CommandBarGalleryDropDown4.Ribbon = Me.RibbonControl1
        '
        'SpreadsheetCommandBarButtonItem59
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem59, "SpreadsheetCommandBarButtonItem59")
        Me.SpreadsheetCommandBarButtonItem59.CommandName = "NewConditionalFormattingRule"
        Me.SpreadsheetCommandBarButtonItem59.Id = 97
        Me.SpreadsheetCommandBarButtonItem59.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem59.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem59.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem59.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem59.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem59.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem59.Name = "SpreadsheetCommandBarButtonItem59"
        '
        'SpreadsheetCommandBarSubItem6
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem6, "SpreadsheetCommandBarSubItem6")
        Me.SpreadsheetCommandBarSubItem6.CommandName = "ConditionalFormattingRemoveCommandGroup"
        Me.SpreadsheetCommandBarSubItem6.Id = 100
        Me.SpreadsheetCommandBarSubItem6.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem6.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem6.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem6.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem6.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem6.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem60), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem61)})
        Me.SpreadsheetCommandBarSubItem6.Name = "SpreadsheetCommandBarSubItem6"
        '
        'SpreadsheetCommandBarButtonItem60
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem60, "SpreadsheetCommandBarButtonItem60")
        Me.SpreadsheetCommandBarButtonItem60.CommandName = "ConditionalFormattingRemoveFromSheet"
        Me.SpreadsheetCommandBarButtonItem60.Id = 98
        Me.SpreadsheetCommandBarButtonItem60.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem60.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem60.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem60.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem60.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem60.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem60.Name = "SpreadsheetCommandBarButtonItem60"
        '
        'SpreadsheetCommandBarButtonItem61
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem61, "SpreadsheetCommandBarButtonItem61")
        Me.SpreadsheetCommandBarButtonItem61.CommandName = "ConditionalFormattingRemove"
        Me.SpreadsheetCommandBarButtonItem61.Id = 99
        Me.SpreadsheetCommandBarButtonItem61.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem61.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem61.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem61.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem61.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem61.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem61.Name = "SpreadsheetCommandBarButtonItem61"
        '
        'SpreadsheetCommandBarButtonItem62
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem62, "SpreadsheetCommandBarButtonItem62")
        Me.SpreadsheetCommandBarButtonItem62.CommandName = "ConditionalFormattingRulesManager"
        Me.SpreadsheetCommandBarButtonItem62.Id = 101
        Me.SpreadsheetCommandBarButtonItem62.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem62.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem62.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem62.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem62.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem62.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem62.Name = "SpreadsheetCommandBarButtonItem62"
        '
        'GalleryFormatAsTableItem1
        '
        resources.ApplyResources(Me.GalleryFormatAsTableItem1, "GalleryFormatAsTableItem1")
        Me.GalleryFormatAsTableItem1.DropDownControl = Me.CommandBarGalleryDropDown5
        Me.GalleryFormatAsTableItem1.Id = 102
        Me.GalleryFormatAsTableItem1.ImageOptions.ImageIndex = CType(resources.GetObject("GalleryFormatAsTableItem1.ImageOptions.ImageIndex"), Integer)
        Me.GalleryFormatAsTableItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("GalleryFormatAsTableItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.GalleryFormatAsTableItem1.ImageOptions.SvgImage = CType(resources.GetObject("GalleryFormatAsTableItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GalleryFormatAsTableItem1.Name = "GalleryFormatAsTableItem1"
        '
        'CommandBarGalleryDropDown5
        '
        Me.CommandBarGalleryDropDown5.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown5.Gallery.ColumnCount = 7
        Me.CommandBarGalleryDropDown5.Gallery.DrawImageBackground = False
        Me.CommandBarGalleryDropDown5.Gallery.ItemAutoSizeMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryItemAutoSizeMode.None
        Me.CommandBarGalleryDropDown5.Gallery.ItemSize = New System.Drawing.Size(73, 58)
        Me.CommandBarGalleryDropDown5.Gallery.RowCount = 10
        Me.CommandBarGalleryDropDown5.Name = "CommandBarGalleryDropDown5"
        Me.CommandBarGalleryDropDown5.Ribbon = Me.RibbonControl1
        '
        'GalleryChangeStyleItem1
        '
        resources.ApplyResources(Me.GalleryChangeStyleItem1, "GalleryChangeStyleItem1")
        Me.GalleryChangeStyleItem1.Gallery.DrawImageBackground = False
        Me.GalleryChangeStyleItem1.Gallery.ImageSize = New System.Drawing.Size(65, 46)
        Me.GalleryChangeStyleItem1.Gallery.ItemAutoSizeMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryItemAutoSizeMode.None
        Me.GalleryChangeStyleItem1.Gallery.ItemSize = New System.Drawing.Size(106, 28)
        Me.GalleryChangeStyleItem1.Gallery.RowCount = 9
        Me.GalleryChangeStyleItem1.Gallery.ShowItemText = True
        Me.GalleryChangeStyleItem1.Id = 103
        Me.GalleryChangeStyleItem1.ImageOptions.ImageIndex = CType(resources.GetObject("GalleryChangeStyleItem1.ImageOptions.ImageIndex"), Integer)
        Me.GalleryChangeStyleItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("GalleryChangeStyleItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.GalleryChangeStyleItem1.ImageOptions.SvgImage = CType(resources.GetObject("GalleryChangeStyleItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GalleryChangeStyleItem1.Name = "GalleryChangeStyleItem1"
        '
        'SpreadsheetCommandBarSubItem8
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem8, "SpreadsheetCommandBarSubItem8")
        Me.SpreadsheetCommandBarSubItem8.CommandName = "InsertCellsCommandGroup"
        Me.SpreadsheetCommandBarSubItem8.Id = 104
        Me.SpreadsheetCommandBarSubItem8.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem8.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem8.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem8.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem8.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem8.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem8.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem63), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem64), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem65), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem66), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem67), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem68), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem69), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem70)})
        Me.SpreadsheetCommandBarSubItem8.Name = "SpreadsheetCommandBarSubItem8"
        '
        'SpreadsheetCommandBarButtonItem63
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem63, "SpreadsheetCommandBarButtonItem63")
        Me.SpreadsheetCommandBarButtonItem63.CommandName = "InsertCells"
        Me.SpreadsheetCommandBarButtonItem63.Id = 105
        Me.SpreadsheetCommandBarButtonItem63.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem63.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem63.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem63.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem63.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem63.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem63.Name = "SpreadsheetCommandBarButtonItem63"
        '
        'SpreadsheetCommandBarButtonItem64
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem64, "SpreadsheetCommandBarButtonItem64")
        Me.SpreadsheetCommandBarButtonItem64.CommandName = "InsertSheetRows"
        Me.SpreadsheetCommandBarButtonItem64.Id = 106
        Me.SpreadsheetCommandBarButtonItem64.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem64.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem64.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem64.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem64.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem64.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem64.Name = "SpreadsheetCommandBarButtonItem64"
        '
        'SpreadsheetCommandBarButtonItem65
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem65, "SpreadsheetCommandBarButtonItem65")
        Me.SpreadsheetCommandBarButtonItem65.CommandName = "InsertSheetColumns"
        Me.SpreadsheetCommandBarButtonItem65.Id = 107
        Me.SpreadsheetCommandBarButtonItem65.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem65.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem65.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem65.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem65.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem65.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem65.Name = "SpreadsheetCommandBarButtonItem65"
        '
        'SpreadsheetCommandBarButtonItem66
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem66, "SpreadsheetCommandBarButtonItem66")
        Me.SpreadsheetCommandBarButtonItem66.CommandName = "InsertTableRowsAbove"
        Me.SpreadsheetCommandBarButtonItem66.Id = 108
        Me.SpreadsheetCommandBarButtonItem66.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem66.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem66.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem66.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem66.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem66.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem66.Name = "SpreadsheetCommandBarButtonItem66"
        '
        'SpreadsheetCommandBarButtonItem67
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem67, "SpreadsheetCommandBarButtonItem67")
        Me.SpreadsheetCommandBarButtonItem67.CommandName = "InsertTableRowBelow"
        Me.SpreadsheetCommandBarButtonItem67.Id = 109
        Me.SpreadsheetCommandBarButtonItem67.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem67.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem67.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem67.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem67.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem67.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem67.Name = "SpreadsheetCommandBarButtonItem67"
        '
        'SpreadsheetCommandBarButtonItem68
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem68, "SpreadsheetCommandBarButtonItem68")
        Me.SpreadsheetCommandBarButtonItem68.CommandName = "InsertTableColumnsToTheLeft"
        Me.SpreadsheetCommandBarButtonItem68.Id = 110
        Me.SpreadsheetCommandBarButtonItem68.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem68.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem68.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem68.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem68.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem68.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem68.Name = "SpreadsheetCommandBarButtonItem68"
        '
        'SpreadsheetCommandBarButtonItem69
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem69, "SpreadsheetCommandBarButtonItem69")
        Me.SpreadsheetCommandBarButtonItem69.CommandName = "InsertTableColumnToTheRight"
        Me.SpreadsheetCommandBarButtonItem69.Id = 111
        Me.SpreadsheetCommandBarButtonItem69.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem69.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem69.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem69.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem69.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem69.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem69.Name = "SpreadsheetCommandBarButtonItem69"
        '
        'SpreadsheetCommandBarButtonItem70
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem70, "SpreadsheetCommandBarButtonItem70")
        Me.SpreadsheetCommandBarButtonItem70.CommandName = "InsertSheet"
        Me.SpreadsheetCommandBarButtonItem70.Id = 112
        Me.SpreadsheetCommandBarButtonItem70.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem70.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem70.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem70.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem70.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem70.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem70.Name = "SpreadsheetCommandBarButtonItem70"
        '
        'SpreadsheetCommandBarSubItem9
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem9, "SpreadsheetCommandBarSubItem9")
        Me.SpreadsheetCommandBarSubItem9.CommandName = "RemoveCellsCommandGroup"
        Me.SpreadsheetCommandBarSubItem9.Id = 113
        Me.SpreadsheetCommandBarSubItem9.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem9.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem9.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem9.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem9.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem9.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem9.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem71), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem72), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem73), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem74), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem75), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem76)})
        Me.SpreadsheetCommandBarSubItem9.Name = "SpreadsheetCommandBarSubItem9"
        '
        'SpreadsheetCommandBarButtonItem71
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem71, "SpreadsheetCommandBarButtonItem71")
        Me.SpreadsheetCommandBarButtonItem71.CommandName = "RemoveCells"
        Me.SpreadsheetCommandBarButtonItem71.Id = 114
        Me.SpreadsheetCommandBarButtonItem71.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem71.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem71.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem71.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem71.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem71.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem71.Name = "SpreadsheetCommandBarButtonItem71"
        '
        'SpreadsheetCommandBarButtonItem72
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem72, "SpreadsheetCommandBarButtonItem72")
        Me.SpreadsheetCommandBarButtonItem72.CommandName = "RemoveSheetRows"
        Me.SpreadsheetCommandBarButtonItem72.Id = 115
        Me.SpreadsheetCommandBarButtonItem72.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem72.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem72.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem72.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem72.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem72.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem72.Name = "SpreadsheetCommandBarButtonItem72"
        '
        'SpreadsheetCommandBarButtonItem73
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem73, "SpreadsheetCommandBarButtonItem73")
        Me.SpreadsheetCommandBarButtonItem73.CommandName = "RemoveSheetColumns"
        Me.SpreadsheetCommandBarButtonItem73.Id = 116
        Me.SpreadsheetCommandBarButtonItem73.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem73.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem73.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem73.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem73.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem73.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem73.Name = "SpreadsheetCommandBarButtonItem73"
        '
        'SpreadsheetCommandBarButtonItem74
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem74, "SpreadsheetCommandBarButtonItem74")
        Me.SpreadsheetCommandBarButtonItem74.CommandName = "RemoveTableRows"
        Me.SpreadsheetCommandBarButtonItem74.Id = 117
        Me.SpreadsheetCommandBarButtonItem74.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem74.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem74.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem74.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem74.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem74.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem74.Name = "SpreadsheetCommandBarButtonItem74"
        '
        'SpreadsheetCommandBarButtonItem75
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem75, "SpreadsheetCommandBarButtonItem75")
        Me.SpreadsheetCommandBarButtonItem75.CommandName = "RemoveTableColumns"
        Me.SpreadsheetCommandBarButtonItem75.Id = 118
        Me.SpreadsheetCommandBarButtonItem75.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem75.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem75.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem75.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem75.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem75.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem75.Name = "SpreadsheetCommandBarButtonItem75"
        '
        'SpreadsheetCommandBarButtonItem76
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem76, "SpreadsheetCommandBarButtonItem76")
        Me.SpreadsheetCommandBarButtonItem76.CommandName = "RemoveSheet"
        Me.SpreadsheetCommandBarButtonItem76.Id = 119
        Me.SpreadsheetCommandBarButtonItem76.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem76.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem76.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem76.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem76.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem76.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem76.Name = "SpreadsheetCommandBarButtonItem76"
        '
        'SpreadsheetCommandBarSubItem11
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem11, "SpreadsheetCommandBarSubItem11")
        Me.SpreadsheetCommandBarSubItem11.CommandName = "FormatCommandGroup"
        Me.SpreadsheetCommandBarSubItem11.Id = 120
        Me.SpreadsheetCommandBarSubItem11.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem11.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem11.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem11.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem11.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem11.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem11.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem77), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem78), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem79), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem80), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem81), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarSubItem10), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem88), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem89), New DevExpress.XtraBars.LinkPersistInfo(Me.ChangeSheetTabColorItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem90), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem13), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem91)})
        Me.SpreadsheetCommandBarSubItem11.Name = "SpreadsheetCommandBarSubItem11"
        '
        'SpreadsheetCommandBarButtonItem77
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem77, "SpreadsheetCommandBarButtonItem77")
        Me.SpreadsheetCommandBarButtonItem77.CommandName = "FormatRowHeight"
        Me.SpreadsheetCommandBarButtonItem77.Id = 121
        Me.SpreadsheetCommandBarButtonItem77.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem77.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem77.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem77.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem77.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem77.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem77.Name = "SpreadsheetCommandBarButtonItem77"
        '
        'SpreadsheetCommandBarButtonItem78
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem78, "SpreadsheetCommandBarButtonItem78")
        Me.SpreadsheetCommandBarButtonItem78.CommandName = "FormatAutoFitRowHeight"
        Me.SpreadsheetCommandBarButtonItem78.Id = 122
        Me.SpreadsheetCommandBarButtonItem78.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem78.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem78.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem78.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem78.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem78.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem78.Name = "SpreadsheetCommandBarButtonItem78"
        '
        'SpreadsheetCommandBarButtonItem79
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem79, "SpreadsheetCommandBarButtonItem79")
        Me.SpreadsheetCommandBarButtonItem79.CommandName = "FormatColumnWidth"
        Me.SpreadsheetCommandBarButtonItem79.Id = 123
        Me.SpreadsheetCommandBarButtonItem79.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem79.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem79.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem79.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem79.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem79.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem79.Name = "SpreadsheetCommandBarButtonItem79"
        '
        'SpreadsheetCommandBarButtonItem80
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem80, "SpreadsheetCommandBarButtonItem80")
        Me.SpreadsheetCommandBarButtonItem80.CommandName = "FormatAutoFitColumnWidth"
        Me.SpreadsheetCommandBarButtonItem80.Id = 124
        Me.SpreadsheetCommandBarButtonItem80.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem80.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem80.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem80.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem80.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem80.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem80.Name = "SpreadsheetCommandBarButtonItem80"
        '
        'SpreadsheetCommandBarButtonItem81
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem81, "SpreadsheetCommandBarButtonItem81")
        Me.SpreadsheetCommandBarButtonItem81.CommandName = "FormatDefaultColumnWidth"
        Me.SpreadsheetCommandBarButtonItem81.Id = 125
        Me.SpreadsheetCommandBarButtonItem81.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem81.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem81.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem81.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem81.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem81.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem81.Name = "SpreadsheetCommandBarButtonItem81"
        '
        'SpreadsheetCommandBarSubItem10
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem10, "SpreadsheetCommandBarSubItem10")
        Me.SpreadsheetCommandBarSubItem10.CommandName = "HideAndUnhideCommandGroup"
        Me.SpreadsheetCommandBarSubItem10.Id = 132
        Me.SpreadsheetCommandBarSubItem10.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem10.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem10.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem10.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem10.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem10.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem10.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem82), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem83), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem84), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem85), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem86), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem87)})
        Me.SpreadsheetCommandBarSubItem10.Name = "SpreadsheetCommandBarSubItem10"
        '
        'SpreadsheetCommandBarButtonItem82
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem82, "SpreadsheetCommandBarButtonItem82")
        Me.SpreadsheetCommandBarButtonItem82.CommandName = "HideRows"
        Me.SpreadsheetCommandBarButtonItem82.Id = 126
        Me.SpreadsheetCommandBarButtonItem82.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem82.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem82.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem82.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem82.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem82.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem82.Name = "SpreadsheetCommandBarButtonItem82"
        '
        'SpreadsheetCommandBarButtonItem83
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem83, "SpreadsheetCommandBarButtonItem83")
        Me.SpreadsheetCommandBarButtonItem83.CommandName = "HideColumns"
        Me.SpreadsheetCommandBarButtonItem83.Id = 127
        Me.SpreadsheetCommandBarButtonItem83.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem83.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem83.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem83.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem83.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem83.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem83.Name = "SpreadsheetCommandBarButtonItem83"
        '
        'SpreadsheetCommandBarButtonItem84
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem84, "SpreadsheetCommandBarButtonItem84")
        Me.SpreadsheetCommandBarButtonItem84.CommandName = "HideSheet"
        Me.SpreadsheetCommandBarButtonItem84.Id = 128
        Me.SpreadsheetCommandBarButtonItem84.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem84.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem84.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem84.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem84.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem84.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem84.Name = "SpreadsheetCommandBarButtonItem84"
        '
        'SpreadsheetCommandBarButtonItem85
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem85, "SpreadsheetCommandBarButtonItem85")
        Me.SpreadsheetCommandBarButtonItem85.CommandName = "UnhideRows"
        Me.SpreadsheetCommandBarButtonItem85.Id = 129
        Me.SpreadsheetCommandBarButtonItem85.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem85.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem85.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem85.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem85.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem85.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem85.Name = "SpreadsheetCommandBarButtonItem85"
        '
        'SpreadsheetCommandBarButtonItem86
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem86, "SpreadsheetCommandBarButtonItem86")
        Me.SpreadsheetCommandBarButtonItem86.CommandName = "UnhideColumns"
        Me.SpreadsheetCommandBarButtonItem86.Id = 130
        Me.SpreadsheetCommandBarButtonItem86.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem86.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem86.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem86.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem86.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem86.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem86.Name = "SpreadsheetCommandBarButtonItem86"
        '
        'SpreadsheetCommandBarButtonItem87
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem87, "SpreadsheetCommandBarButtonItem87")
        Me.SpreadsheetCommandBarButtonItem87.CommandName = "UnhideSheet"
        Me.SpreadsheetCommandBarButtonItem87.Id = 131
        Me.SpreadsheetCommandBarButtonItem87.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem87.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem87.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem87.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem87.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem87.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem87.Name = "SpreadsheetCommandBarButtonItem87"
        '
        'SpreadsheetCommandBarButtonItem88
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem88, "SpreadsheetCommandBarButtonItem88")
        Me.SpreadsheetCommandBarButtonItem88.CommandName = "RenameSheet"
    End Sub

End Class
