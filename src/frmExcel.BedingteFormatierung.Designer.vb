Partial Class frmExcel
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExcel))
        Dim SpreadsheetCommandGalleryItemGroup6 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem2 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem3 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem4 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem5 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem6 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup7 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem7 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem8 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem9 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem10 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem11 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem12 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup8 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem13 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem14 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem15 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem16 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem17 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem18 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem19 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem20 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem21 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem22 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem23 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem24 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        '
        'SpreadsheetCommandBarSubItem3
        '
        Me.SpreadsheetCommandBarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem36), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem37), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem38), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem39), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem40), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem41)})
        Me.SpreadsheetCommandBarSubItem3.Name = "SpreadsheetCommandBarSubItem3"
        Me.SpreadsheetCommandBarSubItem3.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarButtonItem36
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem36, "SpreadsheetCommandBarButtonItem36")
        Me.SpreadsheetCommandBarButtonItem36.CommandName = "FormatNumberAccountingDefault"
        Me.SpreadsheetCommandBarButtonItem36.Id = 68
        Me.SpreadsheetCommandBarButtonItem36.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem36.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem36.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem36.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem36.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem36.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem36.Name = "SpreadsheetCommandBarButtonItem36"
        '
        'SpreadsheetCommandBarButtonItem37
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem37, "SpreadsheetCommandBarButtonItem37")
        Me.SpreadsheetCommandBarButtonItem37.CommandName = "FormatNumberAccountingUS"
        Me.SpreadsheetCommandBarButtonItem37.Id = 69
        Me.SpreadsheetCommandBarButtonItem37.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem37.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem37.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem37.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem37.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem37.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem37.Name = "SpreadsheetCommandBarButtonItem37"
        '
        'SpreadsheetCommandBarButtonItem38
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem38, "SpreadsheetCommandBarButtonItem38")
        Me.SpreadsheetCommandBarButtonItem38.CommandName = "FormatNumberAccountingUK"
        Me.SpreadsheetCommandBarButtonItem38.Id = 70
        Me.SpreadsheetCommandBarButtonItem38.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem38.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem38.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem38.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem38.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem38.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem38.Name = "SpreadsheetCommandBarButtonItem38"
        '
        'SpreadsheetCommandBarButtonItem39
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem39, "SpreadsheetCommandBarButtonItem39")
        Me.SpreadsheetCommandBarButtonItem39.CommandName = "FormatNumberAccountingEuro"
        Me.SpreadsheetCommandBarButtonItem39.Id = 71
        Me.SpreadsheetCommandBarButtonItem39.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem39.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem39.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem39.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem39.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem39.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem39.Name = "SpreadsheetCommandBarButtonItem39"
        '
        'SpreadsheetCommandBarButtonItem40
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem40, "SpreadsheetCommandBarButtonItem40")
        Me.SpreadsheetCommandBarButtonItem40.CommandName = "FormatNumberAccountingPRC"
        Me.SpreadsheetCommandBarButtonItem40.Id = 72
        Me.SpreadsheetCommandBarButtonItem40.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem40.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem40.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem40.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem40.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem40.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem40.Name = "SpreadsheetCommandBarButtonItem40"
        '
        'SpreadsheetCommandBarButtonItem41
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem41, "SpreadsheetCommandBarButtonItem41")
        Me.SpreadsheetCommandBarButtonItem41.CommandName = "FormatNumberAccountingSwiss"
        Me.SpreadsheetCommandBarButtonItem41.Id = 73
        Me.SpreadsheetCommandBarButtonItem41.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem41.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem41.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem41.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem41.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem41.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem41.Name = "SpreadsheetCommandBarButtonItem41"
        '
        'SpreadsheetCommandBarButtonItem42
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem42, "SpreadsheetCommandBarButtonItem42")
        Me.SpreadsheetCommandBarButtonItem42.ButtonGroupTag = "{508C2CE6-E1C8-4DD1-BA50-6C210FDB31B0}"
        Me.SpreadsheetCommandBarButtonItem42.CommandName = "FormatNumberPercent"
        Me.SpreadsheetCommandBarButtonItem42.Id = 74
        Me.SpreadsheetCommandBarButtonItem42.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem42.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem42.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem42.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem42.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem42.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem42.Name = "SpreadsheetCommandBarButtonItem42"
        Me.SpreadsheetCommandBarButtonItem42.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarButtonItem43
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem43, "SpreadsheetCommandBarButtonItem43")
        Me.SpreadsheetCommandBarButtonItem43.ButtonGroupTag = "{508C2CE6-E1C8-4DD1-BA50-6C210FDB31B0}"
        Me.SpreadsheetCommandBarButtonItem43.CommandName = "FormatNumberAccounting"
        Me.SpreadsheetCommandBarButtonItem43.Id = 75
        Me.SpreadsheetCommandBarButtonItem43.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem43.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem43.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem43.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem43.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem43.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem43.Name = "SpreadsheetCommandBarButtonItem43"
        Me.SpreadsheetCommandBarButtonItem43.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonGroup10
        '
        resources.ApplyResources(Me.BarButtonGroup10, "BarButtonGroup10")
        Me.BarButtonGroup10.Id = 21
        Me.BarButtonGroup10.ImageOptions.ImageIndex = CType(resources.GetObject("BarButtonGroup10.ImageOptions.ImageIndex"), Integer)
        Me.BarButtonGroup10.ImageOptions.LargeImageIndex = CType(resources.GetObject("BarButtonGroup10.ImageOptions.LargeImageIndex"), Integer)
        Me.BarButtonGroup10.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonGroup10.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonGroup10.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem44)
        Me.BarButtonGroup10.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem45)
        Me.BarButtonGroup10.Name = "BarButtonGroup10"
        Me.BarButtonGroup10.Tag = "{BBAB348B-BDB2-487A-A883-EFB9982DC698}"
        '
        'SpreadsheetCommandBarButtonItem44
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem44, "SpreadsheetCommandBarButtonItem44")
        Me.SpreadsheetCommandBarButtonItem44.ButtonGroupTag = "{BBAB348B-BDB2-487A-A883-EFB9982DC698}"
        Me.SpreadsheetCommandBarButtonItem44.CommandName = "FormatNumberIncreaseDecimal"
        Me.SpreadsheetCommandBarButtonItem44.Id = 76
        Me.SpreadsheetCommandBarButtonItem44.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem44.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem44.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem44.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem44.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem44.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem44.Name = "SpreadsheetCommandBarButtonItem44"
        Me.SpreadsheetCommandBarButtonItem44.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarButtonItem45
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem45, "SpreadsheetCommandBarButtonItem45")
        Me.SpreadsheetCommandBarButtonItem45.ButtonGroupTag = "{BBAB348B-BDB2-487A-A883-EFB9982DC698}"
        Me.SpreadsheetCommandBarButtonItem45.CommandName = "FormatNumberDecreaseDecimal"
        Me.SpreadsheetCommandBarButtonItem45.Id = 77
        Me.SpreadsheetCommandBarButtonItem45.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem45.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem45.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem45.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem45.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem45.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem45.Name = "SpreadsheetCommandBarButtonItem45"
        Me.SpreadsheetCommandBarButtonItem45.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarSubItem7
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem7, "SpreadsheetCommandBarSubItem7")
        Me.SpreadsheetCommandBarSubItem7.CommandName = "ConditionalFormattingCommandGroup"
        Me.SpreadsheetCommandBarSubItem7.Id = 78
        Me.SpreadsheetCommandBarSubItem7.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem7.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem7.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem7.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem7.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem7.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem7.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarSubItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarSubItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonGalleryDropDownItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonGalleryDropDownItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonGalleryDropDownItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem59), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarSubItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem62)})
        Me.SpreadsheetCommandBarSubItem7.Name = "SpreadsheetCommandBarSubItem7"
        '
        'SpreadsheetCommandBarSubItem4
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem4, "SpreadsheetCommandBarSubItem4")
        Me.SpreadsheetCommandBarSubItem4.CommandName = "ConditionalFormattingHighlightCellsRuleCommandGroup"
        Me.SpreadsheetCommandBarSubItem4.Id = 86
        Me.SpreadsheetCommandBarSubItem4.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem4.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem4.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem4.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem4.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem4.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem46), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem47), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem48), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem49), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem50), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem51), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem52)})
        Me.SpreadsheetCommandBarSubItem4.Name = "SpreadsheetCommandBarSubItem4"
        '
        'SpreadsheetCommandBarButtonItem46
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem46, "SpreadsheetCommandBarButtonItem46")
        Me.SpreadsheetCommandBarButtonItem46.CommandName = "ConditionalFormattingGreaterThanRuleCommand"
        Me.SpreadsheetCommandBarButtonItem46.Id = 79
        Me.SpreadsheetCommandBarButtonItem46.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem46.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem46.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem46.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem46.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem46.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem46.Name = "SpreadsheetCommandBarButtonItem46"
        Me.SpreadsheetCommandBarButtonItem46.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonItem47
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem47, "SpreadsheetCommandBarButtonItem47")
        Me.SpreadsheetCommandBarButtonItem47.CommandName = "ConditionalFormattingLessThanRuleCommand"
        Me.SpreadsheetCommandBarButtonItem47.Id = 80
        Me.SpreadsheetCommandBarButtonItem47.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem47.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem47.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem47.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem47.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem47.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem47.Name = "SpreadsheetCommandBarButtonItem47"
        Me.SpreadsheetCommandBarButtonItem47.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonItem48
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem48, "SpreadsheetCommandBarButtonItem48")
        Me.SpreadsheetCommandBarButtonItem48.CommandName = "ConditionalFormattingBetweenRuleCommand"
        Me.SpreadsheetCommandBarButtonItem48.Id = 81
        Me.SpreadsheetCommandBarButtonItem48.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem48.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem48.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem48.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem48.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem48.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem48.Name = "SpreadsheetCommandBarButtonItem48"
        Me.SpreadsheetCommandBarButtonItem48.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonItem49
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem49, "SpreadsheetCommandBarButtonItem49")
        Me.SpreadsheetCommandBarButtonItem49.CommandName = "ConditionalFormattingEqualToRuleCommand"
        Me.SpreadsheetCommandBarButtonItem49.Id = 82
        Me.SpreadsheetCommandBarButtonItem49.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem49.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem49.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem49.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem49.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem49.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem49.Name = "SpreadsheetCommandBarButtonItem49"
        Me.SpreadsheetCommandBarButtonItem49.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonItem50
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem50, "SpreadsheetCommandBarButtonItem50")
        Me.SpreadsheetCommandBarButtonItem50.CommandName = "ConditionalFormattingTextContainsRuleCommand"
        Me.SpreadsheetCommandBarButtonItem50.Id = 83
        Me.SpreadsheetCommandBarButtonItem50.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem50.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem50.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem50.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem50.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem50.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem50.Name = "SpreadsheetCommandBarButtonItem50"
        Me.SpreadsheetCommandBarButtonItem50.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonItem51
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem51, "SpreadsheetCommandBarButtonItem51")
        Me.SpreadsheetCommandBarButtonItem51.CommandName = "ConditionalFormattingDateOccurringRuleCommand"
        Me.SpreadsheetCommandBarButtonItem51.Id = 84
        Me.SpreadsheetCommandBarButtonItem51.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem51.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem51.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem51.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem51.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem51.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem51.Name = "SpreadsheetCommandBarButtonItem51"
        Me.SpreadsheetCommandBarButtonItem51.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonItem52
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem52, "SpreadsheetCommandBarButtonItem52")
        Me.SpreadsheetCommandBarButtonItem52.CommandName = "ConditionalFormattingDuplicateValuesRuleCommand"
        Me.SpreadsheetCommandBarButtonItem52.Id = 85
        Me.SpreadsheetCommandBarButtonItem52.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem52.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem52.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem52.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem52.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem52.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem52.Name = "SpreadsheetCommandBarButtonItem52"
        Me.SpreadsheetCommandBarButtonItem52.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarSubItem5
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem5, "SpreadsheetCommandBarSubItem5")
        Me.SpreadsheetCommandBarSubItem5.CommandName = "ConditionalFormattingTopBottomRuleCommandGroup"
        Me.SpreadsheetCommandBarSubItem5.Id = 93
        Me.SpreadsheetCommandBarSubItem5.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem5.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem5.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem5.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem5.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem5.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem53), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem54), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem55), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem56), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem57), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem58)})
        Me.SpreadsheetCommandBarSubItem5.Name = "SpreadsheetCommandBarSubItem5"
        '
        'SpreadsheetCommandBarButtonItem53
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem53, "SpreadsheetCommandBarButtonItem53")
        Me.SpreadsheetCommandBarButtonItem53.CommandName = "ConditionalFormattingTop10RuleCommand"
        Me.SpreadsheetCommandBarButtonItem53.Id = 87
        Me.SpreadsheetCommandBarButtonItem53.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem53.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem53.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem53.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem53.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem53.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem53.Name = "SpreadsheetCommandBarButtonItem53"
        Me.SpreadsheetCommandBarButtonItem53.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonItem54
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem54, "SpreadsheetCommandBarButtonItem54")
        Me.SpreadsheetCommandBarButtonItem54.CommandName = "ConditionalFormattingTop10PercentRuleCommand"
        Me.SpreadsheetCommandBarButtonItem54.Id = 88
        Me.SpreadsheetCommandBarButtonItem54.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem54.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem54.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem54.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem54.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem54.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem54.Name = "SpreadsheetCommandBarButtonItem54"
        Me.SpreadsheetCommandBarButtonItem54.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonItem55
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem55, "SpreadsheetCommandBarButtonItem55")
        Me.SpreadsheetCommandBarButtonItem55.CommandName = "ConditionalFormattingBottom10RuleCommand"
        Me.SpreadsheetCommandBarButtonItem55.Id = 89
        Me.SpreadsheetCommandBarButtonItem55.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem55.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem55.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem55.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem55.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem55.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem55.Name = "SpreadsheetCommandBarButtonItem55"
        Me.SpreadsheetCommandBarButtonItem55.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonItem56
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem56, "SpreadsheetCommandBarButtonItem56")
        Me.SpreadsheetCommandBarButtonItem56.CommandName = "ConditionalFormattingBottom10PercentRuleCommand"
        Me.SpreadsheetCommandBarButtonItem56.Id = 90
        Me.SpreadsheetCommandBarButtonItem56.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem56.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem56.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem56.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem56.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem56.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem56.Name = "SpreadsheetCommandBarButtonItem56"
        Me.SpreadsheetCommandBarButtonItem56.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonItem57
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem57, "SpreadsheetCommandBarButtonItem57")
        Me.SpreadsheetCommandBarButtonItem57.CommandName = "ConditionalFormattingAboveAverageRuleCommand"
        Me.SpreadsheetCommandBarButtonItem57.Id = 91
        Me.SpreadsheetCommandBarButtonItem57.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem57.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem57.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem57.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem57.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem57.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem57.Name = "SpreadsheetCommandBarButtonItem57"
        Me.SpreadsheetCommandBarButtonItem57.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonItem58
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem58, "SpreadsheetCommandBarButtonItem58")
        Me.SpreadsheetCommandBarButtonItem58.CommandName = "ConditionalFormattingBelowAverageRuleCommand"
        Me.SpreadsheetCommandBarButtonItem58.Id = 92
        Me.SpreadsheetCommandBarButtonItem58.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem58.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem58.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem58.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem58.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem58.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem58.Name = "SpreadsheetCommandBarButtonItem58"
        Me.SpreadsheetCommandBarButtonItem58.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonGalleryDropDownItem1
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem1, "SpreadsheetCommandBarButtonGalleryDropDownItem1")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem1.CommandName = "ConditionalFormattingDataBarsCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem1.DropDownControl = Me.CommandBarGalleryDropDown2
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem1.Id = 94
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem1.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem1.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem1.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem1.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem1"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'CommandBarGalleryDropDown2
        '
        Me.CommandBarGalleryDropDown2.Gallery.AllowFilter = False
        SpreadsheetCommandGalleryItemGroup6.CommandName = "ConditionalFormattingDataBarsGradientFillCommandGroup"
        SpreadsheetCommandGalleryItem1.CommandName = "ConditionalFormattingDataBarGradientBlue"
        SpreadsheetCommandGalleryItem2.CommandName = "ConditionalFormattingDataBarGradientGreen"
        SpreadsheetCommandGalleryItem3.CommandName = "ConditionalFormattingDataBarGradientRed"
        SpreadsheetCommandGalleryItem4.CommandName = "ConditionalFormattingDataBarGradientOrange"
        SpreadsheetCommandGalleryItem5.CommandName = "ConditionalFormattingDataBarGradientLightBlue"
        SpreadsheetCommandGalleryItem6.CommandName = "ConditionalFormattingDataBarGradientPurple"
        SpreadsheetCommandGalleryItemGroup6.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1, SpreadsheetCommandGalleryItem2, SpreadsheetCommandGalleryItem3, SpreadsheetCommandGalleryItem4, SpreadsheetCommandGalleryItem5, SpreadsheetCommandGalleryItem6})
        SpreadsheetCommandGalleryItemGroup7.CommandName = "ConditionalFormattingDataBarsSolidFillCommandGroup"
        SpreadsheetCommandGalleryItem7.CommandName = "ConditionalFormattingDataBarSolidBlue"
        SpreadsheetCommandGalleryItem8.CommandName = "ConditionalFormattingDataBarSolidGreen"
        SpreadsheetCommandGalleryItem9.CommandName = "ConditionalFormattingDataBarSolidRed"
        SpreadsheetCommandGalleryItem10.CommandName = "ConditionalFormattingDataBarSolidOrange"
        SpreadsheetCommandGalleryItem11.CommandName = "ConditionalFormattingDataBarSolidLightBlue"
        SpreadsheetCommandGalleryItem12.CommandName = "ConditionalFormattingDataBarSolidPurple"
        SpreadsheetCommandGalleryItemGroup7.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem7, SpreadsheetCommandGalleryItem8, SpreadsheetCommandGalleryItem9, SpreadsheetCommandGalleryItem10, SpreadsheetCommandGalleryItem11, SpreadsheetCommandGalleryItem12})
        Me.CommandBarGalleryDropDown2.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup6, SpreadsheetCommandGalleryItemGroup7})
        Me.CommandBarGalleryDropDown2.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown2.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown2.Name = "CommandBarGalleryDropDown2"
        Me.CommandBarGalleryDropDown2.Ribbon = Me.RibbonControl1
        '
        'SpreadsheetCommandBarButtonGalleryDropDownItem2
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem2, "SpreadsheetCommandBarButtonGalleryDropDownItem2")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem2.CommandName = "ConditionalFormattingColorScalesCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem2.DropDownControl = Me.CommandBarGalleryDropDown3
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem2.Id = 95
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem2.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem2.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem2.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem2.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem2.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem2.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem2"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'CommandBarGalleryDropDown3
        '
        Me.CommandBarGalleryDropDown3.Gallery.AllowFilter = False
        SpreadsheetCommandGalleryItemGroup8.CommandName = "ConditionalFormattingColorScalesCommandGroup"
        SpreadsheetCommandGalleryItem13.CommandName = "ConditionalFormattingColorScaleGreenYellowRed"
        SpreadsheetCommandGalleryItem14.CommandName = "ConditionalFormattingColorScaleRedYellowGreen"
        SpreadsheetCommandGalleryItem15.CommandName = "ConditionalFormattingColorScaleGreenWhiteRed"
        SpreadsheetCommandGalleryItem16.CommandName = "ConditionalFormattingColorScaleRedWhiteGreen"
        SpreadsheetCommandGalleryItem17.CommandName = "ConditionalFormattingColorScaleBlueWhiteRed"
        SpreadsheetCommandGalleryItem18.CommandName = "ConditionalFormattingColorScaleRedWhiteBlue"
        SpreadsheetCommandGalleryItem19.CommandName = "ConditionalFormattingColorScaleWhiteRed"
        SpreadsheetCommandGalleryItem20.CommandName = "ConditionalFormattingColorScaleRedWhite"
        SpreadsheetCommandGalleryItem21.CommandName = "ConditionalFormattingColorScaleGreenWhite"
        SpreadsheetCommandGalleryItem22.CommandName = "ConditionalFormattingColorScaleWhiteGreen"
        SpreadsheetCommandGalleryItem23.CommandName = "ConditionalFormattingColorScaleGreenYellow"
        SpreadsheetCommandGalleryItem24.CommandName = "ConditionalFormattingColorScaleYellowGreen"
        SpreadsheetCommandGalleryItemGroup8.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem13, SpreadsheetCommandGalleryItem14, SpreadsheetCommandGalleryItem15, SpreadsheetCommandGalleryItem16, SpreadsheetCommandGalleryItem17, SpreadsheetCommandGalleryItem18, SpreadsheetCommandGalleryItem19, SpreadsheetCommandGalleryItem20, SpreadsheetCommandGalleryItem21, SpreadsheetCommandGalleryItem22, SpreadsheetCommandGalleryItem23, SpreadsheetCommandGalleryItem24})
        Me.CommandBarGalleryDropDown3.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup8})
        Me.CommandBarGalleryDropDown3.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown3.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.CommandBarGalleryDropDown3.Name = "CommandBarGalleryDropDown3"
        Me.CommandBarGalleryDropDown3.Ribbon = Me.RibbonControl1
        '
        'SpreadsheetCommandBarButtonGalleryDropDownItem3
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem3, "SpreadsheetCommandBarButtonGalleryDropDownItem3")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem3.CommandName = "ConditionalFormattingIconSetsCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem3.DropDownControl = Me.CommandBarGalleryDropDown4
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem3.Id = 96
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem3.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem3.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem3.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem3.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem3.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem3.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem3.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem3"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem3.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'CommandBarGalleryDropDown4
        '
        Me.CommandBarGalleryDropDown4.Gallery.AllowFilter = False
    End Sub

End Class
