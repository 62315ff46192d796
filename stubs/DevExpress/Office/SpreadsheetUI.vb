' Stand-in for DevExpress.XtraSpreadsheet (SpreadsheetControl, its command bar items, ribbon pages and groups): the control holds a workbook (DevExpress.Spreadsheet), the ribbon parts are the Bars stand-in's items.
Imports System.ComponentModel
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon

Namespace DevExpress.XtraSpreadsheet

    ''' <summary>Holds a workbook loaded from and saved to .xlsx; shows the name of its file.</summary>
    Public Class SpreadsheetControl
        Inherits UserControl

        Private ReadOnly _book As New Workbook
        Private _datei As String

        Public Sub New()
            ' Only writes through CellRange raise Geaendert: Value, Formula and Clear. Adding or
            ' renaming sheets, defined names or pictures therefore leaves Modified unchanged here.
            ' In DevExpress any change to the document sets Modified.
            _book.Geaendert = Sub() Modified = True
        End Sub

        ''' <summary>Set when a cell of the document gets a value; loading and saving clear it.</summary>
        Public Property Modified As Boolean
        ''' <summary>
        ''' Nothing in this stub reads this flag. In DevExpress it keeps the user from editing the
        ''' document in the control.
        ''' </summary>
        Public Property [ReadOnly] As Boolean

        Public ReadOnly Property Document As IWorkbook
            Get
                Return _book
            End Get
        End Property

        Public ReadOnly Property ActiveWorksheet As Worksheet
            Get
                Return _book.Worksheets.ActiveWorksheet
            End Get
        End Property

        ''' <summary>
        ''' This always returns True, like Workbook.LoadDocument, and a failed load throws from
        ''' ClosedXML instead. In DevExpress the result tells whether the document was loaded.
        ''' </summary>
        Public Function LoadDocument(fileName As String) As Boolean
            _book.LoadDocument(fileName)
            _datei = fileName
            Modified = False
            Text = IO.Path.GetFileName(fileName)
            Return True
        End Function

        ''' <summary>Saves to the file given, or back to the file it was loaded from.</summary>
        Public Sub SaveDocument(Optional fileName As String = Nothing)
            _book.SaveDocument(If(fileName, _datei))
            Modified = False
        End Sub

        ''' <summary>
        ''' Only the control's Text, the loaded file name, is drawn at the top left. DevExpress
        ''' draws the worksheet with its grid and cells.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Point(4, 4), ForeColor)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraSpreadsheet.Commands

    ''' <summary>
    ''' Only None exists in this stub. The DevExpress enum has a member for each spreadsheet
    ''' command.
    ''' </summary>
    Public Enum SpreadsheetCommandId
        None
    End Enum

End Namespace

Namespace DevExpress.XtraSpreadsheet.Design

    Public Class RepositoryItemSpreadsheetFontSizeEdit : Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox : End Class

End Namespace

