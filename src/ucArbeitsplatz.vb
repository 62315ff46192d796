' Declares the controls, data components and dialogs of a DevExpress-based user control as
' designer-created fields, along with a few private state fields and Win32 window functions. The
' grid and tree-list columns, repository editors, bar items and binding objects are declared
' WithEvents, so their events can be wired through Handles clauses. The Win32 declarations,
' together with SW_RESTORE and SW_SHOW, cover finding a top-level window, testing whether it is
' minimized, showing it and bringing it to the front.
Option Explicit On

Imports DevExpress.Data.ObjectLinq
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports System

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucArbeitsplatz
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new instance to one moves any Handles-bound
    ''' event handlers to that new instance.
    ''' </summary>
    Friend WithEvents colletzteAenderung_AH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprozent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGroupCaptionName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an editor template that a column references, so a single item can serve
    ''' the cells of several columns.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckedComboBoxEditQ As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents XtraTabbedMdiManager1 As DevExpress.XtraTabbedMdi.XtraTabbedMdiManager
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEditQ As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEditD As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEditF As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    ''' <summary>
    ''' The BarManager places its bars into the four dock controls that follow, one for each edge of
    ''' the user control.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItemDeleteFile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The table adapter fills the typed Arbeitshilfen_Ablage table, and the binding source sits
    ''' between that data and the controls bound to it.
    ''' </summary>
    Friend WithEvents ArbeitshilfenAblageBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Arbeitshilfen_AblageTableAdapter As TELTANORDataSetTableAdapters.Arbeitshilfen_AblageTableAdapter
    Friend WithEvents DragDropEvents1 As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents BarButtonItemNodeDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colID_Index As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colID_Parent As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colDateiname1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItemAnhangLöschen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAnhangOpen As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can touch controls
    ''' without Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ImageCollection2 As DevExpress.Utils.ImageCollection
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemFreigabe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDurchsicht As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemQS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colistSTD As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents BarButtonItemRename As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKontrolleAktu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents XtraSaveFileDialog1 As DevExpress.XtraEditors.XtraSaveFileDialog
    Friend WithEvents PrintDialog1 As Windows.Forms.PrintDialog
    Friend WithEvents XtraFolderBrowserDialog1 As DevExpress.XtraEditors.XtraFolderBrowserDialog
    Friend WithEvents ImageListTreeList As ImageList

    ' die Variale gibt an, ob das Panel in der Benutzung ist
    ' Name des Benutzten Modus

    ' Variable für Auto-Refresh
    Private _helper As RefreshHelper

    ''' <summary>
    ''' A GridHitInfo records which grid element lay under a tested point; this field stays Nothing
    ''' until it is assigned.
    ''' </summary>
    Private downHitInfo As GridHitInfo

    ''' <summary>
    ''' The array is Nothing until assigned, so test it before reading its length or indexing it.
    ''' </summary>
    Private myFiles() As String

    Private _KlickedNode As TreeListNode
    Private myTreeListViewState As TreeListViewState

    ''' <summary>
    ''' In the Win32 ShowWindow call, 9 restores a minimized or maximized window to its former size
    ''' and position.
    ''' </summary>
    Public Const SW_RESTORE As Integer = 9

    ''' <summary>
    ''' In the Win32 ShowWindow call, 5 activates the window and shows it at its current size and
    ''' position.
    ''' </summary>
    Public Const SW_SHOW As Integer = 5

    ''' <summary>
    ''' Returns nonzero when the window was brought to the foreground; Windows can refuse the
    ''' request under its foreground-lock rules.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SetForegroundWindow", ExactSpelling:=True, CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True)> _
    Public Shared Function SetForegroundWindow(ByVal hwnd As Integer) As Integer
    End Function

    ''' <summary>
    ''' Auto resolves to the Unicode FindWindowW on current Windows. A Nothing class name matches
    ''' any class, and the result is 0 when no top-level window matches.
    ''' </summary>
    Public Declare Auto Function FindWindow Lib "user32.dll" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer

    ''' <summary>
    ''' Returns True when the window is minimized, which is the case where SW_RESTORE rather than
    ''' SW_SHOW brings it back to its former size.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="IsIconic", ExactSpelling:=True, CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True)> _
    Public Shared Function IsIconic(ByVal hwnd As Integer) As Boolean
    End Function

    ''' <summary>
    ''' The return value says whether the window was visible before the call, not whether the call
    ''' succeeded.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="ShowWindow", ExactSpelling:=True, CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True)> _
    Public Shared Function ShowWindow(ByVal hwnd As Integer, ByVal nCmdShow As Integer) As Integer
    End Function
End Class
