Imports DevExpress.XtraBars.Ribbon.Gallery
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Commands
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet

Partial Public Class frmExcel
    Inherits XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(frmExcel))
        '
        'SpreadsheetCommandBarButtonItem88
        '
        Me.SpreadsheetCommandBarButtonItem88.Id = 133
        Me.SpreadsheetCommandBarButtonItem88.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem88.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem88.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem88.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem88.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem88.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem88.Name = "SpreadsheetCommandBarButtonItem88"
        '
        'SpreadsheetCommandBarButtonItem89
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem89, "SpreadsheetCommandBarButtonItem89")
        Me.SpreadsheetCommandBarButtonItem89.CommandName = "MoveOrCopySheet"
        Me.SpreadsheetCommandBarButtonItem89.Id = 134
        Me.SpreadsheetCommandBarButtonItem89.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem89.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem89.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem89.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem89.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem89.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem89.Name = "SpreadsheetCommandBarButtonItem89"
        '
        'ChangeSheetTabColorItem1
        '
        resources.ApplyResources(Me.ChangeSheetTabColorItem1, "ChangeSheetTabColorItem1")
        Me.ChangeSheetTabColorItem1.ActAsDropDown = True
        Me.ChangeSheetTabColorItem1.Id = 135
        Me.ChangeSheetTabColorItem1.ImageOptions.ImageIndex = CType(resources.GetObject("ChangeSheetTabColorItem1.ImageOptions.ImageIndex"), Integer)
        Me.ChangeSheetTabColorItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("ChangeSheetTabColorItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.ChangeSheetTabColorItem1.ImageOptions.SvgImage = CType(resources.GetObject("ChangeSheetTabColorItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ChangeSheetTabColorItem1.Name = "ChangeSheetTabColorItem1"
        '
        'SpreadsheetCommandBarButtonItem90
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem90, "SpreadsheetCommandBarButtonItem90")
        Me.SpreadsheetCommandBarButtonItem90.CommandName = "ReviewProtectSheet"
        Me.SpreadsheetCommandBarButtonItem90.Id = 136
        Me.SpreadsheetCommandBarButtonItem90.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem90.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem90.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem90.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem90.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem90.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem90.Name = "SpreadsheetCommandBarButtonItem90"
        '
        'SpreadsheetCommandBarCheckItem13
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem13, "SpreadsheetCommandBarCheckItem13")
        Me.SpreadsheetCommandBarCheckItem13.CommandName = "FormatCellLocked"
        Me.SpreadsheetCommandBarCheckItem13.Id = 137
        Me.SpreadsheetCommandBarCheckItem13.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem13.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem13.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem13.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem13.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem13.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem13.Name = "SpreadsheetCommandBarCheckItem13"
        '
        'SpreadsheetCommandBarButtonItem91
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem91, "SpreadsheetCommandBarButtonItem91")
        Me.SpreadsheetCommandBarButtonItem91.CommandName = "FormatCellsContextMenuItem"
        Me.SpreadsheetCommandBarButtonItem91.Id = 138
        Me.SpreadsheetCommandBarButtonItem91.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem91.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem91.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem91.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem91.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem91.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem91.Name = "SpreadsheetCommandBarButtonItem91"
        '
        'SpreadsheetCommandBarSubItem12
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem12, "SpreadsheetCommandBarSubItem12")
        Me.SpreadsheetCommandBarSubItem12.CommandName = "EditingAutoSumCommandGroup"
        Me.SpreadsheetCommandBarSubItem12.Id = 139
        Me.SpreadsheetCommandBarSubItem12.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem12.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem12.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem12.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem12.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem12.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem12.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem92), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem93), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem94), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem95), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem96)})
        Me.SpreadsheetCommandBarSubItem12.Name = "SpreadsheetCommandBarSubItem12"
        Me.SpreadsheetCommandBarSubItem12.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem92
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem92, "SpreadsheetCommandBarButtonItem92")
        Me.SpreadsheetCommandBarButtonItem92.CommandName = "FunctionsInsertSum"
        Me.SpreadsheetCommandBarButtonItem92.Id = 140
        Me.SpreadsheetCommandBarButtonItem92.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem92.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem92.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem92.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem92.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem92.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem92.Name = "SpreadsheetCommandBarButtonItem92"
        '
        'SpreadsheetCommandBarButtonItem93
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem93, "SpreadsheetCommandBarButtonItem93")
        Me.SpreadsheetCommandBarButtonItem93.CommandName = "FunctionsInsertAverage"
        Me.SpreadsheetCommandBarButtonItem93.Id = 141
        Me.SpreadsheetCommandBarButtonItem93.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem93.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem93.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem93.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem93.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem93.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem93.Name = "SpreadsheetCommandBarButtonItem93"
        '
        'SpreadsheetCommandBarButtonItem94
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem94, "SpreadsheetCommandBarButtonItem94")
        Me.SpreadsheetCommandBarButtonItem94.CommandName = "FunctionsInsertCountNumbers"
        Me.SpreadsheetCommandBarButtonItem94.Id = 142
        Me.SpreadsheetCommandBarButtonItem94.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem94.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem94.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem94.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem94.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem94.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem94.Name = "SpreadsheetCommandBarButtonItem94"
        '
        'SpreadsheetCommandBarButtonItem95
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem95, "SpreadsheetCommandBarButtonItem95")
        Me.SpreadsheetCommandBarButtonItem95.CommandName = "FunctionsInsertMax"
        Me.SpreadsheetCommandBarButtonItem95.Id = 143
        Me.SpreadsheetCommandBarButtonItem95.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem95.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem95.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem95.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem95.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem95.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem95.Name = "SpreadsheetCommandBarButtonItem95"
        '
        'SpreadsheetCommandBarButtonItem96
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem96, "SpreadsheetCommandBarButtonItem96")
        Me.SpreadsheetCommandBarButtonItem96.CommandName = "FunctionsInsertMin"
        Me.SpreadsheetCommandBarButtonItem96.Id = 144
        Me.SpreadsheetCommandBarButtonItem96.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem96.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem96.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem96.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem96.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem96.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem96.Name = "SpreadsheetCommandBarButtonItem96"
        '
        'SpreadsheetCommandBarSubItem13
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem13, "SpreadsheetCommandBarSubItem13")
        Me.SpreadsheetCommandBarSubItem13.CommandName = "EditingFillCommandGroup"
        Me.SpreadsheetCommandBarSubItem13.Id = 145
        Me.SpreadsheetCommandBarSubItem13.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem13.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem13.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem13.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem13.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem13.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem13.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem97), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem98), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem99), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem100)})
        Me.SpreadsheetCommandBarSubItem13.Name = "SpreadsheetCommandBarSubItem13"
        Me.SpreadsheetCommandBarSubItem13.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem97
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem97, "SpreadsheetCommandBarButtonItem97")
        Me.SpreadsheetCommandBarButtonItem97.CommandName = "EditingFillDown"
        Me.SpreadsheetCommandBarButtonItem97.Id = 146
        Me.SpreadsheetCommandBarButtonItem97.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem97.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem97.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem97.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem97.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem97.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem97.Name = "SpreadsheetCommandBarButtonItem97"
        '
        'SpreadsheetCommandBarButtonItem98
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem98, "SpreadsheetCommandBarButtonItem98")
        Me.SpreadsheetCommandBarButtonItem98.CommandName = "EditingFillRight"
        Me.SpreadsheetCommandBarButtonItem98.Id = 147
        Me.SpreadsheetCommandBarButtonItem98.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem98.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem98.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem98.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem98.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem98.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem98.Name = "SpreadsheetCommandBarButtonItem98"
        '
        'SpreadsheetCommandBarButtonItem99
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem99, "SpreadsheetCommandBarButtonItem99")
        Me.SpreadsheetCommandBarButtonItem99.CommandName = "EditingFillUp"
        Me.SpreadsheetCommandBarButtonItem99.Id = 148
        Me.SpreadsheetCommandBarButtonItem99.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem99.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem99.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem99.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem99.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem99.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem99.Name = "SpreadsheetCommandBarButtonItem99"
        '
        'SpreadsheetCommandBarButtonItem100
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem100, "SpreadsheetCommandBarButtonItem100")
        Me.SpreadsheetCommandBarButtonItem100.CommandName = "EditingFillLeft"
        Me.SpreadsheetCommandBarButtonItem100.Id = 149
        Me.SpreadsheetCommandBarButtonItem100.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem100.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem100.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem100.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem100.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem100.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem100.Name = "SpreadsheetCommandBarButtonItem100"
        '
        'SpreadsheetCommandBarSubItem14
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem14, "SpreadsheetCommandBarSubItem14")
        Me.SpreadsheetCommandBarSubItem14.CommandName = "FormatClearCommandGroup"
        Me.SpreadsheetCommandBarSubItem14.Id = 150
        Me.SpreadsheetCommandBarSubItem14.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem14.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem14.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem14.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem14.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem14.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem14.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem101), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem102), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem103), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem104), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem105), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem106)})
        Me.SpreadsheetCommandBarSubItem14.Name = "SpreadsheetCommandBarSubItem14"
        Me.SpreadsheetCommandBarSubItem14.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem101
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem101, "SpreadsheetCommandBarButtonItem101")
        Me.SpreadsheetCommandBarButtonItem101.CommandName = "FormatClearAll"
        Me.SpreadsheetCommandBarButtonItem101.Id = 151
        Me.SpreadsheetCommandBarButtonItem101.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem101.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem101.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem101.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem101.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem101.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem101.Name = "SpreadsheetCommandBarButtonItem101"
        '
        'SpreadsheetCommandBarButtonItem102
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem102, "SpreadsheetCommandBarButtonItem102")
        Me.SpreadsheetCommandBarButtonItem102.CommandName = "FormatClearFormats"
        Me.SpreadsheetCommandBarButtonItem102.Id = 152
        Me.SpreadsheetCommandBarButtonItem102.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem102.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem102.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem102.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem102.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem102.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem102.Name = "SpreadsheetCommandBarButtonItem102"
        '
        'SpreadsheetCommandBarButtonItem103
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem103, "SpreadsheetCommandBarButtonItem103")
        Me.SpreadsheetCommandBarButtonItem103.CommandName = "FormatClearContents"
        Me.SpreadsheetCommandBarButtonItem103.Id = 153
        Me.SpreadsheetCommandBarButtonItem103.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem103.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem103.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem103.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem103.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem103.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem103.Name = "SpreadsheetCommandBarButtonItem103"
        '
        'SpreadsheetCommandBarButtonItem104
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem104, "SpreadsheetCommandBarButtonItem104")
        Me.SpreadsheetCommandBarButtonItem104.CommandName = "FormatClearComments"
        Me.SpreadsheetCommandBarButtonItem104.Id = 154
        Me.SpreadsheetCommandBarButtonItem104.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem104.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem104.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem104.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem104.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem104.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem104.Name = "SpreadsheetCommandBarButtonItem104"
        '
        'SpreadsheetCommandBarButtonItem105
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem105, "SpreadsheetCommandBarButtonItem105")
        Me.SpreadsheetCommandBarButtonItem105.CommandName = "FormatClearHyperlinks"
        Me.SpreadsheetCommandBarButtonItem105.Id = 155
        Me.SpreadsheetCommandBarButtonItem105.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem105.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem105.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem105.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem105.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem105.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem105.Name = "SpreadsheetCommandBarButtonItem105"
        '
        'SpreadsheetCommandBarButtonItem106
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem106, "SpreadsheetCommandBarButtonItem106")
        Me.SpreadsheetCommandBarButtonItem106.CommandName = "FormatRemoveHyperlinks"
        Me.SpreadsheetCommandBarButtonItem106.Id = 156
        Me.SpreadsheetCommandBarButtonItem106.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem106.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem106.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem106.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem106.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem106.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem106.Name = "SpreadsheetCommandBarButtonItem106"
        '
        'SpreadsheetCommandBarSubItem15
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem15, "SpreadsheetCommandBarSubItem15")
        Me.SpreadsheetCommandBarSubItem15.CommandName = "EditingSortAndFilterCommandGroup"
        Me.SpreadsheetCommandBarSubItem15.Id = 157
        Me.SpreadsheetCommandBarSubItem15.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem15.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem15.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem15.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem15.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem15.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem15.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem107), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem108), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem14), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem109), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem110)})
        Me.SpreadsheetCommandBarSubItem15.Name = "SpreadsheetCommandBarSubItem15"
        '
        'SpreadsheetCommandBarButtonItem107
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem107, "SpreadsheetCommandBarButtonItem107")
        Me.SpreadsheetCommandBarButtonItem107.CommandName = "DataSortAscending"
        Me.SpreadsheetCommandBarButtonItem107.Id = 158
        Me.SpreadsheetCommandBarButtonItem107.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem107.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem107.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem107.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem107.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem107.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem107.Name = "SpreadsheetCommandBarButtonItem107"
        '
        'SpreadsheetCommandBarButtonItem108
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem108, "SpreadsheetCommandBarButtonItem108")
        Me.SpreadsheetCommandBarButtonItem108.CommandName = "DataSortDescending"
        Me.SpreadsheetCommandBarButtonItem108.Id = 159
        Me.SpreadsheetCommandBarButtonItem108.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem108.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem108.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem108.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem108.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem108.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem108.Name = "SpreadsheetCommandBarButtonItem108"
        '
        'SpreadsheetCommandBarCheckItem14
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem14, "SpreadsheetCommandBarCheckItem14")
        Me.SpreadsheetCommandBarCheckItem14.CommandName = "DataFilterToggle"
        Me.SpreadsheetCommandBarCheckItem14.Id = 160
        Me.SpreadsheetCommandBarCheckItem14.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem14.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem14.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem14.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem14.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem14.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem14.Name = "SpreadsheetCommandBarCheckItem14"
        '
        'SpreadsheetCommandBarButtonItem109
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem109, "SpreadsheetCommandBarButtonItem109")
        Me.SpreadsheetCommandBarButtonItem109.CommandName = "DataFilterClear"
        Me.SpreadsheetCommandBarButtonItem109.Id = 161
        Me.SpreadsheetCommandBarButtonItem109.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem109.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem109.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem109.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem109.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem109.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem109.Name = "SpreadsheetCommandBarButtonItem109"
        '
        'SpreadsheetCommandBarButtonItem110
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem110, "SpreadsheetCommandBarButtonItem110")
        Me.SpreadsheetCommandBarButtonItem110.CommandName = "DataFilterReApply"
        Me.SpreadsheetCommandBarButtonItem110.Id = 162
        Me.SpreadsheetCommandBarButtonItem110.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem110.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem110.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem110.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem110.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem110.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem110.Name = "SpreadsheetCommandBarButtonItem110"
        '
        'SpreadsheetCommandBarSubItem16
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem16, "SpreadsheetCommandBarSubItem16")
        Me.SpreadsheetCommandBarSubItem16.CommandName = "EditingFindAndSelectCommandGroup"
        Me.SpreadsheetCommandBarSubItem16.Id = 163
        Me.SpreadsheetCommandBarSubItem16.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem16.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem16.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem16.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem16.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem16.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem16.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem111), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem112), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem113), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem114), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem115), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem116), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem117)})
        Me.SpreadsheetCommandBarSubItem16.Name = "SpreadsheetCommandBarSubItem16"
        '
        'SpreadsheetCommandBarButtonItem111
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem111, "SpreadsheetCommandBarButtonItem111")
        Me.SpreadsheetCommandBarButtonItem111.CommandName = "EditingFind"
        Me.SpreadsheetCommandBarButtonItem111.Id = 164
        Me.SpreadsheetCommandBarButtonItem111.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem111.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem111.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem111.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem111.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem111.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem111.Name = "SpreadsheetCommandBarButtonItem111"
        '
        'SpreadsheetCommandBarButtonItem112
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem112, "SpreadsheetCommandBarButtonItem112")
        Me.SpreadsheetCommandBarButtonItem112.CommandName = "EditingReplace"
        Me.SpreadsheetCommandBarButtonItem112.Id = 165
        Me.SpreadsheetCommandBarButtonItem112.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem112.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem112.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem112.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem112.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem112.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem112.Name = "SpreadsheetCommandBarButtonItem112"
        '
        'SpreadsheetCommandBarButtonItem113
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem113, "SpreadsheetCommandBarButtonItem113")
        Me.SpreadsheetCommandBarButtonItem113.CommandName = "EditingSelectFormulas"
        Me.SpreadsheetCommandBarButtonItem113.Id = 166
        Me.SpreadsheetCommandBarButtonItem113.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem113.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem113.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem113.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem113.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem113.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem113.Name = "SpreadsheetCommandBarButtonItem113"
        '
        'SpreadsheetCommandBarButtonItem114
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem114, "SpreadsheetCommandBarButtonItem114")
        Me.SpreadsheetCommandBarButtonItem114.CommandName = "EditingSelectComments"
        Me.SpreadsheetCommandBarButtonItem114.Id = 167
        Me.SpreadsheetCommandBarButtonItem114.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem114.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem114.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem114.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem114.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem114.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem114.Name = "SpreadsheetCommandBarButtonItem114"
        '
        'SpreadsheetCommandBarButtonItem115
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem115, "SpreadsheetCommandBarButtonItem115")
        Me.SpreadsheetCommandBarButtonItem115.CommandName = "EditingSelectConditionalFormatting"
        Me.SpreadsheetCommandBarButtonItem115.Id = 168
        Me.SpreadsheetCommandBarButtonItem115.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem115.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem115.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem115.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem115.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem115.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem115.Name = "SpreadsheetCommandBarButtonItem115"
        '
        'SpreadsheetCommandBarButtonItem116
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem116, "SpreadsheetCommandBarButtonItem116")
        Me.SpreadsheetCommandBarButtonItem116.CommandName = "EditingSelectConstants"
        Me.SpreadsheetCommandBarButtonItem116.Id = 169
        Me.SpreadsheetCommandBarButtonItem116.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem116.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem116.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem116.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem116.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem116.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem116.Name = "SpreadsheetCommandBarButtonItem116"
        '
        'SpreadsheetCommandBarButtonItem117
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem117, "SpreadsheetCommandBarButtonItem117")
        Me.SpreadsheetCommandBarButtonItem117.CommandName = "EditingSelectDataValidation"
        Me.SpreadsheetCommandBarButtonItem117.Id = 170
        Me.SpreadsheetCommandBarButtonItem117.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem117.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem117.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem117.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem117.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem117.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem117.Name = "SpreadsheetCommandBarButtonItem117"
        '
        'SpreadsheetCommandBarButtonItem118
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem118, "SpreadsheetCommandBarButtonItem118")
        Me.SpreadsheetCommandBarButtonItem118.CommandName = "InsertPivotTable"
        Me.SpreadsheetCommandBarButtonItem118.Id = 171
        Me.SpreadsheetCommandBarButtonItem118.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem118.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem118.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem118.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem118.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem118.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem118.Name = "SpreadsheetCommandBarButtonItem118"
        '
        'SpreadsheetCommandBarButtonItem119
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem119, "SpreadsheetCommandBarButtonItem119")
        Me.SpreadsheetCommandBarButtonItem119.CommandName = "InsertTable"
        Me.SpreadsheetCommandBarButtonItem119.Id = 172
        Me.SpreadsheetCommandBarButtonItem119.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem119.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem119.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem119.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem119.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem119.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem119.Name = "SpreadsheetCommandBarButtonItem119"
        '
        'SpreadsheetCommandBarButtonItem120
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem120, "SpreadsheetCommandBarButtonItem120")
        Me.SpreadsheetCommandBarButtonItem120.CommandName = "InsertPicture"
        Me.SpreadsheetCommandBarButtonItem120.Id = 173
        Me.SpreadsheetCommandBarButtonItem120.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem120.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem120.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem120.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem120.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem120.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem120.Name = "SpreadsheetCommandBarButtonItem120"
        '
        'SpreadsheetCommandBarButtonGalleryDropDownItem4
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonGalleryDropDownItem4, "SpreadsheetCommandBarButtonGalleryDropDownItem4")
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem4.CommandName = "InsertChartColumnCommandGroup"
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem4.DropDownControl = Me.CommandBarGalleryDropDown6
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem4.Id = 174
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem4.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem4.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem4.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem4.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem4.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonGalleryDropDownItem4.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonGalleryDropDownItem4.Name = "SpreadsheetCommandBarButtonGalleryDropDownItem4"
        Me.CommandBarGalleryDropDown6.Gallery.AllowFilter = False
    End Sub
End Class
