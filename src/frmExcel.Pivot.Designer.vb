Partial Class frmExcel
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExcel))
        '
        'GalleryTableStylesItem1
        '
        Me.GalleryTableStylesItem1.ImageOptions.ImageIndex = CType(resources.GetObject("GalleryTableStylesItem1.ImageOptions.ImageIndex"), Integer)
        Me.GalleryTableStylesItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("GalleryTableStylesItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.GalleryTableStylesItem1.ImageOptions.SvgImage = CType(resources.GetObject("GalleryTableStylesItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GalleryTableStylesItem1.Name = "GalleryTableStylesItem1"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem167, "SpreadsheetCommandBarButtonItem167")
        Me.SpreadsheetCommandBarButtonItem167.CommandName = "OptionsPivotTable"
        Me.SpreadsheetCommandBarButtonItem167.Id = 291
        Me.SpreadsheetCommandBarButtonItem167.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem167.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem167.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem167.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem167.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem167.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem167.Name = "SpreadsheetCommandBarButtonItem167"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem168, "SpreadsheetCommandBarButtonItem168")
        Me.SpreadsheetCommandBarButtonItem168.CommandName = "SelectFieldTypePivotTable"
        Me.SpreadsheetCommandBarButtonItem168.Id = 292
        Me.SpreadsheetCommandBarButtonItem168.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem168.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem168.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem168.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem168.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem168.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem168.Name = "SpreadsheetCommandBarButtonItem168"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem169, "SpreadsheetCommandBarButtonItem169")
        Me.SpreadsheetCommandBarButtonItem169.CommandName = "PivotTableExpandField"
        Me.SpreadsheetCommandBarButtonItem169.Id = 293
        Me.SpreadsheetCommandBarButtonItem169.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem169.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem169.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem169.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem169.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem169.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem169.Name = "SpreadsheetCommandBarButtonItem169"
        Me.SpreadsheetCommandBarButtonItem169.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem170, "SpreadsheetCommandBarButtonItem170")
        Me.SpreadsheetCommandBarButtonItem170.CommandName = "PivotTableCollapseField"
        Me.SpreadsheetCommandBarButtonItem170.Id = 294
        Me.SpreadsheetCommandBarButtonItem170.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem170.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem170.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem170.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem170.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem170.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem170.Name = "SpreadsheetCommandBarButtonItem170"
        Me.SpreadsheetCommandBarButtonItem170.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem171, "SpreadsheetCommandBarButtonItem171")
        Me.SpreadsheetCommandBarButtonItem171.CommandName = "PivotTableGroupSelection"
        Me.SpreadsheetCommandBarButtonItem171.Id = 295
        Me.SpreadsheetCommandBarButtonItem171.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem171.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem171.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem171.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem171.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem171.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem171.Name = "SpreadsheetCommandBarButtonItem171"
        Me.SpreadsheetCommandBarButtonItem171.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem172, "SpreadsheetCommandBarButtonItem172")
        Me.SpreadsheetCommandBarButtonItem172.CommandName = "PivotTableUngroup"
        Me.SpreadsheetCommandBarButtonItem172.Id = 296
        Me.SpreadsheetCommandBarButtonItem172.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem172.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem172.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem172.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem172.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem172.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem172.Name = "SpreadsheetCommandBarButtonItem172"
        Me.SpreadsheetCommandBarButtonItem172.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem173, "SpreadsheetCommandBarButtonItem173")
        Me.SpreadsheetCommandBarButtonItem173.CommandName = "PivotTableGroupField"
        Me.SpreadsheetCommandBarButtonItem173.Id = 297
        Me.SpreadsheetCommandBarButtonItem173.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem173.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem173.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem173.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem173.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem173.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem173.Name = "SpreadsheetCommandBarButtonItem173"
        Me.SpreadsheetCommandBarButtonItem173.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem32, "SpreadsheetCommandBarSubItem32")
        Me.SpreadsheetCommandBarSubItem32.CommandName = "PivotTableDataRefreshGroup"
        Me.SpreadsheetCommandBarSubItem32.Id = 298
        Me.SpreadsheetCommandBarSubItem32.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem32.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem32.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem32.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem32.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem32.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem32.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem174), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem175)})
        Me.SpreadsheetCommandBarSubItem32.Name = "SpreadsheetCommandBarSubItem32"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem174, "SpreadsheetCommandBarButtonItem174")
        Me.SpreadsheetCommandBarButtonItem174.CommandName = "RefreshPivotTable"
        Me.SpreadsheetCommandBarButtonItem174.Id = 299
        Me.SpreadsheetCommandBarButtonItem174.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem174.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem174.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem174.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem174.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem174.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem174.Name = "SpreadsheetCommandBarButtonItem174"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem175, "SpreadsheetCommandBarButtonItem175")
        Me.SpreadsheetCommandBarButtonItem175.CommandName = "RefreshAllPivotTable"
        Me.SpreadsheetCommandBarButtonItem175.Id = 300
        Me.SpreadsheetCommandBarButtonItem175.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem175.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem175.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem175.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem175.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem175.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem175.Name = "SpreadsheetCommandBarButtonItem175"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem176, "SpreadsheetCommandBarButtonItem176")
        Me.SpreadsheetCommandBarButtonItem176.CommandName = "ChangeDataSourcePivotTable"
        Me.SpreadsheetCommandBarButtonItem176.Id = 301
        Me.SpreadsheetCommandBarButtonItem176.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem176.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem176.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem176.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem176.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem176.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem176.Name = "SpreadsheetCommandBarButtonItem176"
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem33, "SpreadsheetCommandBarSubItem33")
        Me.SpreadsheetCommandBarSubItem33.CommandName = "PivotTableActionsClearGroup"
        Me.SpreadsheetCommandBarSubItem33.Id = 302
        Me.SpreadsheetCommandBarSubItem33.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem33.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem33.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem33.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem33.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem33.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem33.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem177), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem178)})
        Me.SpreadsheetCommandBarSubItem33.Name = "SpreadsheetCommandBarSubItem33"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem177, "SpreadsheetCommandBarButtonItem177")
        Me.SpreadsheetCommandBarButtonItem177.CommandName = "ClearAllPivotTable"
        Me.SpreadsheetCommandBarButtonItem177.Id = 303
        Me.SpreadsheetCommandBarButtonItem177.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem177.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem177.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem177.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem177.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem177.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem177.Name = "SpreadsheetCommandBarButtonItem177"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem178, "SpreadsheetCommandBarButtonItem178")
        Me.SpreadsheetCommandBarButtonItem178.CommandName = "ClearFiltersPivotTable"
        Me.SpreadsheetCommandBarButtonItem178.Id = 304
        Me.SpreadsheetCommandBarButtonItem178.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem178.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem178.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem178.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem178.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem178.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem178.Name = "SpreadsheetCommandBarButtonItem178"
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem34, "SpreadsheetCommandBarSubItem34")
        Me.SpreadsheetCommandBarSubItem34.CommandName = "PivotTableActionsSelectGroup"
        Me.SpreadsheetCommandBarSubItem34.Id = 305
        Me.SpreadsheetCommandBarSubItem34.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem34.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem34.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem34.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem34.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem34.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem34.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem179), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem180), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem181)})
        Me.SpreadsheetCommandBarSubItem34.Name = "SpreadsheetCommandBarSubItem34"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem179, "SpreadsheetCommandBarButtonItem179")
        Me.SpreadsheetCommandBarButtonItem179.CommandName = "SelectValuesPivotTable"
        Me.SpreadsheetCommandBarButtonItem179.Id = 306
        Me.SpreadsheetCommandBarButtonItem179.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem179.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem179.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem179.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem179.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem179.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem179.Name = "SpreadsheetCommandBarButtonItem179"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem180, "SpreadsheetCommandBarButtonItem180")
        Me.SpreadsheetCommandBarButtonItem180.CommandName = "SelectLabelsPivotTable"
        Me.SpreadsheetCommandBarButtonItem180.Id = 307
        Me.SpreadsheetCommandBarButtonItem180.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem180.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem180.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem180.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem180.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem180.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem180.Name = "SpreadsheetCommandBarButtonItem180"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem181, "SpreadsheetCommandBarButtonItem181")
        Me.SpreadsheetCommandBarButtonItem181.CommandName = "SelectEntirePivotTable"
        Me.SpreadsheetCommandBarButtonItem181.Id = 308
        Me.SpreadsheetCommandBarButtonItem181.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem181.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem181.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem181.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem181.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem181.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem181.Name = "SpreadsheetCommandBarButtonItem181"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem182, "SpreadsheetCommandBarButtonItem182")
        Me.SpreadsheetCommandBarButtonItem182.CommandName = "MovePivotTable"
        Me.SpreadsheetCommandBarButtonItem182.Id = 309
        Me.SpreadsheetCommandBarButtonItem182.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem182.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem182.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem182.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem182.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem182.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem182.Name = "SpreadsheetCommandBarButtonItem182"
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem35, "SpreadsheetCommandBarSubItem35")
        Me.SpreadsheetCommandBarSubItem35.CommandName = "PivotTableCalculationFieldsItemsSetsGroup"
        Me.SpreadsheetCommandBarSubItem35.Id = 310
        Me.SpreadsheetCommandBarSubItem35.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem35.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem35.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem35.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem35.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem35.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem35.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem183), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem184), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem185), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem186)})
        Me.SpreadsheetCommandBarSubItem35.Name = "SpreadsheetCommandBarSubItem35"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem183, "SpreadsheetCommandBarButtonItem183")
        Me.SpreadsheetCommandBarButtonItem183.CommandName = "PivotTableCalculatedField"
        Me.SpreadsheetCommandBarButtonItem183.Id = 311
        Me.SpreadsheetCommandBarButtonItem183.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem183.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem183.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem183.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem183.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem183.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem183.Name = "SpreadsheetCommandBarButtonItem183"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem184, "SpreadsheetCommandBarButtonItem184")
        Me.SpreadsheetCommandBarButtonItem184.CommandName = "PivotTableCalculatedItem"
        Me.SpreadsheetCommandBarButtonItem184.Id = 312
        Me.SpreadsheetCommandBarButtonItem184.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem184.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem184.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem184.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem184.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem184.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem184.Name = "SpreadsheetCommandBarButtonItem184"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem185, "SpreadsheetCommandBarButtonItem185")
        Me.SpreadsheetCommandBarButtonItem185.CommandName = "PivotTableCalculatedItemSolveOrder"
        Me.SpreadsheetCommandBarButtonItem185.Id = 313
        Me.SpreadsheetCommandBarButtonItem185.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem185.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem185.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem185.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem185.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem185.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem185.Name = "SpreadsheetCommandBarButtonItem185"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem186, "SpreadsheetCommandBarButtonItem186")
        Me.SpreadsheetCommandBarButtonItem186.CommandName = "PivotTableListFormulas"
        Me.SpreadsheetCommandBarButtonItem186.Id = 314
        Me.SpreadsheetCommandBarButtonItem186.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem186.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem186.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem186.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem186.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem186.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem186.Name = "SpreadsheetCommandBarButtonItem186"
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem34, "SpreadsheetCommandBarCheckItem34")
        Me.SpreadsheetCommandBarCheckItem34.CommandName = "FieldListPanelPivotTable"
        Me.SpreadsheetCommandBarCheckItem34.Id = 315
        Me.SpreadsheetCommandBarCheckItem34.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem34.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem34.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem34.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem34.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem34.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem34.Name = "SpreadsheetCommandBarCheckItem34"
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem35, "SpreadsheetCommandBarCheckItem35")
        Me.SpreadsheetCommandBarCheckItem35.CommandName = "ShowPivotTableExpandCollapseButtons"
        Me.SpreadsheetCommandBarCheckItem35.Id = 316
        Me.SpreadsheetCommandBarCheckItem35.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem35.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem35.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem35.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem35.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem35.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem35.Name = "SpreadsheetCommandBarCheckItem35"
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem36, "SpreadsheetCommandBarCheckItem36")
        Me.SpreadsheetCommandBarCheckItem36.CommandName = "ShowPivotTableFieldHeaders"
        Me.SpreadsheetCommandBarCheckItem36.Id = 317
        Me.SpreadsheetCommandBarCheckItem36.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem36.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem36.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem36.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem36.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem36.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem36.Name = "SpreadsheetCommandBarCheckItem36"
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem36, "SpreadsheetCommandBarSubItem36")
        Me.SpreadsheetCommandBarSubItem36.CommandName = "PivotTableLayoutSubtotalsGroup"
        Me.SpreadsheetCommandBarSubItem36.Id = 318
        Me.SpreadsheetCommandBarSubItem36.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem36.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem36.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem36.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem36.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem36.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem36.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem187), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem188), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem189)})
        Me.SpreadsheetCommandBarSubItem36.Name = "SpreadsheetCommandBarSubItem36"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem187, "SpreadsheetCommandBarButtonItem187")
        Me.SpreadsheetCommandBarButtonItem187.CommandName = "PivotTableDoNotShowSubtotals"
        Me.SpreadsheetCommandBarButtonItem187.Id = 319
        Me.SpreadsheetCommandBarButtonItem187.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem187.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem187.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem187.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem187.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem187.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem187.Name = "SpreadsheetCommandBarButtonItem187"
        Me.SpreadsheetCommandBarButtonItem187.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem188, "SpreadsheetCommandBarButtonItem188")
        Me.SpreadsheetCommandBarButtonItem188.CommandName = "PivotTableShowAllSubtotalsAtBottom"
        Me.SpreadsheetCommandBarButtonItem188.Id = 320
        Me.SpreadsheetCommandBarButtonItem188.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem188.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem188.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem188.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem188.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem188.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem188.Name = "SpreadsheetCommandBarButtonItem188"
        Me.SpreadsheetCommandBarButtonItem188.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem189, "SpreadsheetCommandBarButtonItem189")
        Me.SpreadsheetCommandBarButtonItem189.CommandName = "PivotTableShowAllSubtotalsAtTop"
        Me.SpreadsheetCommandBarButtonItem189.Id = 321
        Me.SpreadsheetCommandBarButtonItem189.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem189.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem189.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem189.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem189.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem189.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem189.Name = "SpreadsheetCommandBarButtonItem189"
        Me.SpreadsheetCommandBarButtonItem189.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem37, "SpreadsheetCommandBarSubItem37")
        Me.SpreadsheetCommandBarSubItem37.CommandName = "PivotTableLayoutGrandTotalsGroup"
        Me.SpreadsheetCommandBarSubItem37.Id = 322
        Me.SpreadsheetCommandBarSubItem37.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem37.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem37.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem37.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem37.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem37.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem37.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem190), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem191), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem192), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem193)})
        Me.SpreadsheetCommandBarSubItem37.Name = "SpreadsheetCommandBarSubItem37"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem190, "SpreadsheetCommandBarButtonItem190")
        Me.SpreadsheetCommandBarButtonItem190.CommandName = "PivotTableGrandTotalsOffRowsColumns"
        Me.SpreadsheetCommandBarButtonItem190.Id = 323
        Me.SpreadsheetCommandBarButtonItem190.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem190.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem190.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem190.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem190.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem190.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem190.Name = "SpreadsheetCommandBarButtonItem190"
        Me.SpreadsheetCommandBarButtonItem190.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem191, "SpreadsheetCommandBarButtonItem191")
        Me.SpreadsheetCommandBarButtonItem191.CommandName = "PivotTableGrandTotalsOnRowsColumns"
        Me.SpreadsheetCommandBarButtonItem191.Id = 324
        Me.SpreadsheetCommandBarButtonItem191.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem191.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem191.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem191.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem191.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem191.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem191.Name = "SpreadsheetCommandBarButtonItem191"
        Me.SpreadsheetCommandBarButtonItem191.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem192, "SpreadsheetCommandBarButtonItem192")
        Me.SpreadsheetCommandBarButtonItem192.CommandName = "PivotTableGrandTotalsOnRowsOnly"
        Me.SpreadsheetCommandBarButtonItem192.Id = 325
        Me.SpreadsheetCommandBarButtonItem192.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem192.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem192.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem192.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem192.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem192.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem192.Name = "SpreadsheetCommandBarButtonItem192"
        Me.SpreadsheetCommandBarButtonItem192.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem193, "SpreadsheetCommandBarButtonItem193")
        Me.SpreadsheetCommandBarButtonItem193.CommandName = "PivotTableGrandTotalsOnColumnsOnly"
        Me.SpreadsheetCommandBarButtonItem193.Id = 326
        Me.SpreadsheetCommandBarButtonItem193.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem193.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem193.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem193.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem193.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem193.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem193.Name = "SpreadsheetCommandBarButtonItem193"
        Me.SpreadsheetCommandBarButtonItem193.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem38, "SpreadsheetCommandBarSubItem38")
        Me.SpreadsheetCommandBarSubItem38.CommandName = "PivotTableLayoutReportLayoutGroup"
        Me.SpreadsheetCommandBarSubItem38.Id = 327
        Me.SpreadsheetCommandBarSubItem38.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem38.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem38.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem38.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem38.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem38.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem38.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem194), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem195), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem196), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem197), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem198)})
        Me.SpreadsheetCommandBarSubItem38.Name = "SpreadsheetCommandBarSubItem38"
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem194, "SpreadsheetCommandBarButtonItem194")
        Me.SpreadsheetCommandBarButtonItem194.CommandName = "PivotTableShowCompactForm"
        Me.SpreadsheetCommandBarButtonItem194.Id = 328
        Me.SpreadsheetCommandBarButtonItem194.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem194.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem194.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem194.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem194.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem194.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem194.Name = "SpreadsheetCommandBarButtonItem194"
        Me.SpreadsheetCommandBarButtonItem194.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem195, "SpreadsheetCommandBarButtonItem195")
        Me.SpreadsheetCommandBarButtonItem195.CommandName = "PivotTableShowOutlineForm"
        Me.SpreadsheetCommandBarButtonItem195.Id = 329
        Me.SpreadsheetCommandBarButtonItem195.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem195.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem195.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem195.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem195.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem195.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem195.Name = "SpreadsheetCommandBarButtonItem195"
        Me.SpreadsheetCommandBarButtonItem195.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem196, "SpreadsheetCommandBarButtonItem196")
        Me.SpreadsheetCommandBarButtonItem196.CommandName = "PivotTableShowTabularForm"
        Me.SpreadsheetCommandBarButtonItem196.Id = 330
        Me.SpreadsheetCommandBarButtonItem196.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem196.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem196.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem196.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem196.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem196.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem196.Name = "SpreadsheetCommandBarButtonItem196"
        Me.SpreadsheetCommandBarButtonItem196.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem197, "SpreadsheetCommandBarButtonItem197")
        Me.SpreadsheetCommandBarButtonItem197.CommandName = "PivotTableRepeatAllItemLabels"
        Me.SpreadsheetCommandBarButtonItem197.Id = 331
        Me.SpreadsheetCommandBarButtonItem197.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem197.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem197.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem197.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem197.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem197.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem197.Name = "SpreadsheetCommandBarButtonItem197"
        Me.SpreadsheetCommandBarButtonItem197.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem198, "SpreadsheetCommandBarButtonItem198")
        Me.SpreadsheetCommandBarButtonItem198.CommandName = "PivotTableDoNotRepeatItemLabels"
        Me.SpreadsheetCommandBarButtonItem198.Id = 332
        Me.SpreadsheetCommandBarButtonItem198.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem198.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem198.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem198.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem198.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem198.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem198.Name = "SpreadsheetCommandBarButtonItem198"

    End Sub

End Class
