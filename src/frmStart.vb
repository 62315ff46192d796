' Holds the shared state of the start form. The logged-in user, the license and server-check
' objects are Shared, so every frmStart instance sees the same value. The panel user controls,
' refresh flags, worker-thread handles and working-paper lists are per-instance. Alongside them
' sit the ribbon and popup-menu controls, plus two user32 imports for window focus and messaging.
' Excel is imported under an alias, so its types are written as Excel.X, while Word types are
' usable unqualified; the two namespaces share some type names, such as Application.
Imports System.Threading
Imports System.Math
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Word
Imports System.ComponentModel
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors

Partial Public Class frmStart
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Formular-Start und Laden"

    ''' <summary>
    ''' Shared fields exist once per process rather than once per form, so they can be read as
    ''' frmStart.angemeldeterBenutzer without a form reference. They stay Nothing until some code
    ''' assigns them.
    ''' </summary>
    Public Shared angemeldeterBenutzer As Benutzer
    Public Shared TELTANORLizenz As Lizenzverwaltung
    Public Shared TELTANORServer As ServerCheck

    ''' <summary>
    ''' Each panel control reference starts as Nothing, so code must create and assign it before
    ''' touching its members.
    ''' </summary>
    Private AnzeigeArbeitsplatz As ucArbeitsplatz
    Private AnzeigePapierkorb As ucPapierkorb

    Private AnzeigeMandantenListe As ucMandantenliste
    Private AnzeigeBenutzerListe As ucBenutzerliste
    Private AnzeigeRollenListe As ucRollenliste
    Private AnzeigeHandbuch As ucHandbuch
    Private AnzeigeEigenePraxisListe As ucEigenePraxisListe
    Private AnzeigeArbeitsplatzHandbuch As ucArbeitsplatzHandbuch

    ''' <summary>
    ''' Public and False by default; any code holding the form can read or change it, and changing
    ''' it runs no code by itself.
    ''' </summary>
    Public AnzeigeGeladen As Boolean
    ''' <summary>
    ''' Private flag, False until set.
    ''' </summary>
    Private inDBspeichern As Boolean

#End Region

#Region "Word- und Excelinstanzen"

    'Word- und Excelinstanzen

#End Region

#Region "Benutzeroberfläche"


    ''' <summary>
    ''' These Public flags are plain fields with no property logic, so setting one only takes effect
    ''' where other code reads it. They all start False.
    ''' </summary>
    Public AHAnzeigeRefresh As Boolean
    Public AHAnzeigeINDRefresh As Boolean
    Public AHAnzeigeModulINDRefresh As Boolean
    Public neuerthreadModulHandbuchINDRefresh As Boolean
    Public MandantWechselStarten As Boolean

#End Region

#Region "Threadverwaltung"
    ''' <summary>
    ''' Dim at class level declares Private fields. Each holds only a Thread reference and is
    ''' Nothing until a thread object is assigned; a Thread does not run until its Start method is
    ''' called.
    ''' </summary>
    Dim neuerthread As System.Threading.Thread
    Dim neuerthreadAH As System.Threading.Thread
    Dim neuerthreadModulIND As System.Threading.Thread
    Dim neuerthreadModulHandbuchIND As System.Threading.Thread
    Dim neuerthreadSavebyClosing As System.Threading.Thread
#End Region

#Region "Arbeitshilfen"
    ''' <summary>
    ''' Private Booleans that default to False.
    ''' </summary>
    Private _meineAntwort As Boolean
    Private _SaveFormular As Boolean

    ''' <summary>
    ''' These lists are Nothing until assigned, so calling Add or For Each on one before it is
    ''' created throws a NullReferenceException.
    ''' </summary>
    Public meineArbeitshilfen As List(Of TELTANOR.Arbeitspapier)
    Public meineArbeitshilfenausModul As List(Of TELTANOR.ArbeitspapierModul)
    Public meineArbeitshilfenausModulIND As List(Of TELTANOR.ArbeitspapierModulIND)
    Public meineArbeitshilfenausModulHandbuchIND As List(Of TELTANOR.ArbeitspapierModulHandbuchIND)

#End Region

    ''' <summary>
    ''' Private Thread references, Nothing until assigned, like the fields in the thread region
    ''' above.
    ''' </summary>
    Dim neuerthreadConnection As System.Threading.Thread
    Dim neuerthreadloginstart As System.Threading.Thread

    ''' <summary>
    ''' &amp;H8 and &amp;H7 are the Win32 message identifiers for a window losing and gaining
    ''' keyboard focus. They fit the wMsg parameter of the SendMessage import below.
    ''' </summary>
    Private Const WM_KILLFOCUS As Integer = &H8
    Private Const WM_SETFOCUS As Integer = &H7

    ''' <summary>
    ''' Private list that is Nothing until assigned.
    ''' </summary>
    Private arrFTPpass As List(Of String)

    ''' <summary>
    ''' Container in the Windows Forms designer pattern; components added to it can be disposed
    ''' together when the form is disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a new object to such a
    ''' field detaches those handlers from the old object and attaches them to the new one. Friend
    ''' limits access to this assembly.
    ''' </summary>
    Friend WithEvents RibbonPageEigenePraxis As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItemAnmeldenEigenePraxis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ribbonPageGroupAnmeldenEigenePraxisModus As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItemVerwaltungEigenePraxis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAnhangOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAnhangDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupAnhangMenu As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItemAbmeldenEigenePraxis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemJahrAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem26 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemLogo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVerwaltungEPBearbeiten As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenuVerwaltungEigenePraxisListe As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem28 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNewYear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAPExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAPPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAExp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenuVerwaltungBenutzer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem29 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem32 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem33 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem34 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem35 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem36 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem37 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenuVerwaltungMandanten As DevExpress.XtraBars.PopupMenu
    Friend WithEvents PopupMenuVerwaltungRollen As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem38 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem39 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem40 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEigenesPassswort As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Like the other WithEvents fields, this is Nothing until assigned, and its Handles-bound
    ''' events only fire once an object is in place.
    ''' </summary>
    Friend WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents PopupMenuArbeitsplatzMultiselect As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem41 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem42 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem43 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenuPapierkorbMultiselect As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem44 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem45 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem46 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenuVerwaltungArbeitsplatz As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem47 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem48 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenuArbeitsplatzTreelist As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem49 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem50 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDruckeListe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem51 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem8 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem52 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem53 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem54 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem55 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportAltsystem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem56 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem57 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemIMPORTSTD As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Declared as a Sub, so the BOOL result of SetForegroundWindow is discarded and a refused
    ''' foreground change goes unnoticed. The window handle is passed as an Integer.
    ''' </summary>
    Public Declare Sub SetForegroundWindow Lib "user32.dll" (ByVal hwnd As Integer)
    ''' <summary>
    ''' Binds to the ANSI entry point SendMessageA. SendMessage is synchronous: it returns only
    ''' after the target window procedure has handled the message, and its IntPtr result is that
    ''' procedure's return value.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
End Class
