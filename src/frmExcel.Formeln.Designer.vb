Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet.UI
Imports DevExpress.XtraBars
Imports DevExpress.Office.Services
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.Services
Imports DevExpress.Export

Partial Class frmExcel
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExcel))
        '
        'SpreadsheetCommandBarButtonItem124
        '
        Me.SpreadsheetCommandBarButtonItem124.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem124.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem124.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem124.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem124.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem124.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem124.Name = "SpreadsheetCommandBarButtonItem124"
        '
        'SpreadsheetCommandBarButtonItem125
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem125, "SpreadsheetCommandBarButtonItem125")
        Me.SpreadsheetCommandBarButtonItem125.CommandName = "PageSetupClearPrintArea"
        Me.SpreadsheetCommandBarButtonItem125.Id = 194
        Me.SpreadsheetCommandBarButtonItem125.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem125.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem125.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem125.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem125.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem125.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem125.Name = "SpreadsheetCommandBarButtonItem125"
        '
        'SpreadsheetCommandBarButtonItem126
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem126, "SpreadsheetCommandBarButtonItem126")
        Me.SpreadsheetCommandBarButtonItem126.CommandName = "PageSetupAddPrintArea"
        Me.SpreadsheetCommandBarButtonItem126.Id = 195
        Me.SpreadsheetCommandBarButtonItem126.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem126.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem126.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem126.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem126.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem126.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem126.Name = "SpreadsheetCommandBarButtonItem126"
        '
        'SpreadsheetCommandBarButtonItem127
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem127, "SpreadsheetCommandBarButtonItem127")
        Me.SpreadsheetCommandBarButtonItem127.CommandName = "PageSetupPrintTitles"
        Me.SpreadsheetCommandBarButtonItem127.Id = 196
        Me.SpreadsheetCommandBarButtonItem127.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem127.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem127.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem127.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem127.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem127.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem127.Name = "SpreadsheetCommandBarButtonItem127"
        '
        'SpreadsheetCommandBarCheckItem20
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem20, "SpreadsheetCommandBarCheckItem20")
        Me.SpreadsheetCommandBarCheckItem20.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem20.CommandName = "ViewShowGridlines"
        Me.SpreadsheetCommandBarCheckItem20.Id = 197
        Me.SpreadsheetCommandBarCheckItem20.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem20.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem20.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem20.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem20.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem20.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem20.Name = "SpreadsheetCommandBarCheckItem20"
        '
        'SpreadsheetCommandBarCheckItem21
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem21, "SpreadsheetCommandBarCheckItem21")
        Me.SpreadsheetCommandBarCheckItem21.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem21.CommandName = "ViewShowHeadings"
        Me.SpreadsheetCommandBarCheckItem21.Id = 198
        Me.SpreadsheetCommandBarCheckItem21.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem21.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem21.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem21.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem21.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem21.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem21.Name = "SpreadsheetCommandBarCheckItem21"
        '
        'SpreadsheetCommandBarCheckItem22
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem22, "SpreadsheetCommandBarCheckItem22")
        Me.SpreadsheetCommandBarCheckItem22.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem22.CommandName = "PageSetupPrintGridlines"
        Me.SpreadsheetCommandBarCheckItem22.Id = 199
        Me.SpreadsheetCommandBarCheckItem22.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem22.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem22.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem22.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem22.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem22.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem22.Name = "SpreadsheetCommandBarCheckItem22"
        '
        'SpreadsheetCommandBarCheckItem23
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem23, "SpreadsheetCommandBarCheckItem23")
        Me.SpreadsheetCommandBarCheckItem23.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.SpreadsheetCommandBarCheckItem23.CommandName = "PageSetupPrintHeadings"
        Me.SpreadsheetCommandBarCheckItem23.Id = 200
        Me.SpreadsheetCommandBarCheckItem23.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem23.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem23.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem23.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem23.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem23.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem23.Name = "SpreadsheetCommandBarCheckItem23"
        '
        'SpreadsheetCommandBarSubItem20
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem20, "SpreadsheetCommandBarSubItem20")
        Me.SpreadsheetCommandBarSubItem20.CommandName = "ArrangeBringForwardCommandGroup"
        Me.SpreadsheetCommandBarSubItem20.Id = 201
        Me.SpreadsheetCommandBarSubItem20.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem20.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem20.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem20.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem20.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem20.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem20.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem128), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem129)})
        Me.SpreadsheetCommandBarSubItem20.Name = "SpreadsheetCommandBarSubItem20"
        '
        'SpreadsheetCommandBarButtonItem128
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem128, "SpreadsheetCommandBarButtonItem128")
        Me.SpreadsheetCommandBarButtonItem128.CommandName = "ArrangeBringForward"
        Me.SpreadsheetCommandBarButtonItem128.Id = 202
        Me.SpreadsheetCommandBarButtonItem128.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem128.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem128.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem128.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem128.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem128.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem128.Name = "SpreadsheetCommandBarButtonItem128"
        '
        'SpreadsheetCommandBarButtonItem129
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem129, "SpreadsheetCommandBarButtonItem129")
        Me.SpreadsheetCommandBarButtonItem129.CommandName = "ArrangeBringToFront"
        Me.SpreadsheetCommandBarButtonItem129.Id = 203
        Me.SpreadsheetCommandBarButtonItem129.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem129.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem129.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem129.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem129.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem129.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem129.Name = "SpreadsheetCommandBarButtonItem129"
        '
        'SpreadsheetCommandBarSubItem21
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem21, "SpreadsheetCommandBarSubItem21")
        Me.SpreadsheetCommandBarSubItem21.CommandName = "ArrangeSendBackwardCommandGroup"
        Me.SpreadsheetCommandBarSubItem21.Id = 204
        Me.SpreadsheetCommandBarSubItem21.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem21.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem21.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem21.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem21.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem21.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem21.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem130), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem131)})
        Me.SpreadsheetCommandBarSubItem21.Name = "SpreadsheetCommandBarSubItem21"
        '
        'SpreadsheetCommandBarButtonItem130
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem130, "SpreadsheetCommandBarButtonItem130")
        Me.SpreadsheetCommandBarButtonItem130.CommandName = "ArrangeSendBackward"
        Me.SpreadsheetCommandBarButtonItem130.Id = 205
        Me.SpreadsheetCommandBarButtonItem130.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem130.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem130.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem130.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem130.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem130.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem130.Name = "SpreadsheetCommandBarButtonItem130"
        '
        'SpreadsheetCommandBarButtonItem131
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem131, "SpreadsheetCommandBarButtonItem131")
        Me.SpreadsheetCommandBarButtonItem131.CommandName = "ArrangeSendToBack"
        Me.SpreadsheetCommandBarButtonItem131.Id = 206
        Me.SpreadsheetCommandBarButtonItem131.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem131.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem131.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem131.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem131.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem131.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem131.Name = "SpreadsheetCommandBarButtonItem131"
        '
        'SpreadsheetCommandBarSubItem22
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem22, "SpreadsheetCommandBarSubItem22")
        Me.SpreadsheetCommandBarSubItem22.CommandName = "FunctionsAutoSumCommandGroup"
        Me.SpreadsheetCommandBarSubItem22.Id = 207
        Me.SpreadsheetCommandBarSubItem22.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem22.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem22.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem22.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem22.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem22.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem22.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem92), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem93), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem94), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem95), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem96)})
        Me.SpreadsheetCommandBarSubItem22.Name = "SpreadsheetCommandBarSubItem22"
        '
        'FunctionsFinancialItem1
        '
        resources.ApplyResources(Me.FunctionsFinancialItem1, "FunctionsFinancialItem1")
        Me.FunctionsFinancialItem1.Id = 208
        Me.FunctionsFinancialItem1.ImageOptions.ImageIndex = CType(resources.GetObject("FunctionsFinancialItem1.ImageOptions.ImageIndex"), Integer)
        Me.FunctionsFinancialItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("FunctionsFinancialItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.FunctionsFinancialItem1.ImageOptions.SvgImage = CType(resources.GetObject("FunctionsFinancialItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.FunctionsFinancialItem1.Name = "FunctionsFinancialItem1"
        '
        'FunctionsLogicalItem1
        '
        resources.ApplyResources(Me.FunctionsLogicalItem1, "FunctionsLogicalItem1")
        Me.FunctionsLogicalItem1.Id = 209
        Me.FunctionsLogicalItem1.ImageOptions.ImageIndex = CType(resources.GetObject("FunctionsLogicalItem1.ImageOptions.ImageIndex"), Integer)
        Me.FunctionsLogicalItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("FunctionsLogicalItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.FunctionsLogicalItem1.ImageOptions.SvgImage = CType(resources.GetObject("FunctionsLogicalItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.FunctionsLogicalItem1.Name = "FunctionsLogicalItem1"
        '
        'FunctionsTextItem1
        '
        resources.ApplyResources(Me.FunctionsTextItem1, "FunctionsTextItem1")
        Me.FunctionsTextItem1.Id = 210
        Me.FunctionsTextItem1.ImageOptions.ImageIndex = CType(resources.GetObject("FunctionsTextItem1.ImageOptions.ImageIndex"), Integer)
        Me.FunctionsTextItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("FunctionsTextItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.FunctionsTextItem1.ImageOptions.SvgImage = CType(resources.GetObject("FunctionsTextItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.FunctionsTextItem1.Name = "FunctionsTextItem1"
        '
        'FunctionsDateAndTimeItem1
        '
        resources.ApplyResources(Me.FunctionsDateAndTimeItem1, "FunctionsDateAndTimeItem1")
        Me.FunctionsDateAndTimeItem1.Id = 211
        Me.FunctionsDateAndTimeItem1.ImageOptions.ImageIndex = CType(resources.GetObject("FunctionsDateAndTimeItem1.ImageOptions.ImageIndex"), Integer)
        Me.FunctionsDateAndTimeItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("FunctionsDateAndTimeItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.FunctionsDateAndTimeItem1.ImageOptions.SvgImage = CType(resources.GetObject("FunctionsDateAndTimeItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.FunctionsDateAndTimeItem1.Name = "FunctionsDateAndTimeItem1"
        '
        'FunctionsLookupAndReferenceItem1
        '
        resources.ApplyResources(Me.FunctionsLookupAndReferenceItem1, "FunctionsLookupAndReferenceItem1")
        Me.FunctionsLookupAndReferenceItem1.Id = 212
        Me.FunctionsLookupAndReferenceItem1.ImageOptions.ImageIndex = CType(resources.GetObject("FunctionsLookupAndReferenceItem1.ImageOptions.ImageIndex"), Integer)
        Me.FunctionsLookupAndReferenceItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("FunctionsLookupAndReferenceItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.FunctionsLookupAndReferenceItem1.ImageOptions.SvgImage = CType(resources.GetObject("FunctionsLookupAndReferenceItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.FunctionsLookupAndReferenceItem1.Name = "FunctionsLookupAndReferenceItem1"
        '
        'FunctionsMathAndTrigonometryItem1
        '
        resources.ApplyResources(Me.FunctionsMathAndTrigonometryItem1, "FunctionsMathAndTrigonometryItem1")
        Me.FunctionsMathAndTrigonometryItem1.Id = 213
        Me.FunctionsMathAndTrigonometryItem1.ImageOptions.ImageIndex = CType(resources.GetObject("FunctionsMathAndTrigonometryItem1.ImageOptions.ImageIndex"), Integer)
        Me.FunctionsMathAndTrigonometryItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("FunctionsMathAndTrigonometryItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.FunctionsMathAndTrigonometryItem1.ImageOptions.SvgImage = CType(resources.GetObject("FunctionsMathAndTrigonometryItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.FunctionsMathAndTrigonometryItem1.Name = "FunctionsMathAndTrigonometryItem1"
        '
        'SpreadsheetCommandBarSubItem23
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem23, "SpreadsheetCommandBarSubItem23")
        Me.SpreadsheetCommandBarSubItem23.CommandName = "FunctionsMoreCommandGroup"
        Me.SpreadsheetCommandBarSubItem23.Id = 214
        Me.SpreadsheetCommandBarSubItem23.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem23.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem23.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem23.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem23.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem23.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem23.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FunctionsStatisticalItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FunctionsEngineeringItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FunctionsInformationItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FunctionsCompatibilityItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FunctionsWebItem1)})
        Me.SpreadsheetCommandBarSubItem23.Name = "SpreadsheetCommandBarSubItem23"
        '
        'FunctionsStatisticalItem1
        '
        resources.ApplyResources(Me.FunctionsStatisticalItem1, "FunctionsStatisticalItem1")
        Me.FunctionsStatisticalItem1.Id = 215
        Me.FunctionsStatisticalItem1.ImageOptions.ImageIndex = CType(resources.GetObject("FunctionsStatisticalItem1.ImageOptions.ImageIndex"), Integer)
        Me.FunctionsStatisticalItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("FunctionsStatisticalItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.FunctionsStatisticalItem1.ImageOptions.SvgImage = CType(resources.GetObject("FunctionsStatisticalItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.FunctionsStatisticalItem1.Name = "FunctionsStatisticalItem1"
        '
        'FunctionsEngineeringItem1
        '
        resources.ApplyResources(Me.FunctionsEngineeringItem1, "FunctionsEngineeringItem1")
        Me.FunctionsEngineeringItem1.Id = 216
        Me.FunctionsEngineeringItem1.ImageOptions.ImageIndex = CType(resources.GetObject("FunctionsEngineeringItem1.ImageOptions.ImageIndex"), Integer)
        Me.FunctionsEngineeringItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("FunctionsEngineeringItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.FunctionsEngineeringItem1.ImageOptions.SvgImage = CType(resources.GetObject("FunctionsEngineeringItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.FunctionsEngineeringItem1.Name = "FunctionsEngineeringItem1"
        '
        'FunctionsInformationItem1
        '
        resources.ApplyResources(Me.FunctionsInformationItem1, "FunctionsInformationItem1")
        Me.FunctionsInformationItem1.Id = 217
        Me.FunctionsInformationItem1.ImageOptions.ImageIndex = CType(resources.GetObject("FunctionsInformationItem1.ImageOptions.ImageIndex"), Integer)
        Me.FunctionsInformationItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("FunctionsInformationItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.FunctionsInformationItem1.ImageOptions.SvgImage = CType(resources.GetObject("FunctionsInformationItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.FunctionsInformationItem1.Name = "FunctionsInformationItem1"
        '
        'FunctionsCompatibilityItem1
        '
        resources.ApplyResources(Me.FunctionsCompatibilityItem1, "FunctionsCompatibilityItem1")
        Me.FunctionsCompatibilityItem1.Id = 218
        Me.FunctionsCompatibilityItem1.ImageOptions.ImageIndex = CType(resources.GetObject("FunctionsCompatibilityItem1.ImageOptions.ImageIndex"), Integer)
        Me.FunctionsCompatibilityItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("FunctionsCompatibilityItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.FunctionsCompatibilityItem1.ImageOptions.SvgImage = CType(resources.GetObject("FunctionsCompatibilityItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.FunctionsCompatibilityItem1.Name = "FunctionsCompatibilityItem1"
        '
        'FunctionsWebItem1
        '
        resources.ApplyResources(Me.FunctionsWebItem1, "FunctionsWebItem1")
        Me.FunctionsWebItem1.Id = 219
        Me.FunctionsWebItem1.ImageOptions.ImageIndex = CType(resources.GetObject("FunctionsWebItem1.ImageOptions.ImageIndex"), Integer)
        Me.FunctionsWebItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("FunctionsWebItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.FunctionsWebItem1.ImageOptions.SvgImage = CType(resources.GetObject("FunctionsWebItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.FunctionsWebItem1.Name = "FunctionsWebItem1"
        '
        'SpreadsheetCommandBarButtonItem132
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem132, "SpreadsheetCommandBarButtonItem132")
        Me.SpreadsheetCommandBarButtonItem132.CommandName = "FormulasShowNameManager"
        Me.SpreadsheetCommandBarButtonItem132.Id = 220
        Me.SpreadsheetCommandBarButtonItem132.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem132.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem132.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem132.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem132.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem132.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem132.Name = "SpreadsheetCommandBarButtonItem132"
        '
        'SpreadsheetCommandBarButtonItem133
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem133, "SpreadsheetCommandBarButtonItem133")
        Me.SpreadsheetCommandBarButtonItem133.CommandName = "FormulasDefineNameCommand"
        Me.SpreadsheetCommandBarButtonItem133.Id = 221
        Me.SpreadsheetCommandBarButtonItem133.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem133.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem133.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem133.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem133.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem133.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem133.Name = "SpreadsheetCommandBarButtonItem133"
        Me.SpreadsheetCommandBarButtonItem133.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'DefinedNameListItem1
        '
        resources.ApplyResources(Me.DefinedNameListItem1, "DefinedNameListItem1")
        Me.DefinedNameListItem1.Id = 222
        Me.DefinedNameListItem1.ImageOptions.ImageIndex = CType(resources.GetObject("DefinedNameListItem1.ImageOptions.ImageIndex"), Integer)
        Me.DefinedNameListItem1.ImageOptions.LargeImageIndex = CType(resources.GetObject("DefinedNameListItem1.ImageOptions.LargeImageIndex"), Integer)
        Me.DefinedNameListItem1.ImageOptions.SvgImage = CType(resources.GetObject("DefinedNameListItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.DefinedNameListItem1.Name = "DefinedNameListItem1"
        Me.DefinedNameListItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem134
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem134, "SpreadsheetCommandBarButtonItem134")
        Me.SpreadsheetCommandBarButtonItem134.CommandName = "FormulasCreateDefinedNamesFromSelection"
        Me.SpreadsheetCommandBarButtonItem134.Id = 223
        Me.SpreadsheetCommandBarButtonItem134.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem134.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem134.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem134.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem134.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem134.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem134.Name = "SpreadsheetCommandBarButtonItem134"
        Me.SpreadsheetCommandBarButtonItem134.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarCheckItem24
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem24, "SpreadsheetCommandBarCheckItem24")
        Me.SpreadsheetCommandBarCheckItem24.CommandName = "ViewShowFormulas"
        Me.SpreadsheetCommandBarCheckItem24.Id = 224
        Me.SpreadsheetCommandBarCheckItem24.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem24.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem24.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem24.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem24.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem24.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem24.Name = "SpreadsheetCommandBarCheckItem24"
        '
        'SpreadsheetCommandBarSubItem24
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem24, "SpreadsheetCommandBarSubItem24")
        Me.SpreadsheetCommandBarSubItem24.CommandName = "FormulasCalculationOptionsCommandGroup"
        Me.SpreadsheetCommandBarSubItem24.Id = 225
        Me.SpreadsheetCommandBarSubItem24.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem24.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem24.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem24.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem24.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem24.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem24.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem25), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem26)})
        Me.SpreadsheetCommandBarSubItem24.Name = "SpreadsheetCommandBarSubItem24"
        '
        'SpreadsheetCommandBarCheckItem25
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem25, "SpreadsheetCommandBarCheckItem25")
        Me.SpreadsheetCommandBarCheckItem25.CommandName = "FormulasCalculationModeAutomatic"
        Me.SpreadsheetCommandBarCheckItem25.Id = 226
        Me.SpreadsheetCommandBarCheckItem25.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem25.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem25.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem25.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem25.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem25.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem25.Name = "SpreadsheetCommandBarCheckItem25"
        '
        'SpreadsheetCommandBarCheckItem26
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarCheckItem26, "SpreadsheetCommandBarCheckItem26")
        Me.SpreadsheetCommandBarCheckItem26.CommandName = "FormulasCalculationModeManual"
        Me.SpreadsheetCommandBarCheckItem26.Id = 227
        Me.SpreadsheetCommandBarCheckItem26.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem26.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem26.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarCheckItem26.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarCheckItem26.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarCheckItem26.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarCheckItem26.Name = "SpreadsheetCommandBarCheckItem26"
        '
        'SpreadsheetCommandBarButtonItem135
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem135, "SpreadsheetCommandBarButtonItem135")
        Me.SpreadsheetCommandBarButtonItem135.CommandName = "FormulasCalculateNow"
        Me.SpreadsheetCommandBarButtonItem135.Id = 228
        Me.SpreadsheetCommandBarButtonItem135.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem135.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem135.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem135.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem135.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem135.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem135.Name = "SpreadsheetCommandBarButtonItem135"
        Me.SpreadsheetCommandBarButtonItem135.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem136
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem136, "SpreadsheetCommandBarButtonItem136")
        Me.SpreadsheetCommandBarButtonItem136.CommandName = "FormulasCalculateSheet"
        Me.SpreadsheetCommandBarButtonItem136.Id = 229
        Me.SpreadsheetCommandBarButtonItem136.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem136.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem136.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem136.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem136.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem136.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem136.Name = "SpreadsheetCommandBarButtonItem136"
        Me.SpreadsheetCommandBarButtonItem136.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarSubItem25
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem25, "SpreadsheetCommandBarSubItem25")
        Me.SpreadsheetCommandBarSubItem25.CommandName = "DataToolsDataValidationCommandGroup"
        Me.SpreadsheetCommandBarSubItem25.Id = 230
        Me.SpreadsheetCommandBarSubItem25.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem25.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem25.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem25.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem25.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem25.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem25.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem137), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem138), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem139)})
        Me.SpreadsheetCommandBarSubItem25.Name = "SpreadsheetCommandBarSubItem25"
        '
        'SpreadsheetCommandBarButtonItem137
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem137, "SpreadsheetCommandBarButtonItem137")
        Me.SpreadsheetCommandBarButtonItem137.CommandName = "DataToolsDataValidation"
        Me.SpreadsheetCommandBarButtonItem137.Id = 231
        Me.SpreadsheetCommandBarButtonItem137.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem137.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem137.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem137.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem137.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem137.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem137.Name = "SpreadsheetCommandBarButtonItem137"
        '
        'SpreadsheetCommandBarButtonItem138
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem138, "SpreadsheetCommandBarButtonItem138")
        Me.SpreadsheetCommandBarButtonItem138.CommandName = "DataToolsCircleInvalidData"
        Me.SpreadsheetCommandBarButtonItem138.Id = 232
        Me.SpreadsheetCommandBarButtonItem138.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem138.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem138.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem138.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem138.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem138.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem138.Name = "SpreadsheetCommandBarButtonItem138"
        '
        'SpreadsheetCommandBarButtonItem139
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem139, "SpreadsheetCommandBarButtonItem139")
        Me.SpreadsheetCommandBarButtonItem139.CommandName = "DataToolsClearValidationCircles"
        Me.SpreadsheetCommandBarButtonItem139.Id = 233
        Me.SpreadsheetCommandBarButtonItem139.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem139.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem139.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem139.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem139.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem139.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem139.Name = "SpreadsheetCommandBarButtonItem139"
        '
        'SpreadsheetCommandBarSubItem26
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem26, "SpreadsheetCommandBarSubItem26")
        Me.SpreadsheetCommandBarSubItem26.CommandName = "OutlineGroupCommandGroup"
        Me.SpreadsheetCommandBarSubItem26.Id = 234
        Me.SpreadsheetCommandBarSubItem26.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem26.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem26.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem26.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem26.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem26.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem26.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem140), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem141)})
        Me.SpreadsheetCommandBarSubItem26.Name = "SpreadsheetCommandBarSubItem26"
        Me.SpreadsheetCommandBarSubItem26.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonItem140
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem140, "SpreadsheetCommandBarButtonItem140")
        Me.SpreadsheetCommandBarButtonItem140.CommandName = "GroupOutline"
        Me.SpreadsheetCommandBarButtonItem140.Id = 235
        Me.SpreadsheetCommandBarButtonItem140.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem140.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem140.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem140.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem140.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem140.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem140.Name = "SpreadsheetCommandBarButtonItem140"
        '
        'SpreadsheetCommandBarButtonItem141
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem141, "SpreadsheetCommandBarButtonItem141")
        Me.SpreadsheetCommandBarButtonItem141.CommandName = "AutoOutline"
        Me.SpreadsheetCommandBarButtonItem141.Id = 236
        Me.SpreadsheetCommandBarButtonItem141.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem141.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem141.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem141.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarButtonItem141.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarButtonItem141.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarButtonItem141.Name = "SpreadsheetCommandBarButtonItem141"
        '
        'SpreadsheetCommandBarSubItem27
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarSubItem27, "SpreadsheetCommandBarSubItem27")
        Me.SpreadsheetCommandBarSubItem27.CommandName = "OutlineUngroupCommandGroup"
        Me.SpreadsheetCommandBarSubItem27.Id = 237
        Me.SpreadsheetCommandBarSubItem27.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem27.ImageOptions.ImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem27.ImageOptions.LargeImageIndex = CType(resources.GetObject("SpreadsheetCommandBarSubItem27.ImageOptions.LargeImageIndex"), Integer)
        Me.SpreadsheetCommandBarSubItem27.ImageOptions.SvgImage = CType(resources.GetObject("SpreadsheetCommandBarSubItem27.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SpreadsheetCommandBarSubItem27.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem142), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem143)})
        Me.SpreadsheetCommandBarSubItem27.Name = "SpreadsheetCommandBarSubItem27"
        Me.SpreadsheetCommandBarSubItem27.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'SpreadsheetCommandBarButtonItem142
        '
        resources.ApplyResources(Me.SpreadsheetCommandBarButtonItem142, "SpreadsheetCommandBarButtonItem142")
        Me.SpreadsheetCommandBarButtonItem142.CommandName = "UngroupOutline"
        Me.SpreadsheetCommandBarButtonItem142.Id = 238
        Me.SpreadsheetCommandBarButtonItem142.ImageOptions.ImageIndex = CType(resources.GetObject("SpreadsheetCommandBarButtonItem142.ImageOptions.ImageIndex"), Integer)
    End Sub
End Class
