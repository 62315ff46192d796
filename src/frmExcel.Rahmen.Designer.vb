Partial Class frmExcel
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExcel))
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem1 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem2 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem3 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem4 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem5 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem6 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem7 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem8 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem9 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem10 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem11 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        '
        'SpreadsheetCommandBarButtonItem20
        '
        Me.SpreadsheetCommandBarButtonItem20.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem20.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem20.Name = "SpreadsheetCommandBarButtonItem20"
        '
        'SpreadsheetCommandBarButtonItem21
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem21, "SpreadsheetCommandBarButtonItem21")
        Me.SpreadsheetCommandBarButtonItem21.CommandName = "FormatRightBorder"
        Me.SpreadsheetCommandBarButtonItem21.Id = 38
        Me.SpreadsheetCommandBarButtonItem21.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem21.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem21.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem21.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem21.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem21.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem21.Name = "SpreadsheetCommandBarButtonItem21"
        '
        'SpreadsheetCommandBarButtonItem22
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem22, "SpreadsheetCommandBarButtonItem22")
        Me.SpreadsheetCommandBarButtonItem22.CommandName = "FormatNoBorders"
        Me.SpreadsheetCommandBarButtonItem22.Id = 39
        Me.SpreadsheetCommandBarButtonItem22.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem22.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem22.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem22.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem22.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem22.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem22.Name = "SpreadsheetCommandBarButtonItem22"
        '
        'SpreadsheetCommandBarButtonItem23
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem23, "SpreadsheetCommandBarButtonItem23")
        Me.SpreadsheetCommandBarButtonItem23.CommandName = "FormatAllBorders"
        Me.SpreadsheetCommandBarButtonItem23.Id = 40
        Me.SpreadsheetCommandBarButtonItem23.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem23.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem23.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem23.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem23.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem23.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem23.Name = "SpreadsheetCommandBarButtonItem23"
        '
        'SpreadsheetCommandBarButtonItem24
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem24, "SpreadsheetCommandBarButtonItem24")
        Me.SpreadsheetCommandBarButtonItem24.CommandName = "FormatOutsideBorders"
        Me.SpreadsheetCommandBarButtonItem24.Id = 41
        Me.SpreadsheetCommandBarButtonItem24.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem24.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem24.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem24.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem24.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem24.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem24.Name = "SpreadsheetCommandBarButtonItem24"
        '
        'SpreadsheetCommandBarButtonItem25
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem25, "SpreadsheetCommandBarButtonItem25")
        Me.SpreadsheetCommandBarButtonItem25.CommandName = "FormatThickBorder"
        Me.SpreadsheetCommandBarButtonItem25.Id = 42
        Me.SpreadsheetCommandBarButtonItem25.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem25.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem25.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem25.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem25.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem25.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem25.Name = "SpreadsheetCommandBarButtonItem25"
        '
        'SpreadsheetCommandBarButtonItem26
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem26, "SpreadsheetCommandBarButtonItem26")
        Me.SpreadsheetCommandBarButtonItem26.CommandName = "FormatBottomDoubleBorder"
        Me.SpreadsheetCommandBarButtonItem26.Id = 43
        Me.SpreadsheetCommandBarButtonItem26.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem26.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem26.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem26.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem26.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem26.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem26.Name = "SpreadsheetCommandBarButtonItem26"
        '
        'SpreadsheetCommandBarButtonItem27
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem27, "SpreadsheetCommandBarButtonItem27")
        Me.SpreadsheetCommandBarButtonItem27.CommandName = "FormatBottomThickBorder"
        Me.SpreadsheetCommandBarButtonItem27.Id = 44
        Me.SpreadsheetCommandBarButtonItem27.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem27.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem27.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem27.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem27.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem27.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem27.Name = "SpreadsheetCommandBarButtonItem27"
        '
        'SpreadsheetCommandBarButtonItem28
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem28, "SpreadsheetCommandBarButtonItem28")
        Me.SpreadsheetCommandBarButtonItem28.CommandName = "FormatTopAndBottomBorder"
        Me.SpreadsheetCommandBarButtonItem28.Id = 45
        Me.SpreadsheetCommandBarButtonItem28.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem28.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem28.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem28.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem28.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem28.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem28.Name = "SpreadsheetCommandBarButtonItem28"
        '
        'SpreadsheetCommandBarButtonItem29
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem29, "SpreadsheetCommandBarButtonItem29")
        Me.SpreadsheetCommandBarButtonItem29.CommandName = "FormatTopAndThickBottomBorder"
        Me.SpreadsheetCommandBarButtonItem29.Id = 46
        Me.SpreadsheetCommandBarButtonItem29.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem29.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem29.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem29.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem29.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem29.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem29.Name = "SpreadsheetCommandBarButtonItem29"
        '
        'SpreadsheetCommandBarButtonItem30
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem30, "SpreadsheetCommandBarButtonItem30")
        Me.SpreadsheetCommandBarButtonItem30.CommandName = "FormatTopAndDoubleBottomBorder"
        Me.SpreadsheetCommandBarButtonItem30.Id = 47
        Me.SpreadsheetCommandBarButtonItem30.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem30.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem30.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem30.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem30.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem30.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem30.Name = "SpreadsheetCommandBarButtonItem30"
        '
        'ChangeBorderLineColorItem1
        '
        resources.ApplyResources(Me.ChangeBorderLineColorItem1, "ChangeBorderLineColorItem1")
        Me.ChangeBorderLineColorItem1.ActAsDropDown = True
        Me.ChangeBorderLineColorItem1.Id = 48
        Me.ChangeBorderLineColorItem1.ImageOptions.ImageIndex = CType(resources.GetObject("ChangeBorderLineColorItem1.ImageOptions.ImageIndex"), Integer)
        Me.ChangeBorderLineColorItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("ChangeBorderLineColorItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.ChangeBorderLineColorItem1.ImageOptions.SvgImage = CType(resources.GetObject("ChangeBorderLineColorItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ChangeBorderLineColorItem1.Name = "ChangeBorderLineColorItem1"
        '
        'ChangeBorderLineStyleItem1
        '
        resources.ApplyResources(Me.ChangeBorderLineStyleItem1, "ChangeBorderLineStyleItem1")
        Me.ChangeBorderLineStyleItem1.DropDownControl = Me.CommandBarGalleryDropDown1
        Me.ChangeBorderLineStyleItem1.Id = 49
        Me.ChangeBorderLineStyleItem1.ImageOptions.ImageIndex = CType(resources.GetObject("ChangeBorderLineStyleItem1.ImageOptions.ImageIndex"), Integer)
        Me.ChangeBorderLineStyleItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("ChangeBorderLineStyleItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.ChangeBorderLineStyleItem1.ImageOptions.SvgImage = CType(resources.GetObject("ChangeBorderLineStyleItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ChangeBorderLineStyleItem1.Name = "ChangeBorderLineStyleItem1"
        '
        'CommandBarGalleryDropDown1
        '
        Me.CommandBarGalleryDropDown1.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown1.Gallery.ColumnCount = 1
        Me.CommandBarGalleryDropDown1.Gallery.DrawImageBackground = False
        Me.CommandBarGalleryDropDown1.Gallery.ImageSize = New System.Drawing.Size(65, 46)
        Me.CommandBarGalleryDropDown1.Gallery.ItemAutoSizeMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryItemAutoSizeMode.Both
        Me.CommandBarGalleryDropDown1.Gallery.ItemSize = New System.Drawing.Size(136, 26)
        Me.CommandBarGalleryDropDown1.Gallery.RowCount = 14
        Me.CommandBarGalleryDropDown1.Gallery.ShowGroupCaption = False
        Me.CommandBarGalleryDropDown1.Gallery.ShowItemText = True
        Me.CommandBarGalleryDropDown1.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Hide
        Me.CommandBarGalleryDropDown1.Name = "CommandBarGalleryDropDown1"
        Me.CommandBarGalleryDropDown1.Ribbon = Me.RibbonControl1
        '
        'BarButtonGroup4
        '
        resources.ApplyResources(Me.BarButtonGroup4, "BarButtonGroup4")
        Me.BarButtonGroup4.Id = 15
        Me.BarButtonGroup4.ImageOptions.ImageIndex = CType(resources.GetObject("BarButtonGroup4.ImageOptions.ImageIndex"), Integer)
        Me.BarButtonGroup4.ImageOptions.LargeImageIndex = CType(resources.GetObject("BarButtonGroup4.ImageOptions.LargeImageIndex"), Integer)
        Me.BarButtonGroup4.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonGroup4.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonGroup4.ItemLinks.Add(Me.ChangeCellFillColorItem1)
        Me.BarButtonGroup4.ItemLinks.Add(Me.ChangeFontColorItem1)
        Me.BarButtonGroup4.Name = "BarButtonGroup4"
        Me.BarButtonGroup4.Tag = "{C2275623-04A3-41E8-8D6A-EB5C7F8541D1}"
        '
        'ChangeCellFillColorItem1
        '
        resources.ApplyResources(Me.ChangeCellFillColorItem1, "ChangeCellFillColorItem1")
        Me.ChangeCellFillColorItem1.Id = 50
        Me.ChangeCellFillColorItem1.ImageOptions.ImageIndex = CType(resources.GetObject("ChangeCellFillColorItem1.ImageOptions.ImageIndex"), Integer)
        Me.ChangeCellFillColorItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("ChangeCellFillColorItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.ChangeCellFillColorItem1.ImageOptions.SvgImage = CType(resources.GetObject("ChangeCellFillColorItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ChangeCellFillColorItem1.Name = "ChangeCellFillColorItem1"
        '
        'ChangeFontColorItem1
        '
        resources.ApplyResources(Me.ChangeFontColorItem1, "ChangeFontColorItem1")
        Me.ChangeFontColorItem1.Id = 51
        Me.ChangeFontColorItem1.ImageOptions.ImageIndex = CType(resources.GetObject("ChangeFontColorItem1.ImageOptions.ImageIndex"), Integer)
        Me.ChangeFontColorItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("ChangeFontColorItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.ChangeFontColorItem1.ImageOptions.SvgImage = CType(resources.GetObject("ChangeFontColorItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ChangeFontColorItem1.Name = "ChangeFontColorItem1"
        '
        'BarButtonGroup5
        '
        resources.ApplyResources(Me.BarButtonGroup5, "BarButtonGroup5")
        Me.BarButtonGroup5.Id = 16
        Me.BarButtonGroup5.ImageOptions.ImageIndex = CType(resources.GetObject("BarButtonGroup5.ImageOptions.ImageIndex"), Integer)
        Me.BarButtonGroup5.ImageOptions.LargeImageIndex = CType(resources.GetObject("BarButtonGroup5.ImageOptions.LargeImageIndex"), Integer)
        Me.BarButtonGroup5.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonGroup5.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonGroup5.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem5)
        Me.BarButtonGroup5.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem6)
        Me.BarButtonGroup5.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem7)
        Me.BarButtonGroup5.Name = "BarButtonGroup5"
        Me.BarButtonGroup5.Tag = "{03A0322B-12A2-4434-A487-8B5AAF64CCFC}"
        '
        'SpreadsheetCommandBarCheckItem5
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem5, "SpreadsheetCommandBarCheckItem5")
        Me.SpreadsheetCommandBarCheckItem5.ButtonGroupTag = "{03A0322B-12A2-4434-A487-8B5AAF64CCFC}"
        Me.SpreadsheetCommandBarCheckItem5.CommandName = "FormatAlignmentTop"
        Me.SpreadsheetCommandBarCheckItem5.Id = 52
        Me.SpreadsheetCommandBarCheckItem5.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem5.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem5.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem5.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem5.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem5.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem5.Name = "SpreadsheetCommandBarCheckItem5"
        Me.SpreadsheetCommandBarCheckItem5.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarCheckItem6
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem6, "SpreadsheetCommandBarCheckItem6")
        Me.SpreadsheetCommandBarCheckItem6.ButtonGroupTag = "{03A0322B-12A2-4434-A487-8B5AAF64CCFC}"
        Me.SpreadsheetCommandBarCheckItem6.CommandName = "FormatAlignmentMiddle"
        Me.SpreadsheetCommandBarCheckItem6.Id = 53
        Me.SpreadsheetCommandBarCheckItem6.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem6.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem6.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem6.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem6.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem6.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem6.Name = "SpreadsheetCommandBarCheckItem6"
        Me.SpreadsheetCommandBarCheckItem6.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarCheckItem7
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem7, "SpreadsheetCommandBarCheckItem7")
        Me.SpreadsheetCommandBarCheckItem7.ButtonGroupTag = "{03A0322B-12A2-4434-A487-8B5AAF64CCFC}"
        Me.SpreadsheetCommandBarCheckItem7.CommandName = "FormatAlignmentBottom"
        Me.SpreadsheetCommandBarCheckItem7.Id = 54
        Me.SpreadsheetCommandBarCheckItem7.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem7.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem7.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem7.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem7.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem7.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem7.Name = "SpreadsheetCommandBarCheckItem7"
        Me.SpreadsheetCommandBarCheckItem7.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonGroup6
        '
        resources.ApplyResources(Me.BarButtonGroup6, "BarButtonGroup6")
        Me.BarButtonGroup6.Id = 17
        Me.BarButtonGroup6.ImageOptions.ImageIndex = CType(resources.GetObject("BarButtonGroup6.ImageOptions.ImageIndex"), Integer)
        Me.BarButtonGroup6.ImageOptions.LargeImageIndex = CType(resources.GetObject("BarButtonGroup6.ImageOptions.LargeImageIndex"), Integer)
        Me.BarButtonGroup6.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonGroup6.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonGroup6.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem8)
        Me.BarButtonGroup6.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem9)
        Me.BarButtonGroup6.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem10)
        Me.BarButtonGroup6.Name = "BarButtonGroup6"
        Me.BarButtonGroup6.Tag = "{ECC693B7-EF59-4007-A0DB-A9550214A0F2}"
        '
        'SpreadsheetCommandBarCheckItem8
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem8, "SpreadsheetCommandBarCheckItem8")
        Me.SpreadsheetCommandBarCheckItem8.ButtonGroupTag = "{ECC693B7-EF59-4007-A0DB-A9550214A0F2}"
        Me.SpreadsheetCommandBarCheckItem8.CommandName = "FormatAlignmentLeft"
        Me.SpreadsheetCommandBarCheckItem8.Id = 55
        Me.SpreadsheetCommandBarCheckItem8.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem8.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem8.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem8.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem8.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem8.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem8.Name = "SpreadsheetCommandBarCheckItem8"
        Me.SpreadsheetCommandBarCheckItem8.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarCheckItem9
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem9, "SpreadsheetCommandBarCheckItem9")
        Me.SpreadsheetCommandBarCheckItem9.ButtonGroupTag = "{ECC693B7-EF59-4007-A0DB-A9550214A0F2}"
        Me.SpreadsheetCommandBarCheckItem9.CommandName = "FormatAlignmentCenter"
        Me.SpreadsheetCommandBarCheckItem9.Id = 56
        Me.SpreadsheetCommandBarCheckItem9.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem9.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem9.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem9.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem9.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem9.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem9.Name = "SpreadsheetCommandBarCheckItem9"
        Me.SpreadsheetCommandBarCheckItem9.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarCheckItem10
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem10, "SpreadsheetCommandBarCheckItem10")
        Me.SpreadsheetCommandBarCheckItem10.ButtonGroupTag = "{ECC693B7-EF59-4007-A0DB-A9550214A0F2}"
        Me.SpreadsheetCommandBarCheckItem10.CommandName = "FormatAlignmentRight"
        Me.SpreadsheetCommandBarCheckItem10.Id = 57
        Me.SpreadsheetCommandBarCheckItem10.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem10.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem10.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem10.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem10.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem10.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem10.Name = "SpreadsheetCommandBarCheckItem10"
        Me.SpreadsheetCommandBarCheckItem10.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'BarButtonGroup7
        '
        resources.ApplyResources(Me.BarButtonGroup7, "BarButtonGroup7")
        Me.BarButtonGroup7.Id = 18
        Me.BarButtonGroup7.ImageOptions.ImageIndex = CType(resources.GetObject("BarButtonGroup7.ImageOptions.ImageIndex"), Integer)
        Me.BarButtonGroup7.ImageOptions.LargeImageIndex = CType(resources.GetObject("BarButtonGroup7.ImageOptions.LargeImageIndex"), Integer)
        Me.BarButtonGroup7.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonGroup7.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonGroup7.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem31)
        Me.BarButtonGroup7.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem32)
        Me.BarButtonGroup7.Name = "BarButtonGroup7"
        Me.BarButtonGroup7.Tag = "{A5E37DED-106E-44FC-8044-CE3824C08225}"
        '
        'SpreadsheetCommandBarButtonItem31
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem31, "SpreadsheetCommandBarButtonItem31")
        Me.SpreadsheetCommandBarButtonItem31.ButtonGroupTag = "{A5E37DED-106E-44FC-8044-CE3824C08225}"
        Me.SpreadsheetCommandBarButtonItem31.CommandName = "FormatDecreaseIndent"
        Me.SpreadsheetCommandBarButtonItem31.Id = 58
        Me.SpreadsheetCommandBarButtonItem31.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem31.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem31.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem31.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem31.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem31.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem31.Name = "SpreadsheetCommandBarButtonItem31"
        Me.SpreadsheetCommandBarButtonItem31.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarButtonItem32
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem32, "SpreadsheetCommandBarButtonItem32")
        Me.SpreadsheetCommandBarButtonItem32.ButtonGroupTag = "{A5E37DED-106E-44FC-8044-CE3824C08225}"
        Me.SpreadsheetCommandBarButtonItem32.CommandName = "FormatIncreaseIndent"
        Me.SpreadsheetCommandBarButtonItem32.Id = 59
        Me.SpreadsheetCommandBarButtonItem32.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem32.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem32.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem32.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem32.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem32.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem32.Name = "SpreadsheetCommandBarButtonItem32"
        Me.SpreadsheetCommandBarButtonItem32.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText
        '
        'SpreadsheetCommandBarCheckItem11
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem11, "SpreadsheetCommandBarCheckItem11")
        Me.SpreadsheetCommandBarCheckItem11.CommandName = "FormatWrapText"
        Me.SpreadsheetCommandBarCheckItem11.Id = 60
        Me.SpreadsheetCommandBarCheckItem11.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem11.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem11.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem11.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem11.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem11.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem11.Name = "SpreadsheetCommandBarCheckItem11"
        Me.SpreadsheetCommandBarCheckItem11.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarSubItem2
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem2, "SpreadsheetCommandBarSubItem2")
        Me.SpreadsheetCommandBarSubItem2.CommandName = "EditingMergeCellsCommandGroup"
        Me.SpreadsheetCommandBarSubItem2.Id = 61
        Me.SpreadsheetCommandBarSubItem2.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem2.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem2.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem2.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem2.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem12), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem33), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem34), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem35)})
        Me.SpreadsheetCommandBarSubItem2.Name = "SpreadsheetCommandBarSubItem2"
        Me.SpreadsheetCommandBarSubItem2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarCheckItem12
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem12, "SpreadsheetCommandBarCheckItem12")
        Me.SpreadsheetCommandBarCheckItem12.CommandName = "EditingMergeAndCenterCells"
        Me.SpreadsheetCommandBarCheckItem12.Id = 62
        Me.SpreadsheetCommandBarCheckItem12.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem12.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem12.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem12.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem12.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem12.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem12.Name = "SpreadsheetCommandBarCheckItem12"
        '
        'SpreadsheetCommandBarButtonItem33
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem33, "SpreadsheetCommandBarButtonItem33")
        Me.SpreadsheetCommandBarButtonItem33.CommandName = "EditingMergeCellsAcross"
        Me.SpreadsheetCommandBarButtonItem33.Id = 63
        Me.SpreadsheetCommandBarButtonItem33.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem33.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem33.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem33.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem33.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem33.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem33.Name = "SpreadsheetCommandBarButtonItem33"
        '
        'SpreadsheetCommandBarButtonItem34
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem34, "SpreadsheetCommandBarButtonItem34")
        Me.SpreadsheetCommandBarButtonItem34.CommandName = "EditingMergeCells"
        Me.SpreadsheetCommandBarButtonItem34.Id = 64
        Me.SpreadsheetCommandBarButtonItem34.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem34.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem34.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem34.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem34.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem34.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem34.Name = "SpreadsheetCommandBarButtonItem34"
        '
        'SpreadsheetCommandBarButtonItem35
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem35, "SpreadsheetCommandBarButtonItem35")
        Me.SpreadsheetCommandBarButtonItem35.CommandName = "EditingUnmergeCells"
        Me.SpreadsheetCommandBarButtonItem35.Id = 65
        Me.SpreadsheetCommandBarButtonItem35.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem35.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem35.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem35.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem35.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem35.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem35.Name = "SpreadsheetCommandBarButtonItem35"
        '
        'BarButtonGroup8
        '
        resources.ApplyResources(Me.BarButtonGroup8, "BarButtonGroup8")
        Me.BarButtonGroup8.Id = 19
        Me.BarButtonGroup8.ImageOptions.ImageIndex = CType(resources.GetObject("BarButtonGroup8.ImageOptions.ImageIndex"), Integer)
        Me.BarButtonGroup8.ImageOptions.LargeImageIndex = CType(resources.GetObject("BarButtonGroup8.ImageOptions.LargeImageIndex"), Integer)
        Me.BarButtonGroup8.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonGroup8.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonGroup8.ItemLinks.Add(Me.ChangeNumberFormatItem1)
        Me.BarButtonGroup8.Name = "BarButtonGroup8"
        Me.BarButtonGroup8.Tag = "{0B3A7A43-3079-4ce0-83A8-3789F5F6DC9F}"
        '
        'ChangeNumberFormatItem1
        '
        resources.ApplyResources(Me.ChangeNumberFormatItem1, "ChangeNumberFormatItem1")
        Me.ChangeNumberFormatItem1.Edit = Me.RepositoryItemPopupGalleryEdit1
        Me.ChangeNumberFormatItem1.Id = 66
        Me.ChangeNumberFormatItem1.ImageOptions.ImageIndex = CType(resources.GetObject("ChangeNumberFormatItem1.ImageOptions.ImageIndex"), Integer)
        Me.ChangeNumberFormatItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("ChangeNumberFormatItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.ChangeNumberFormatItem1.ImageOptions.SvgImage = CType(resources.GetObject("ChangeNumberFormatItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ChangeNumberFormatItem1.Name = "ChangeNumberFormatItem1"
        '
        'RepositoryItemPopupGalleryEdit1
        '
        resources.ApplyResources(Me.RepositoryItemPopupGalleryEdit1, "RepositoryItemPopupGalleryEdit1")
        Me.RepositoryItemPopupGalleryEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemPopupGalleryEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemPopupGalleryEdit1.Gallery.AllowFilter = False
        Me.RepositoryItemPopupGalleryEdit1.Gallery.AutoFitColumns = False
        Me.RepositoryItemPopupGalleryEdit1.Gallery.ColumnCount = 1
        Me.RepositoryItemPopupGalleryEdit1.Gallery.FixedImageSize = False
        SpreadsheetCommandGalleryItem1.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem1.CaptionAsValue = True
        SpreadsheetCommandGalleryItem1.Checked = True
        SpreadsheetCommandGalleryItem1.CommandName = "FormatNumberGeneral"
        SpreadsheetCommandGalleryItem1.IsEmptyHint = True
        SpreadsheetCommandGalleryItem2.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem2.CaptionAsValue = True
        SpreadsheetCommandGalleryItem2.CommandName = "FormatNumberDecimal"
        SpreadsheetCommandGalleryItem2.IsEmptyHint = True
        SpreadsheetCommandGalleryItem3.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem3.CaptionAsValue = True
        SpreadsheetCommandGalleryItem3.CommandName = "FormatNumberAccountingCurrency"
        SpreadsheetCommandGalleryItem3.IsEmptyHint = True
        SpreadsheetCommandGalleryItem4.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem4.CaptionAsValue = True
        SpreadsheetCommandGalleryItem4.CommandName = "FormatNumberAccountingRegular"
        SpreadsheetCommandGalleryItem4.IsEmptyHint = True
        SpreadsheetCommandGalleryItem5.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem5.CaptionAsValue = True
        SpreadsheetCommandGalleryItem5.CommandName = "FormatNumberShortDate"
        SpreadsheetCommandGalleryItem5.IsEmptyHint = True
        SpreadsheetCommandGalleryItem6.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem6.CaptionAsValue = True
        SpreadsheetCommandGalleryItem6.CommandName = "FormatNumberLongDate"
        SpreadsheetCommandGalleryItem6.IsEmptyHint = True
        SpreadsheetCommandGalleryItem7.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem7.CaptionAsValue = True
        SpreadsheetCommandGalleryItem7.CommandName = "FormatNumberTime"
        SpreadsheetCommandGalleryItem7.IsEmptyHint = True
        SpreadsheetCommandGalleryItem8.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem8.CaptionAsValue = True
        SpreadsheetCommandGalleryItem8.CommandName = "FormatNumberPercentage"
        SpreadsheetCommandGalleryItem8.IsEmptyHint = True
        SpreadsheetCommandGalleryItem9.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem9.CaptionAsValue = True
        SpreadsheetCommandGalleryItem9.CommandName = "FormatNumberFraction"
        SpreadsheetCommandGalleryItem9.IsEmptyHint = True
        SpreadsheetCommandGalleryItem10.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem10.CaptionAsValue = True
        SpreadsheetCommandGalleryItem10.CommandName = "FormatNumberScientific"
        SpreadsheetCommandGalleryItem10.IsEmptyHint = True
        SpreadsheetCommandGalleryItem11.AlwaysUpdateDescription = True
        SpreadsheetCommandGalleryItem11.CaptionAsValue = True
        SpreadsheetCommandGalleryItem11.CommandName = "FormatNumberText"
        SpreadsheetCommandGalleryItem11.IsEmptyHint = True
        GalleryItemGroup1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem1, SpreadsheetCommandGalleryItem2, SpreadsheetCommandGalleryItem3, SpreadsheetCommandGalleryItem4, SpreadsheetCommandGalleryItem5, SpreadsheetCommandGalleryItem6, SpreadsheetCommandGalleryItem7, SpreadsheetCommandGalleryItem8, SpreadsheetCommandGalleryItem9, SpreadsheetCommandGalleryItem10, SpreadsheetCommandGalleryItem11})
        Me.RepositoryItemPopupGalleryEdit1.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1})
        Me.RepositoryItemPopupGalleryEdit1.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.MiddleLeft
        Me.RepositoryItemPopupGalleryEdit1.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        Me.RepositoryItemPopupGalleryEdit1.Gallery.RowCount = 11
        Me.RepositoryItemPopupGalleryEdit1.Gallery.ShowGroupCaption = False
        Me.RepositoryItemPopupGalleryEdit1.Gallery.ShowItemText = True
        Me.RepositoryItemPopupGalleryEdit1.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.RepositoryItemPopupGalleryEdit1.Gallery.StretchItems = True
        Me.RepositoryItemPopupGalleryEdit1.Name = "RepositoryItemPopupGalleryEdit1"
        Me.RepositoryItemPopupGalleryEdit1.ShowButtons = False
        Me.RepositoryItemPopupGalleryEdit1.ShowPopupCloseButton = False
        Me.RepositoryItemPopupGalleryEdit1.ShowSizeGrip = False
        '
        'BarButtonGroup9
        '
        resources.ApplyResources(Me.BarButtonGroup9, "BarButtonGroup9")
        Me.BarButtonGroup9.Id = 20
        Me.BarButtonGroup9.ImageOptions.ImageIndex = CType(resources.GetObject("BarButtonGroup9.ImageOptions.ImageIndex"), Integer)
        Me.BarButtonGroup9.ImageOptions.LargeImageIndex = CType(resources.GetObject("BarButtonGroup9.ImageOptions.LargeImageIndex"), Integer)
        Me.BarButtonGroup9.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonGroup9.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonGroup9.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem3)
        Me.BarButtonGroup9.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem42)
        Me.BarButtonGroup9.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem43)
        Me.BarButtonGroup9.Name = "BarButtonGroup9"
        Me.BarButtonGroup9.Tag = "{508C2CE6-E1C8-4DD1-BA50-6C210FDB31B0}"
        '
        'SpreadsheetCommandBarSubItem3
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem3, "SpreadsheetCommandBarSubItem3")
        Me.SpreadsheetCommandBarSubItem3.ButtonGroupTag = "{508C2CE6-E1C8-4DD1-BA50-6C210FDB31B0}"
        Me.SpreadsheetCommandBarSubItem3.CommandName = "FormatNumberAccountingCommandGroup"
        Me.SpreadsheetCommandBarSubItem3.Id = 67
        Me.SpreadsheetCommandBarSubItem3.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem3.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem3.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem3.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem3.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem3.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
    End Sub
End Class
