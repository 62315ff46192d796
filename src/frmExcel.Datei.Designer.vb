Partial Class frmExcel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'SpreadsheetControl1
        '
        Me.SpreadsheetControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpreadsheetControl1.Name = "SpreadsheetControl1"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SpreadsheetCommandBarButtonItem1, Me.SpreadsheetCommandBarButtonItem2, Me.SpreadsheetCommandBarButtonItem3, Me.SpreadsheetCommandBarButtonItem4, Me.SpreadsheetCommandBarButtonItem5, Me.SpreadsheetCommandBarButtonItem6, Me.SpreadsheetCommandBarButtonItem7, Me.SpreadsheetCommandBarButtonItem8, Me.SpreadsheetCommandBarButtonItem9, Me.SpreadsheetCommandBarButtonItem10, Me.SpreadsheetCommandBarButtonItem11, Me.SpreadsheetCommandBarButtonItem12, Me.SpreadsheetCommandBarButtonItem13, Me.SpreadsheetCommandBarButtonItem14, Me.SpreadsheetCommandBarButtonItem15, Me.BarButtonGroup1, Me.ChangeFontNameItem1, Me.ChangeFontSizeItem1, Me.SpreadsheetCommandBarButtonItem16, Me.SpreadsheetCommandBarButtonItem17, Me.BarButtonGroup2, Me.SpreadsheetCommandBarCheckItem1, Me.SpreadsheetCommandBarCheckItem2, Me.SpreadsheetCommandBarCheckItem3, Me.SpreadsheetCommandBarCheckItem4, Me.BarButtonGroup3, Me.SpreadsheetCommandBarSubItem1, Me.SpreadsheetCommandBarButtonItem18, Me.SpreadsheetCommandBarButtonItem19, Me.SpreadsheetCommandBarButtonItem20})
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.PageCategories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {Me.ChartToolsRibbonPageCategory1, Me.TableToolsRibbonPageCategory1, Me.DrawingToolsRibbonPageCategory1, Me.PictureToolsRibbonPageCategory1, Me.PivotTableToolsRibbonPageCategory1})
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.FileRibbonPage1, Me.HomeRibbonPage1, Me.InsertRibbonPage1, Me.PageLayoutRibbonPage1, Me.FormulasRibbonPage1, Me.DataRibbonPage1, Me.ReviewRibbonPage1, Me.ViewRibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemFontEdit1, Me.RepositoryItemSpreadsheetFontSizeEdit1})
        '
        'SpreadsheetCommandBarButtonItem1
        '
        Me.SpreadsheetCommandBarButtonItem1.CommandName = "FileNew"
        Me.SpreadsheetCommandBarButtonItem1.Name = "SpreadsheetCommandBarButtonItem1"
        '
        'SpreadsheetCommandBarButtonItem2
        '
        Me.SpreadsheetCommandBarButtonItem2.CommandName = "FileOpen"
        Me.SpreadsheetCommandBarButtonItem2.Name = "SpreadsheetCommandBarButtonItem2"
        '
        'SpreadsheetCommandBarButtonItem3
        '
        Me.SpreadsheetCommandBarButtonItem3.CommandName = "FileSave"
        Me.SpreadsheetCommandBarButtonItem3.Name = "SpreadsheetCommandBarButtonItem3"
        '
        'SpreadsheetCommandBarButtonItem4
        '
        Me.SpreadsheetCommandBarButtonItem4.CommandName = "FileSaveAs"
        Me.SpreadsheetCommandBarButtonItem4.Name = "SpreadsheetCommandBarButtonItem4"
        '
        'SpreadsheetCommandBarButtonItem5
        '
        Me.SpreadsheetCommandBarButtonItem5.CommandName = "FileQuickPrint"
        Me.SpreadsheetCommandBarButtonItem5.Name = "SpreadsheetCommandBarButtonItem5"
        '
        'SpreadsheetCommandBarButtonItem6
        '
        Me.SpreadsheetCommandBarButtonItem6.CommandName = "FilePrint"
        Me.SpreadsheetCommandBarButtonItem6.Name = "SpreadsheetCommandBarButtonItem6"
        '
        'SpreadsheetCommandBarButtonItem7
        '
        Me.SpreadsheetCommandBarButtonItem7.CommandName = "FilePrintPreview"
        Me.SpreadsheetCommandBarButtonItem7.Name = "SpreadsheetCommandBarButtonItem7"
        '
        'SpreadsheetCommandBarButtonItem8
        '
        Me.SpreadsheetCommandBarButtonItem8.CommandName = "FileUndo"
        Me.SpreadsheetCommandBarButtonItem8.Name = "SpreadsheetCommandBarButtonItem8"
        '
        'SpreadsheetCommandBarButtonItem9
        '
        Me.SpreadsheetCommandBarButtonItem9.CommandName = "FileRedo"
        Me.SpreadsheetCommandBarButtonItem9.Name = "SpreadsheetCommandBarButtonItem9"
        '
        'SpreadsheetCommandBarButtonItem10
        '
        Me.SpreadsheetCommandBarButtonItem10.CommandName = "FileEncrypt"
        Me.SpreadsheetCommandBarButtonItem10.Name = "SpreadsheetCommandBarButtonItem10"
        '
        'SpreadsheetCommandBarButtonItem11
        '
        Me.SpreadsheetCommandBarButtonItem11.CommandName = "FileShowDocumentProperties"
        Me.SpreadsheetCommandBarButtonItem11.Name = "SpreadsheetCommandBarButtonItem11"
        '
        'SpreadsheetCommandBarButtonItem12
        '
        Me.SpreadsheetCommandBarButtonItem12.CommandName = "PasteSelection"
        Me.SpreadsheetCommandBarButtonItem12.Name = "SpreadsheetCommandBarButtonItem12"
        '
        'SpreadsheetCommandBarButtonItem13
        '
        Me.SpreadsheetCommandBarButtonItem13.CommandName = "CutSelection"
        Me.SpreadsheetCommandBarButtonItem13.Name = "SpreadsheetCommandBarButtonItem13"
        '
        'SpreadsheetCommandBarButtonItem14
        '
        Me.SpreadsheetCommandBarButtonItem14.CommandName = "CopySelection"
        Me.SpreadsheetCommandBarButtonItem14.Name = "SpreadsheetCommandBarButtonItem14"
        '
        'SpreadsheetCommandBarButtonItem15
        '
        Me.SpreadsheetCommandBarButtonItem15.CommandName = "ShowPasteSpecialForm"
        Me.SpreadsheetCommandBarButtonItem15.Name = "SpreadsheetCommandBarButtonItem15"
        '
        'BarButtonGroup1
        '
        Me.BarButtonGroup1.ItemLinks.Add(Me.ChangeFontNameItem1)
        Me.BarButtonGroup1.ItemLinks.Add(Me.ChangeFontSizeItem1)
        Me.BarButtonGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem16)
        Me.BarButtonGroup1.ItemLinks.Add(Me.SpreadsheetCommandBarButtonItem17)
        Me.BarButtonGroup1.Name = "BarButtonGroup1"
        '
        'ChangeFontNameItem1
        '
        Me.ChangeFontNameItem1.Edit = Me.RepositoryItemFontEdit1
        Me.ChangeFontNameItem1.Name = "ChangeFontNameItem1"
        '
        'RepositoryItemFontEdit1
        '
        Me.RepositoryItemFontEdit1.Name = "RepositoryItemFontEdit1"
        '
        'ChangeFontSizeItem1
        '
        Me.ChangeFontSizeItem1.Edit = Me.RepositoryItemSpreadsheetFontSizeEdit1
        Me.ChangeFontSizeItem1.Name = "ChangeFontSizeItem1"
        '
        'RepositoryItemSpreadsheetFontSizeEdit1
        '
        Me.RepositoryItemSpreadsheetFontSizeEdit1.Name = "RepositoryItemSpreadsheetFontSizeEdit1"
        '
        'SpreadsheetCommandBarButtonItem16
        '
        Me.SpreadsheetCommandBarButtonItem16.CommandName = "FormatIncreaseFontSize"
        Me.SpreadsheetCommandBarButtonItem16.Name = "SpreadsheetCommandBarButtonItem16"
        '
        'SpreadsheetCommandBarButtonItem17
        '
        Me.SpreadsheetCommandBarButtonItem17.CommandName = "FormatDecreaseFontSize"
        Me.SpreadsheetCommandBarButtonItem17.Name = "SpreadsheetCommandBarButtonItem17"
        '
        'BarButtonGroup2
        '
        Me.BarButtonGroup2.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem1)
        Me.BarButtonGroup2.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem2)
        Me.BarButtonGroup2.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem3)
        Me.BarButtonGroup2.ItemLinks.Add(Me.SpreadsheetCommandBarCheckItem4)
        Me.BarButtonGroup2.Name = "BarButtonGroup2"
        '
        'SpreadsheetCommandBarCheckItem1
        '
        Me.SpreadsheetCommandBarCheckItem1.CommandName = "FormatFontBold"
        Me.SpreadsheetCommandBarCheckItem1.Name = "SpreadsheetCommandBarCheckItem1"
        '
        'SpreadsheetCommandBarCheckItem2
        '
        Me.SpreadsheetCommandBarCheckItem2.CommandName = "FormatFontItalic"
        Me.SpreadsheetCommandBarCheckItem2.Name = "SpreadsheetCommandBarCheckItem2"
        '
        'SpreadsheetCommandBarCheckItem3
        '
        Me.SpreadsheetCommandBarCheckItem3.CommandName = "FormatFontUnderline"
        Me.SpreadsheetCommandBarCheckItem3.Name = "SpreadsheetCommandBarCheckItem3"
        '
        'SpreadsheetCommandBarCheckItem4
        '
        Me.SpreadsheetCommandBarCheckItem4.CommandName = "FormatFontStrikeout"
        Me.SpreadsheetCommandBarCheckItem4.Name = "SpreadsheetCommandBarCheckItem4"
        '
        'BarButtonGroup3
        '
        Me.BarButtonGroup3.ItemLinks.Add(Me.SpreadsheetCommandBarSubItem1)
        Me.BarButtonGroup3.Name = "BarButtonGroup3"
        '
        'SpreadsheetCommandBarSubItem1
        '
        Me.SpreadsheetCommandBarSubItem1.CommandName = "FormatBordersCommandGroup"
        Me.SpreadsheetCommandBarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem18), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem19), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem20), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem21), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem22), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem23), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem24), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem25), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem26), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem27), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem28), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem29), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem30), New DevExpress.XtraBars.LinkPersistInfo(Me.ChangeBorderLineColorItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.ChangeBorderLineStyleItem1)})
        Me.SpreadsheetCommandBarSubItem1.Name = "SpreadsheetCommandBarSubItem1"
        '
        'SpreadsheetCommandBarButtonItem18
        '
        Me.SpreadsheetCommandBarButtonItem18.CommandName = "FormatBottomBorder"
        Me.SpreadsheetCommandBarButtonItem18.Name = "SpreadsheetCommandBarButtonItem18"
        '
        'SpreadsheetCommandBarButtonItem19
        '
        Me.SpreadsheetCommandBarButtonItem19.CommandName = "FormatTopBorder"
        Me.SpreadsheetCommandBarButtonItem19.Name = "SpreadsheetCommandBarButtonItem19"
        '
        'SpreadsheetCommandBarButtonItem20
        '
        Me.SpreadsheetCommandBarButtonItem20.CommandName = "FormatLeftBorder"
    End Sub
End Class
