Partial Class frmExcel
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmExcel))
        Dim SpreadsheetCommandGalleryItemGroup57 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem287 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem288 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem289 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem290 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem291 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem292 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem293 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem294 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem295 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup58 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem296 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem297 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem298 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem299 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem300 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem301 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem302 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem303 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem304 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItemGroup59 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItemGroup()
        Dim SpreadsheetCommandGalleryItem305 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem306 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem307 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        Dim SpreadsheetCommandGalleryItem308 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandGalleryItem()
        '
        'SpreadsheetCommandBarButtonItem142
        '
        CType(Me.SpreadsheetCommandBarButtonItem142, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem142.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem142, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem142.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem142, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem142"
        '
        'SpreadsheetCommandBarButtonItem143
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem143, "SpreadsheetCommandBarButtonItem143")
        Me.SpreadsheetCommandBarButtonItem143.CommandName = "ClearOutline"
        CType(Me.SpreadsheetCommandBarButtonItem143, DevExpress.XtraBars.BarItem).Id = 239
        CType(Me.SpreadsheetCommandBarButtonItem143, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem143.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem143, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem143.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem143, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem143.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem143, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem143"
        '
        'SpreadsheetCommandBarButtonItem144
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem144, "SpreadsheetCommandBarButtonItem144")
        Me.SpreadsheetCommandBarButtonItem144.CommandName = "Subtotal"
        CType(Me.SpreadsheetCommandBarButtonItem144, DevExpress.XtraBars.BarItem).Id = 240
        CType(Me.SpreadsheetCommandBarButtonItem144, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem144.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem144, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem144.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem144, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem144.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem144, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem144"
        CType(Me.SpreadsheetCommandBarButtonItem144, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonItem145
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem145, "SpreadsheetCommandBarButtonItem145")
        Me.SpreadsheetCommandBarButtonItem145.CommandName = "ShowDetail"
        CType(Me.SpreadsheetCommandBarButtonItem145, DevExpress.XtraBars.BarItem).Id = 241
        CType(Me.SpreadsheetCommandBarButtonItem145, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem145.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem145, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem145.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem145, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem145.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem145, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem145"
        CType(Me.SpreadsheetCommandBarButtonItem145, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem146
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem146, "SpreadsheetCommandBarButtonItem146")
        Me.SpreadsheetCommandBarButtonItem146.CommandName = "HideDetail"
        CType(Me.SpreadsheetCommandBarButtonItem146, DevExpress.XtraBars.BarItem).Id = 242
        CType(Me.SpreadsheetCommandBarButtonItem146, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem146.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem146, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem146.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem146, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem146.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem146, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem146"
        CType(Me.SpreadsheetCommandBarButtonItem146, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem147
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem147, "SpreadsheetCommandBarButtonItem147")
        Me.SpreadsheetCommandBarButtonItem147.CommandName = "ReviewInsertComment"
        CType(Me.SpreadsheetCommandBarButtonItem147, DevExpress.XtraBars.BarItem).Id = 243
        CType(Me.SpreadsheetCommandBarButtonItem147, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem147.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem147, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem147.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem147, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem147.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem147, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem147"
        '
        'SpreadsheetCommandBarButtonItem148
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem148, "SpreadsheetCommandBarButtonItem148")
        Me.SpreadsheetCommandBarButtonItem148.CommandName = "ReviewEditComment"
        CType(Me.SpreadsheetCommandBarButtonItem148, DevExpress.XtraBars.BarItem).Id = 244
        CType(Me.SpreadsheetCommandBarButtonItem148, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem148.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem148, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem148.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem148, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem148.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem148, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem148"
        '
        'SpreadsheetCommandBarButtonItem149
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem149, "SpreadsheetCommandBarButtonItem149")
        Me.SpreadsheetCommandBarButtonItem149.CommandName = "ReviewDeleteComment"
        CType(Me.SpreadsheetCommandBarButtonItem149, DevExpress.XtraBars.BarItem).Id = 245
        CType(Me.SpreadsheetCommandBarButtonItem149, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem149.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem149, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem149.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem149, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem149.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem149, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem149"
        '
        'SpreadsheetCommandBarButtonItem150
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem150, "SpreadsheetCommandBarButtonItem150")
        Me.SpreadsheetCommandBarButtonItem150.CommandName = "ReviewShowHideComment"
        CType(Me.SpreadsheetCommandBarButtonItem150, DevExpress.XtraBars.BarItem).Id = 246
        CType(Me.SpreadsheetCommandBarButtonItem150, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem150.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem150, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem150.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem150, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem150.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem150, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem150"
        CType(Me.SpreadsheetCommandBarButtonItem150, DevExpress.XtraBars.BarItem).RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem151
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem151, "SpreadsheetCommandBarButtonItem151")
        Me.SpreadsheetCommandBarButtonItem151.CommandName = "ReviewUnprotectSheet"
        CType(Me.SpreadsheetCommandBarButtonItem151, DevExpress.XtraBars.BarItem).Id = 247
        CType(Me.SpreadsheetCommandBarButtonItem151, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem151.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem151, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem151.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem151, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem151.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem151, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem151"
        '
        'SpreadsheetCommandBarButtonItem152
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem152, "SpreadsheetCommandBarButtonItem152")
        Me.SpreadsheetCommandBarButtonItem152.CommandName = "ReviewProtectWorkbook"
        CType(Me.SpreadsheetCommandBarButtonItem152, DevExpress.XtraBars.BarItem).Id = 248
        CType(Me.SpreadsheetCommandBarButtonItem152, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem152.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem152, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem152.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem152, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem152.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem152, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem152"
        '
        'SpreadsheetCommandBarButtonItem153
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem153, "SpreadsheetCommandBarButtonItem153")
        Me.SpreadsheetCommandBarButtonItem153.CommandName = "ReviewUnprotectWorkbook"
        CType(Me.SpreadsheetCommandBarButtonItem153, DevExpress.XtraBars.BarItem).Id = 249
        CType(Me.SpreadsheetCommandBarButtonItem153, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem153.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem153, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem153.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem153, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem153.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem153, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem153"
        '
        'SpreadsheetCommandBarButtonItem154
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem154, "SpreadsheetCommandBarButtonItem154")
        Me.SpreadsheetCommandBarButtonItem154.CommandName = "ReviewShowProtectedRangeManager"
        CType(Me.SpreadsheetCommandBarButtonItem154, DevExpress.XtraBars.BarItem).Id = 250
        CType(Me.SpreadsheetCommandBarButtonItem154, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem154.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem154, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem154.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem154, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem154.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem154, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem154"
        '
        'SpreadsheetCommandBarButtonItem155
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem155, "SpreadsheetCommandBarButtonItem155")
        Me.SpreadsheetCommandBarButtonItem155.CommandName = "ViewZoom"
        CType(Me.SpreadsheetCommandBarButtonItem155, DevExpress.XtraBars.BarItem).Id = 251
        CType(Me.SpreadsheetCommandBarButtonItem155, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem155.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem155, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem155.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem155, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem155.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem155, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem155"
        '
        'SpreadsheetCommandBarButtonItem156
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem156, "SpreadsheetCommandBarButtonItem156")
        Me.SpreadsheetCommandBarButtonItem156.CommandName = "ViewZoomOut"
        CType(Me.SpreadsheetCommandBarButtonItem156, DevExpress.XtraBars.BarItem).Id = 252
        CType(Me.SpreadsheetCommandBarButtonItem156, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem156.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem156, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem156.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem156, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem156.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem156, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem156"
        '
        'SpreadsheetCommandBarButtonItem157
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem157, "SpreadsheetCommandBarButtonItem157")
        Me.SpreadsheetCommandBarButtonItem157.CommandName = "ViewZoomIn"
        CType(Me.SpreadsheetCommandBarButtonItem157, DevExpress.XtraBars.BarItem).Id = 253
        CType(Me.SpreadsheetCommandBarButtonItem157, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem157.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem157, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem157.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem157, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem157.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem157, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem157"
        '
        'SpreadsheetCommandBarButtonItem158
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem158, "SpreadsheetCommandBarButtonItem158")
        Me.SpreadsheetCommandBarButtonItem158.CommandName = "ViewZoom100Percent"
        CType(Me.SpreadsheetCommandBarButtonItem158, DevExpress.XtraBars.BarItem).Id = 254
        CType(Me.SpreadsheetCommandBarButtonItem158, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem158.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem158, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem158.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem158, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem158.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem158, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem158"
        '
        'SpreadsheetCommandBarSubItem28
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem28, "SpreadsheetCommandBarSubItem28")
        Me.SpreadsheetCommandBarSubItem28.CommandName = "ViewFreezePanesCommandGroup"
        CType(Me.SpreadsheetCommandBarSubItem28, DevExpress.XtraBars.BarItem).Id = 255
        CType(Me.SpreadsheetCommandBarSubItem28, DevExpress.XtraBars.BarItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem28.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarSubItem28, DevExpress.XtraBars.BarItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem28.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarSubItem28, DevExpress.XtraBars.BarItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem28.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarSubItem28, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.SpreadsheetCommandBarButtonItem159, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.SpreadsheetCommandBarButtonItem160, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.SpreadsheetCommandBarButtonItem161, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.SpreadsheetCommandBarButtonItem162, DevExpress.XtraBars.BarItem))})
        CType(Me.SpreadsheetCommandBarSubItem28, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarSubItem28"
        '
        'SpreadsheetCommandBarButtonItem159
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem159, "SpreadsheetCommandBarButtonItem159")
        Me.SpreadsheetCommandBarButtonItem159.CommandName = "ViewFreezePanes"
        CType(Me.SpreadsheetCommandBarButtonItem159, DevExpress.XtraBars.BarItem).Id = 256
        CType(Me.SpreadsheetCommandBarButtonItem159, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem159.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem159, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem159.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem159, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem159.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem159, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem159"
        '
        'SpreadsheetCommandBarButtonItem160
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem160, "SpreadsheetCommandBarButtonItem160")
        Me.SpreadsheetCommandBarButtonItem160.CommandName = "ViewUnfreezePanes"
        CType(Me.SpreadsheetCommandBarButtonItem160, DevExpress.XtraBars.BarItem).Id = 257
        CType(Me.SpreadsheetCommandBarButtonItem160, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem160.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem160, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem160.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem160, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem160.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem160, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem160"
        '
        'SpreadsheetCommandBarButtonItem161
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem161, "SpreadsheetCommandBarButtonItem161")
        Me.SpreadsheetCommandBarButtonItem161.CommandName = "ViewFreezeTopRow"
        CType(Me.SpreadsheetCommandBarButtonItem161, DevExpress.XtraBars.BarItem).Id = 258
        CType(Me.SpreadsheetCommandBarButtonItem161, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem161.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem161, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem161.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem161, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem161.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem161, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem161"
        '
        'SpreadsheetCommandBarButtonItem162
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem162, "SpreadsheetCommandBarButtonItem162")
        Me.SpreadsheetCommandBarButtonItem162.CommandName = "ViewFreezeFirstColumn"
        CType(Me.SpreadsheetCommandBarButtonItem162, DevExpress.XtraBars.BarItem).Id = 259
        CType(Me.SpreadsheetCommandBarButtonItem162, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem162.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem162, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem162.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem162, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem162.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem162, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem162"
        '
        'SpreadsheetCommandBarButtonItem163
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem163, "SpreadsheetCommandBarButtonItem163")
        Me.SpreadsheetCommandBarButtonItem163.CommandName = "ChartChangeType"
        CType(Me.SpreadsheetCommandBarButtonItem163, DevExpress.XtraBars.BarItem).Id = 260
        CType(Me.SpreadsheetCommandBarButtonItem163, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem163.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem163, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem163.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem163, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem163.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem163, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem163"
        '
        'SpreadsheetCommandBarButtonItem164
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem164, "SpreadsheetCommandBarButtonItem164")
        Me.SpreadsheetCommandBarButtonItem164.CommandName = "ChartSwitchRowColumn"
        CType(Me.SpreadsheetCommandBarButtonItem164, DevExpress.XtraBars.BarItem).Id = 261
        CType(Me.SpreadsheetCommandBarButtonItem164, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem164.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem164, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem164.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem164, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem164.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem164, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem164"
        '
        'SpreadsheetCommandBarButtonItem165
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem165, "SpreadsheetCommandBarButtonItem165")
        Me.SpreadsheetCommandBarButtonItem165.CommandName = "ChartSelectData"
        CType(Me.SpreadsheetCommandBarButtonItem165, DevExpress.XtraBars.BarItem).Id = 262
        CType(Me.SpreadsheetCommandBarButtonItem165, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem165.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem165, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem165.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem165, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem165.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem165, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem165"
        '
        'GalleryChartLayoutItem1
        '
        resources.ApplyResources(Me.GalleryChartLayoutItem1, "GalleryChartLayoutItem1")
        CType(Me.GalleryChartLayoutItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery.ColumnCount = 6
        CType(Me.GalleryChartLayoutItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery.DrawImageBackground = False
        CType(Me.GalleryChartLayoutItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery.ImageSize = New System.Drawing.Size(48, 48)
        CType(Me.GalleryChartLayoutItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery.RowCount = 2
        CType(Me.GalleryChartLayoutItem1, DevExpress.XtraBars.BarItem).Id = 263
        CType(Me.GalleryChartLayoutItem1, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("GalleryChartLayoutItem1.ImageOptions.ImageIndex"), Integer)
        CType(Me.GalleryChartLayoutItem1, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("GalleryChartLayoutItem1.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.GalleryChartLayoutItem1, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("GalleryChartLayoutItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.GalleryChartLayoutItem1, DevExpress.XtraBars.BarItem).Name = "GalleryChartLayoutItem1"
        '
        'GalleryChartStyleItem1
        '
        resources.ApplyResources(Me.GalleryChartStyleItem1, "GalleryChartStyleItem1")
        CType(Me.GalleryChartStyleItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery.ColumnCount = 8
        CType(Me.GalleryChartStyleItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery.DrawImageBackground = False
        CType(Me.GalleryChartStyleItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery.ImageSize = New System.Drawing.Size(65, 46)
        CType(Me.GalleryChartStyleItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery.ItemAutoSizeMode = DevExpress.XtraBars.Ribbon.Gallery.GalleryItemAutoSizeMode.None
        CType(Me.GalleryChartStyleItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery.ItemSize = New System.Drawing.Size(93, 56)
        CType(Me.GalleryChartStyleItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery.MinimumColumnCount = 4
        CType(Me.GalleryChartStyleItem1, DevExpress.XtraBars.RibbonGalleryBarItem).Gallery.RowCount = 6
        CType(Me.GalleryChartStyleItem1, DevExpress.XtraBars.BarItem).Id = 264
        CType(Me.GalleryChartStyleItem1, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("GalleryChartStyleItem1.ImageOptions.ImageIndex"), Integer)
        CType(Me.GalleryChartStyleItem1, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("GalleryChartStyleItem1.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.GalleryChartStyleItem1, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("GalleryChartStyleItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.GalleryChartStyleItem1, DevExpress.XtraBars.BarItem).Name = "GalleryChartStyleItem1"
        '
        'SpreadsheetCommandBarButtonItem166
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem166, "SpreadsheetCommandBarButtonItem166")
        Me.SpreadsheetCommandBarButtonItem166.CommandName = "MoveChart"
        CType(Me.SpreadsheetCommandBarButtonItem166, DevExpress.XtraBars.BarItem).Id = 265
        CType(Me.SpreadsheetCommandBarButtonItem166, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem166.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem166, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem166.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonItem166, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem166.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonItem166, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonItem166"
        '
        'SpreadsheetCommandBarSubItem29
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem29, "SpreadsheetCommandBarSubItem29")
        Me.SpreadsheetCommandBarSubItem29.CommandName = "ChartAxesCommandGroup"
        CType(Me.SpreadsheetCommandBarSubItem29, DevExpress.XtraBars.BarItem).Id = 266
        CType(Me.SpreadsheetCommandBarSubItem29, DevExpress.XtraBars.BarItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem29.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarSubItem29, DevExpress.XtraBars.BarItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem29.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarSubItem29, DevExpress.XtraBars.BarItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem29.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarSubItem29, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem11, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem12, DevExpress.XtraBars.BarItem))})
        CType(Me.SpreadsheetCommandBarSubItem29, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarSubItem29"
        '
        'SpreadsheetCommandBarButtonGalleryDropDownItem11
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem11, "SpreadsheetCommandBarButtonGalleryDropDownItem11")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem11.CommandName = "ChartPrimaryHorizontalAxisCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem11.DropDownControl = Me.CommandBarGalleryDropDown13
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem11, DevExpress.XtraBars.BarItem).Id = 267
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem11, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem11.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem11, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem11.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem11, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem11.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem11, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonGalleryDropDownItem11"
        '
        'CommandBarGalleryDropDown13
        '
        CType(Me.CommandBarGalleryDropDown13, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.AllowFilter = False
        CType(Me.CommandBarGalleryDropDown13, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        SpreadsheetCommandGalleryItemGroup57.CommandName = "ChartPrimaryHorizontalAxisCommandGroup"
        SpreadsheetCommandGalleryItem287.CommandName = "ChartHidePrimaryHorizontalAxis"
        SpreadsheetCommandGalleryItem288.CommandName = "ChartPrimaryHorizontalAxisLeftToRight"
        SpreadsheetCommandGalleryItem289.CommandName = "ChartPrimaryHorizontalAxisHideLabels"
        SpreadsheetCommandGalleryItem290.CommandName = "ChartPrimaryHorizontalAxisRightToLeft"
        SpreadsheetCommandGalleryItem291.CommandName = "ChartPrimaryHorizontalAxisDefault"
        SpreadsheetCommandGalleryItem292.CommandName = "ChartPrimaryHorizontalAxisScaleThousands"
        SpreadsheetCommandGalleryItem293.CommandName = "ChartPrimaryHorizontalAxisScaleMillions"
        SpreadsheetCommandGalleryItem294.CommandName = "ChartPrimaryHorizontalAxisScaleBillions"
        SpreadsheetCommandGalleryItem295.CommandName = "ChartPrimaryHorizontalAxisScaleLogarithm"
        SpreadsheetCommandGalleryItemGroup57.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem287, SpreadsheetCommandGalleryItem288, SpreadsheetCommandGalleryItem289, SpreadsheetCommandGalleryItem290, SpreadsheetCommandGalleryItem291, SpreadsheetCommandGalleryItem292, SpreadsheetCommandGalleryItem293, SpreadsheetCommandGalleryItem294, SpreadsheetCommandGalleryItem295})
        CType(Me.CommandBarGalleryDropDown13, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup57})
        CType(Me.CommandBarGalleryDropDown13, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown13, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        CType(Me.CommandBarGalleryDropDown13, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.ItemImageLocation = DevExpress.Utils.Locations.Top
        CType(Me.CommandBarGalleryDropDown13, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CType(Me.CommandBarGalleryDropDown13, DevExpress.XtraBars.PopupMenuBase).Name = "CommandBarGalleryDropDown13"
        CType(Me.CommandBarGalleryDropDown13, DevExpress.XtraBars.PopupMenuBase).Ribbon = Me.RibbonControl1
        '
        'SpreadsheetCommandBarButtonGalleryDropDownItem12
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem12, "SpreadsheetCommandBarButtonGalleryDropDownItem12")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem12.CommandName = "ChartPrimaryVerticalAxisCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem12.DropDownControl = Me.CommandBarGalleryDropDown14
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem12, DevExpress.XtraBars.BarItem).Id = 268
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem12, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem12.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem12, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem12.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem12, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem12.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem12, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonGalleryDropDownItem12"
        '
        'CommandBarGalleryDropDown14
        '
        CType(Me.CommandBarGalleryDropDown14, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.AllowFilter = False
        CType(Me.CommandBarGalleryDropDown14, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        SpreadsheetCommandGalleryItemGroup58.CommandName = "ChartPrimaryVerticalAxisCommandGroup"
        SpreadsheetCommandGalleryItem296.CommandName = "ChartHidePrimaryVerticalAxis"
        SpreadsheetCommandGalleryItem297.CommandName = "ChartPrimaryVerticalAxisLeftToRight"
        SpreadsheetCommandGalleryItem298.CommandName = "ChartPrimaryVerticalAxisHideLabels"
        SpreadsheetCommandGalleryItem299.CommandName = "ChartPrimaryVerticalAxisRightToLeft"
        SpreadsheetCommandGalleryItem300.CommandName = "ChartPrimaryVerticalAxisDefault"
        SpreadsheetCommandGalleryItem301.CommandName = "ChartPrimaryVerticalAxisScaleThousands"
        SpreadsheetCommandGalleryItem302.CommandName = "ChartPrimaryVerticalAxisScaleMillions"
        SpreadsheetCommandGalleryItem303.CommandName = "ChartPrimaryVerticalAxisScaleBillions"
        SpreadsheetCommandGalleryItem304.CommandName = "ChartPrimaryVerticalAxisScaleLogarithm"
        SpreadsheetCommandGalleryItemGroup58.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem296, SpreadsheetCommandGalleryItem297, SpreadsheetCommandGalleryItem298, SpreadsheetCommandGalleryItem299, SpreadsheetCommandGalleryItem300, SpreadsheetCommandGalleryItem301, SpreadsheetCommandGalleryItem302, SpreadsheetCommandGalleryItem303, SpreadsheetCommandGalleryItem304})
        CType(Me.CommandBarGalleryDropDown14, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup58})
        CType(Me.CommandBarGalleryDropDown14, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown14, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        CType(Me.CommandBarGalleryDropDown14, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.ItemImageLocation = DevExpress.Utils.Locations.Top
        CType(Me.CommandBarGalleryDropDown14, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CType(Me.CommandBarGalleryDropDown14, DevExpress.XtraBars.PopupMenuBase).Name = "CommandBarGalleryDropDown14"
        CType(Me.CommandBarGalleryDropDown14, DevExpress.XtraBars.PopupMenuBase).Ribbon = Me.RibbonControl1
        '
        'SpreadsheetCommandBarSubItem30
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem30, "SpreadsheetCommandBarSubItem30")
        Me.SpreadsheetCommandBarSubItem30.CommandName = "ChartGridlinesCommandGroup"
        CType(Me.SpreadsheetCommandBarSubItem30, DevExpress.XtraBars.BarItem).Id = 269
        CType(Me.SpreadsheetCommandBarSubItem30, DevExpress.XtraBars.BarItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem30.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarSubItem30, DevExpress.XtraBars.BarItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem30.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarSubItem30, DevExpress.XtraBars.BarItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem30.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarSubItem30, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem13, DevExpress.XtraBars.BarItem)), New DevExpress.XtraBars.LinkPersistInfo(CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem14, DevExpress.XtraBars.BarItem))})
        CType(Me.SpreadsheetCommandBarSubItem30, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarSubItem30"
        '
        'SpreadsheetCommandBarButtonGalleryDropDownItem13
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem13, "SpreadsheetCommandBarButtonGalleryDropDownItem13")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem13.CommandName = "ChartPrimaryHorizontalGridlinesCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem13.DropDownControl = Me.CommandBarGalleryDropDown15
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem13, DevExpress.XtraBars.BarItem).Id = 270
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem13, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem13.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem13, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem13.ImageOptions.LargeImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem13, DevExpress.XtraBars.BarButtonItem).ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem13.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem13, DevExpress.XtraBars.BarItem).Name = "SpreadsheetCommandBarButtonGalleryDropDownItem13"
        '
        'CommandBarGalleryDropDown15
        '
        CType(Me.CommandBarGalleryDropDown15, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.AllowFilter = False
        CType(Me.CommandBarGalleryDropDown15, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.AutoSize = DevExpress.XtraBars.Ribbon.GallerySizeMode.Vertical
        SpreadsheetCommandGalleryItemGroup59.CommandName = "ChartPrimaryHorizontalGridlinesCommandGroup"
        SpreadsheetCommandGalleryItem305.CommandName = "ChartPrimaryHorizontalGridlinesNone"
        SpreadsheetCommandGalleryItem306.CommandName = "ChartPrimaryHorizontalGridlinesMajor"
        SpreadsheetCommandGalleryItem307.CommandName = "ChartPrimaryHorizontalGridlinesMinor"
        SpreadsheetCommandGalleryItem308.CommandName = "ChartPrimaryHorizontalGridlinesMajorAndMinor"
        SpreadsheetCommandGalleryItemGroup59.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {SpreadsheetCommandGalleryItem305, SpreadsheetCommandGalleryItem306, SpreadsheetCommandGalleryItem307, SpreadsheetCommandGalleryItem308})
        CType(Me.CommandBarGalleryDropDown15, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {SpreadsheetCommandGalleryItemGroup59})
        CType(Me.CommandBarGalleryDropDown15, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.ImageSize = New System.Drawing.Size(32, 32)
        CType(Me.CommandBarGalleryDropDown15, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        CType(Me.CommandBarGalleryDropDown15, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.ItemImageLocation = DevExpress.Utils.Locations.Top
        CType(Me.CommandBarGalleryDropDown15, DevExpress.XtraBars.Ribbon.GalleryDropDown).Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        CType(Me.CommandBarGalleryDropDown15, DevExpress.XtraBars.PopupMenuBase).Name = "CommandBarGalleryDropDown15"
        CType(Me.CommandBarGalleryDropDown15, DevExpress.XtraBars.PopupMenuBase).Ribbon = Me.RibbonControl1
        '
        'SpreadsheetCommandBarButtonGalleryDropDownItem14
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem14, "SpreadsheetCommandBarButtonGalleryDropDownItem14")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem14.CommandName = "ChartPrimaryVerticalGridlinesCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem14.DropDownControl = Me.CommandBarGalleryDropDown16
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem14, DevExpress.XtraBars.BarItem).Id = 271
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem14, DevExpress.XtraBars.BarButtonItem).ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem14.ImageOptions.ImageIndex"), Integer)
        CType(Me.SpreadsheetCommandBarButtonGalleryDropDownItem14, DevExpress.XtraBars.BarButtonItem).ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem14.ImageOptions.LargeImageIndex"), Integer)
    End Sub

End Class