Namespace DevExpress.XtraSpreadsheet.UI

    ''' <summary>Ties the command items to a spreadsheet control.</summary>
    Public Class SpreadsheetBarController
        Inherits Component
        Implements ISupportInitialize
        ''' <summary>
        ''' BarItems and Control are only stored here, and BeginInit and EndInit do nothing. No item
        ''' is bound to a command, so clicking one runs nothing. The DevExpress controller connects
        ''' its items to the commands of the spreadsheet control.
        ''' </summary>
        Public ReadOnly Property BarItems As New List(Of BarItem)
        Public Property Control As SpreadsheetControl

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' The command items name their spreadsheet command; without a caption from the resources they show its name.
    Public Class SpreadsheetCommandBarButtonItem
        Inherits BarButtonItem
        Public Property ButtonGroupTag As String
        Private _command As String
        Public Property CommandName As String
            Get
                Return _command
            End Get
            Set(value As String)
                _command = value
                If String.IsNullOrEmpty(Caption) Then Caption = value
            End Set
        End Property
    End Class

    Public Class SpreadsheetCommandBarCheckItem
        Inherits BarCheckItem
        Public Property ButtonGroupTag As String
        Public Property CaptionDependOnUnits As Boolean
        Private _command As String
        Public Property CommandName As String
            Get
                Return _command
            End Get
            Set(value As String)
                _command = value
                If String.IsNullOrEmpty(Caption) Then Caption = value
            End Set
        End Property
    End Class

    Public Class SpreadsheetCommandBarSubItem
        Inherits BarSubItem
        Public Property ButtonGroupTag As String
        Private _command As String
        Public Property CommandName As String
            Get
                Return _command
            End Get
            Set(value As String)
                _command = value
                If String.IsNullOrEmpty(Caption) Then Caption = value
            End Set
        End Property
    End Class

    Public Class SpreadsheetCommandBarButtonGalleryDropDownItem
        Inherits DevExpress.XtraBars.Commands.ControlCommandBarButtonGalleryDropDownItem(Of SpreadsheetControl, Commands.SpreadsheetCommandId)
        Private _command As String
        Public Property CommandName As String
            Get
                Return _command
            End Get
            Set(value As String)
                _command = value
                If String.IsNullOrEmpty(Caption) Then Caption = value
            End Set
        End Property
    End Class

    Public Class SpreadsheetCommandGalleryItem
        Inherits GalleryItem
        Public Property CommandName As String
        Public Property AlwaysUpdateDescription As Boolean
        Public Property CaptionAsValue As Boolean
        Public Property IsEmptyHint As Boolean
    End Class

    Public Class SpreadsheetCommandGalleryItemGroup
        Inherits GalleryItemGroup
        Public Property CommandName As String
    End Class

    Public Class SpreadsheetRibbonPageCategory
        Inherits RibbonPageCategory
        ''' <summary>
        ''' Control is only stored here, so the category and its subclasses below are never shown or
        ''' hidden by this stub. In DevExpress a contextual category appears when the control's
        ''' selection holds a matching object, such as a chart for the chart tools.
        ''' </summary>
        Public Property Control As SpreadsheetControl
    End Class

    ' Items the designer creates with their own kind.
    Public Class RenameTableItemCaption : Inherits BarItem : End Class
    Public Class ChangeFontColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeCellFillColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeBorderLineColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeSheetTabColorItem : Inherits BarButtonItem : End Class
    Public Class ChangeBorderLineStyleItem : Inherits BarButtonItem : End Class
    Public Class GalleryFormatAsTableItem : Inherits BarButtonItem : End Class
    Public Class ChangeFontNameItem : Inherits BarEditItem : End Class
    Public Class ChangeFontSizeItem : Inherits BarEditItem : End Class
    Public Class ChangeNumberFormatItem : Inherits BarEditItem : End Class
    Public Class RenameTableItem : Inherits BarEditItem : End Class
    Public Class DefinedNameListItem : Inherits BarEditItem : End Class
    Public Class FunctionsFinancialItem : Inherits BarSubItem : End Class
    Public Class FunctionsLogicalItem : Inherits BarSubItem : End Class
    Public Class FunctionsTextItem : Inherits BarSubItem : End Class
    Public Class FunctionsDateAndTimeItem : Inherits BarSubItem : End Class
    Public Class FunctionsLookupAndReferenceItem : Inherits BarSubItem : End Class
    Public Class FunctionsMathAndTrigonometryItem : Inherits BarSubItem : End Class
    Public Class FunctionsStatisticalItem : Inherits BarSubItem : End Class
    Public Class FunctionsEngineeringItem : Inherits BarSubItem : End Class
    Public Class FunctionsInformationItem : Inherits BarSubItem : End Class
    Public Class FunctionsCompatibilityItem : Inherits BarSubItem : End Class
    Public Class FunctionsWebItem : Inherits BarSubItem : End Class
    Public Class PageSetupPaperKindItem : Inherits BarSubItem : End Class
    Public Class GalleryChangeStyleItem : Inherits RibbonGalleryBarItem : End Class
    Public Class GalleryChartLayoutItem : Inherits RibbonGalleryBarItem : End Class
    Public Class GalleryChartStyleItem : Inherits RibbonGalleryBarItem : End Class
    Public Class GalleryTableStylesItem : Inherits RibbonGalleryBarItem : End Class
    Public Class GalleryPivotStylesItem : Inherits RibbonGalleryBarItem : End Class

    ' Ribbon pages, their groups and the contextual categories.
    Public Class HomeRibbonPage : Inherits RibbonPage : End Class
    Public Class InsertRibbonPage : Inherits RibbonPage : End Class
    Public Class PageLayoutRibbonPage : Inherits RibbonPage : End Class
    Public Class FormulasRibbonPage : Inherits RibbonPage : End Class
    Public Class DataRibbonPage : Inherits RibbonPage : End Class
    Public Class ReviewRibbonPage : Inherits RibbonPage : End Class
    Public Class ViewRibbonPage : Inherits RibbonPage : End Class
    Public Class FileRibbonPage : Inherits RibbonPage : End Class
    Public Class ChartsDesignRibbonPage : Inherits RibbonPage : End Class
    Public Class ChartsLayoutRibbonPage : Inherits RibbonPage : End Class
    Public Class ChartsFormatRibbonPage : Inherits RibbonPage : End Class
    Public Class TableToolsDesignRibbonPage : Inherits RibbonPage : End Class
    Public Class DrawingFormatRibbonPage : Inherits RibbonPage : End Class
    Public Class PictureFormatRibbonPage : Inherits RibbonPage : End Class
    Public Class PivotTableAnalyzeRibbonPage : Inherits RibbonPage : End Class
    Public Class PivotTableDesignRibbonPage : Inherits RibbonPage : End Class
    Public Class AlignmentRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ArrangeRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class CellsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ChangesRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ChartsDesignDataRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ChartsDesignLayoutsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ChartsDesignLocationRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ChartsDesignStylesRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ChartsDesignTypeRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ChartsFormatArrangeRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ChartsLayoutAnalysisRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ChartsLayoutAxesRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ChartsLayoutLabelsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ChartsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ClipboardRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class CommentsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class CommonRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class DataToolsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class DrawingFormatArrangeRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class EditingRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class FontRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class FormulaAuditingRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class FormulaCalculationRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class FormulaDefinedNamesRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class FunctionLibraryRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class IllustrationsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class InfoRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class LinksRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class NumberRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class OutlineRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PageSetupPrintRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PageSetupRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PageSetupShowRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PictureFormatArrangeRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PivotTableAnalyzeActionsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PivotTableAnalyzeActiveFieldRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PivotTableAnalyzeCalculationsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PivotTableAnalyzeDataRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PivotTableAnalyzeGroupRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PivotTableAnalyzePivotTableRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PivotTableAnalyzeShowRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PivotTableDesignLayoutRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PivotTableDesignPivotTableStyleOptionsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class PivotTableDesignPivotTableStylesRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ShowRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class SortAndFilterRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class StylesRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class SymbolsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TablePropertiesRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TableStyleOptionsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TableStylesRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TableToolsRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TablesRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class WindowRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ZoomRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class ChartToolsRibbonPageCategory : Inherits SpreadsheetRibbonPageCategory : End Class
    Public Class TableToolsRibbonPageCategory : Inherits SpreadsheetRibbonPageCategory : End Class
    Public Class DrawingToolsRibbonPageCategory : Inherits SpreadsheetRibbonPageCategory : End Class
    Public Class PictureToolsRibbonPageCategory : Inherits SpreadsheetRibbonPageCategory : End Class
    Public Class PivotTableToolsRibbonPageCategory : Inherits SpreadsheetRibbonPageCategory : End Class

End Namespace
