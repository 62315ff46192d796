Partial Class frmStart
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStart))
        Me.ribbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItemAnmelden = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOHB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBILMOG_JAP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBILMOG_JAE = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBILMOG_KAP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMandantWechseln = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEigenePraxis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBenutzer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMandanten = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHomepage = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFernwartung = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemInformationen = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemLizenzverwaltung = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEinstellungen = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOnlineUpdate = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAbmelden = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBedienungsanleitung = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.Ko = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem5 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemInhaltÄnderungen = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem6 = New DevExpress.XtraBars.BarSubItem()
        Me.Organisationshandbuch = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVerwaltungOHB = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAssJahresübernahme = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMABV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRolle = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVerwaltungJAP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVerwaltungJAE = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVerwaltungKAP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVerwaltungMABV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAssMandant = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAssBenutzer = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAssImport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAssFolgeauftrag = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemArbeitsplatz = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPapierkorb = New DevExpress.XtraBars.BarButtonItem()
        Me.BarListItem1 = New DevExpress.XtraBars.BarListItem()
        Me.BarEditItemJahr = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItemRefredhList = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarButtonItemCheckOut = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCheckIn = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemListCheck = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAPDel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRename = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem7 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemAPF = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAPD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAPQ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCustomerNew = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRefreshCustomerList = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAktu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAPINDDel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUserNew = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRefreshUserList = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRollListRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRolleNeu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPraxis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAnmeldenEigenePraxis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVerwaltungEigenePraxis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAbmeldenEigenePraxis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemJahrAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem26 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemLogo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAPExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAPPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEigenesPassswort = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem41 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem42 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem43 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem45 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem46 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem47 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem48 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem49 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem50 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDruckeListe = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem51 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem8 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem52 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem53 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem54 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem55 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportAltsystem = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem56 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem57 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIMPORTSTD = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonCatPageRolleBearbeiten = New DevExpress.XtraBars.Ribbon.RibbonPageCategory()
        Me.RibbonPageRolleBearbeiten = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibboncatPageBenutzerBearbeiten = New DevExpress.XtraBars.Ribbon.RibbonPageCategory()
        Me.RibbonPageBenutzerBearbeiten = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibboncatPageMandantBearbeiten = New DevExpress.XtraBars.Ribbon.RibbonPageCategory()
        Me.RibbonPageMandantBearbeiten = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageCategoryEigenePraxis = New DevExpress.XtraBars.Ribbon.RibbonPageCategory()
        Me.RibbonPageEigenePraxis = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ribbonPageAnmeldung = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.ribbonPageGroupAnmeldenMandantenmodus = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ribbonPageGroupAnmeldenEigenePraxisModus = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ribbonPageMobilesArbeiten = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageArbeitsplatz = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroupAnsicht = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupHandbücher = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupEigenePraxis = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupArbeitsplatzMandan = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageVerwaltung = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroupVerwaltungModule = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageHilfe = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageInfo = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControlStart = New DevExpress.XtraEditors.PanelControl()
        Me.LabelTELTANOR = New System.Windows.Forms.Label()
        Me.LabelFARRRALRETEC = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItemAPRe = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAPDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAnhangOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAnhangDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVerwaltungEPBearbeiten = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNewYear = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAExp = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem33 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem34 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem35 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem36 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem37 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem38 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem39 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem40 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem44 = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenuPapierkorb = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenuArbeitsplatz = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenuINDArbeitsplatz = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupAnhangMenu = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenuVerwaltungEigenePraxisListe = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenuVerwaltungBenutzer = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenuVerwaltungMandanten = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenuVerwaltungRollen = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        Me.PopupMenuArbeitsplatzMultiselect = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenuPapierkorbMultiselect = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenuVerwaltungArbeitsplatz = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenuArbeitsplatzTreelist = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.ribbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControlStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlStart.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuPapierkorb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuArbeitsplatz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuINDArbeitsplatz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupAnhangMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuVerwaltungEigenePraxisListe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuVerwaltungBenutzer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuVerwaltungMandanten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuVerwaltungRollen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuArbeitsplatzMultiselect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuPapierkorbMultiselect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuVerwaltungArbeitsplatz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuArbeitsplatzTreelist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ribbonControl1
        '
        Me.ribbonControl1.AllowKeyTips = False
        Me.ribbonControl1.AllowMdiChildButtons = False
        Me.ribbonControl1.AllowMinimizeRibbon = False
        Me.ribbonControl1.AllowTrimPageText = False
        Me.ribbonControl1.ExpandCollapseItem.Id = 0
        Me.ribbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ribbonControl1.ExpandCollapseItem, Me.ribbonControl1.SearchEditItem, Me.BarButtonItemAnmelden, Me.BarButtonItemOHB, Me.BarButtonItemBILMOG_JAP, Me.BarButtonItemBILMOG_JAE, Me.BarButtonItemBILMOG_KAP, Me.BarButtonItemMandantWechseln, Me.BarButtonItemEigenePraxis, Me.BarButtonItemBenutzer, Me.BarButtonItemMandanten, Me.BarButtonItemHomepage, Me.BarButtonItemFernwartung, Me.BarButtonItemInformationen, Me.BarButtonItemLizenzverwaltung, Me.BarButtonItemEinstellungen, Me.BarButtonItemOnlineUpdate, Me.BarButtonItemAbmelden, Me.BarButtonItemBedienungsanleitung, Me.BarButtonItem13, Me.Ko, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarSubItemInhaltÄnderungen, Me.BarButtonItemVerwaltungOHB, Me.BarButtonItemAssJahresübernahme, Me.BarButtonItemMABV, Me.BarButtonItemRolle, Me.BarButtonItemVerwaltungJAP, Me.BarButtonItemVerwaltungJAE, Me.BarButtonItemVerwaltungKAP, Me.BarButtonItemVerwaltungMABV, Me.BarButtonItemAssMandant, Me.BarButtonItemAssBenutzer, Me.BarButtonItemAssImport, Me.BarButtonItemAssFolgeauftrag, Me.BarButtonItem1, Me.BarButtonItemArbeitsplatz, Me.BarButtonItemPapierkorb, Me.BarListItem1, Me.BarEditItemJahr, Me.BarButtonItemRefredhList, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarSubItem1, Me.BarEditItem1, Me.BarSubItem5, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarButtonItem10, Me.BarButtonItem11, Me.BarButtonItem12, Me.BarButtonItem16, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarButtonItem20, Me.BarSubItem6, Me.Organisationshandbuch, Me.BarButtonItem21, Me.BarButtonItem22, Me.BarButtonItem23, Me.BarButtonItem24, Me.BarButtonItem25, Me.BarButtonItemCheckOut, Me.BarButtonItemCheckIn, Me.BarButtonItemRefresh, Me.BarButtonItemListCheck, Me.BarButtonItemAPDel, Me.BarButtonItemRename, Me.BarSubItem7, Me.BarButtonItemAPF, Me.BarButtonItemAPD, Me.BarButtonItemAPQ, Me.BarButtonItem30, Me.BarButtonItemCustomerNew, Me.BarButtonItemRefreshCustomerList, Me.BarButtonItemAktu, Me.BarButtonItemAPINDDel, Me.BarButtonItem27, Me.BarButtonItemUserNew, Me.BarButtonItemRefreshUserList, Me.BarButtonItemRollListRefresh, Me.BarButtonItemRolleNeu, Me.BarButtonItemPraxis, Me.BarButtonItemAnmeldenEigenePraxis, Me.BarButtonItemVerwaltungEigenePraxis, Me.BarButtonItemAbmeldenEigenePraxis, Me.BarButtonItem4, Me.BarButtonItemJahrAdd, Me.BarButtonItem26, Me.BarButtonItemLogo, Me.BarButtonItemAPExport, Me.BarButtonItemAPPrint, Me.BarButtonItemEigenesPassswort, Me.BarButtonItem41, Me.BarButtonItem42, Me.BarButtonItem43, Me.BarButtonItem45, Me.BarButtonItem46, Me.BarButtonItem47, Me.BarButtonItem48, Me.BarButtonItem49, Me.BarButtonItem50, Me.BarButtonItemDruckeListe, Me.BarButtonItem51, Me.BarSubItem8, Me.BarButtonItem52, Me.BarButtonItem53, Me.BarButtonItem54, Me.BarButtonItem55, Me.BarButtonItemImportAltsystem, Me.BarButtonItem56, Me.BarButtonItem57, Me.BarButtonItemIMPORTSTD})
        Me.ribbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.ribbonControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.ribbonControl1.MaxItemId = 120
        Me.ribbonControl1.Name = "ribbonControl1"
        Me.ribbonControl1.OptionsMenuMinWidth = 495
        Me.ribbonControl1.PageCategories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {Me.RibbonCatPageRolleBearbeiten, Me.RibboncatPageBenutzerBearbeiten, Me.RibboncatPageMandantBearbeiten, Me.RibbonPageCategoryEigenePraxis})
        Me.ribbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.ribbonPageAnmeldung, Me.ribbonPageMobilesArbeiten, Me.RibbonPageArbeitsplatz, Me.RibbonPageVerwaltung, Me.RibbonPageHilfe, Me.RibbonPageInfo})
        Me.ribbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1, Me.RepositoryItemTextEdit1})
        Me.ribbonControl1.RibbonCaptionAlignment = DevExpress.XtraBars.Ribbon.RibbonCaptionAlignment.Right
        Me.ribbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.ribbonControl1.Size = New System.Drawing.Size(2235, 231)
        Me.ribbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarButtonItemAnmelden
        '
        Me.BarButtonItemAnmelden.Caption = "Anmelden"
        Me.BarButtonItemAnmelden.Id = 1
        Me.BarButtonItemAnmelden.ImageOptions.SvgImage = My.Resources.Resources.security_key
        Me.BarButtonItemAnmelden.Name = "BarButtonItemAnmelden"
        '
        'BarButtonItemOHB
        '
        Me.BarButtonItemOHB.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemOHB.Caption = "OHB"
        Me.BarButtonItemOHB.Id = 2
        Me.BarButtonItemOHB.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOHB.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemOHB.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemOHB.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemOHB.Name = "BarButtonItemOHB"
        Me.BarButtonItemOHB.Tag = "OHB"
        '
        'BarButtonItemBILMOG_JAP
        '
        Me.BarButtonItemBILMOG_JAP.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemBILMOG_JAP.Caption = "JAP"
        Me.BarButtonItemBILMOG_JAP.Id = 3
        Me.BarButtonItemBILMOG_JAP.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemBILMOG_JAP.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemBILMOG_JAP.Name = "BarButtonItemBILMOG_JAP"
        Me.BarButtonItemBILMOG_JAP.Tag = "BILMOG_JAP"
        '
        'BarButtonItemBILMOG_JAE
        '
        Me.BarButtonItemBILMOG_JAE.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemBILMOG_JAE.Caption = "JAE"
        Me.BarButtonItemBILMOG_JAE.Id = 4
        Me.BarButtonItemBILMOG_JAE.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemBILMOG_JAE.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemBILMOG_JAE.Name = "BarButtonItemBILMOG_JAE"
        Me.BarButtonItemBILMOG_JAE.Tag = "BILMOG_JAE"
        '
        'BarButtonItemBILMOG_KAP
        '
        Me.BarButtonItemBILMOG_KAP.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemBILMOG_KAP.Caption = "KAP"
        Me.BarButtonItemBILMOG_KAP.Id = 5
        Me.BarButtonItemBILMOG_KAP.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBILMOG_KAP.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBILMOG_KAP.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemBILMOG_KAP.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemBILMOG_KAP.Name = "BarButtonItemBILMOG_KAP"
        Me.BarButtonItemBILMOG_KAP.Tag = "KAP"
        '
        'BarButtonItemMandantWechseln
        '
        Me.BarButtonItemMandantWechseln.Caption = "Mandant wechseln"
        Me.BarButtonItemMandantWechseln.Id = 6
        Me.BarButtonItemMandantWechseln.ImageOptions.Image = My.Resources.Resources.bocustomer_16x16
        Me.BarButtonItemMandantWechseln.ImageOptions.LargeImage = My.Resources.Resources.bocustomer_32x32
        Me.BarButtonItemMandantWechseln.Name = "BarButtonItemMandantWechseln"
        '
        'BarButtonItemEigenePraxis
        '
        Me.BarButtonItemEigenePraxis.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemEigenePraxis.Caption = "Eigene Praxis"
        Me.BarButtonItemEigenePraxis.Id = 7
        Me.BarButtonItemEigenePraxis.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEigenePraxis.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEigenePraxis.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemEigenePraxis.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemEigenePraxis.Name = "BarButtonItemEigenePraxis"
        Me.BarButtonItemEigenePraxis.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemBenutzer
        '
        Me.BarButtonItemBenutzer.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemBenutzer.Caption = "Benutzer"
        Me.BarButtonItemBenutzer.Id = 8
        Me.BarButtonItemBenutzer.ImageOptions.Image = My.Resources.Resources.usergroup_16x16
        Me.BarButtonItemBenutzer.ImageOptions.LargeImage = My.Resources.Resources.usergroup_32x32
        Me.BarButtonItemBenutzer.Name = "BarButtonItemBenutzer"
        '
        'BarButtonItemMandanten
        '
        Me.BarButtonItemMandanten.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemMandanten.Caption = "Mandanten"
        Me.BarButtonItemMandanten.Id = 9
        Me.BarButtonItemMandanten.ImageOptions.Image = My.Resources.Resources.team_16x16
        Me.BarButtonItemMandanten.ImageOptions.LargeImage = My.Resources.Resources.team_32x32
        Me.BarButtonItemMandanten.Name = "BarButtonItemMandanten"
        '
        'BarButtonItemHomepage
        '
        Me.BarButtonItemHomepage.Caption = "Homepage"
        Me.BarButtonItemHomepage.Id = 10
        Me.BarButtonItemHomepage.ImageOptions.Image = My.Resources.Resources.bolocalization_16x16
        Me.BarButtonItemHomepage.ImageOptions.LargeImage = My.Resources.Resources.bolocalization_32x32
        Me.BarButtonItemHomepage.Name = "BarButtonItemHomepage"
        '
        'BarButtonItemFernwartung
        '
        Me.BarButtonItemFernwartung.Caption = "Fernwartung"
        Me.BarButtonItemFernwartung.Id = 11
        Me.BarButtonItemFernwartung.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFernwartung.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemFernwartung.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemFernwartung.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemFernwartung.Name = "BarButtonItemFernwartung"
        '
        'BarButtonItemInformationen
        '
        Me.BarButtonItemInformationen.Caption = "Informationen"
        Me.BarButtonItemInformationen.Id = 12
        Me.BarButtonItemInformationen.ImageOptions.Image = CType(resources.GetObject("BarButtonItemInformationen.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemInformationen.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemInformationen.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemInformationen.Name = "BarButtonItemInformationen"
        '
        'BarButtonItemLizenzverwaltung
        '
        Me.BarButtonItemLizenzverwaltung.Caption = "Lizenzverwaltung"
        Me.BarButtonItemLizenzverwaltung.Id = 13
        Me.BarButtonItemLizenzverwaltung.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemLizenzverwaltung.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemLizenzverwaltung.Name = "BarButtonItemLizenzverwaltung"
        '
        'BarButtonItemEinstellungen
        '
        Me.BarButtonItemEinstellungen.Caption = "Einstellungen"
        Me.BarButtonItemEinstellungen.Id = 14
        Me.BarButtonItemEinstellungen.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEinstellungen.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEinstellungen.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemEinstellungen.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemEinstellungen.Name = "BarButtonItemEinstellungen"
        '
        'BarButtonItemOnlineUpdate
        '
        Me.BarButtonItemOnlineUpdate.Caption = "Online Update"
        Me.BarButtonItemOnlineUpdate.Id = 15
        Me.BarButtonItemOnlineUpdate.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOnlineUpdate.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemOnlineUpdate.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemOnlineUpdate.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemOnlineUpdate.Name = "BarButtonItemOnlineUpdate"
        '
        'BarButtonItemAbmelden
        '
        Me.BarButtonItemAbmelden.Caption = "Abmelden"
        Me.BarButtonItemAbmelden.Id = 16
        Me.BarButtonItemAbmelden.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAbmelden.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAbmelden.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAbmelden.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAbmelden.Name = "BarButtonItemAbmelden"
        Me.BarButtonItemAbmelden.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemBedienungsanleitung
        '
        Me.BarButtonItemBedienungsanleitung.Caption = "Handbuch"
        Me.BarButtonItemBedienungsanleitung.Id = 17
        Me.BarButtonItemBedienungsanleitung.ImageOptions.Image = CType(resources.GetObject("BarButtonItemBedienungsanleitung.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemBedienungsanleitung.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemBedienungsanleitung.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemBedienungsanleitung.Name = "BarButtonItemBedienungsanleitung"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "BarButtonItem13"
        Me.BarButtonItem13.Id = 18
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'Ko
        '
        Me.Ko.Caption = "Versionsüberblick"
        Me.Ko.Id = 19
        Me.Ko.ImageOptions.LargeImage = CType(resources.GetObject("Ko.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.Ko.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem7), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1)})
        Me.Ko.Name = "Ko"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Organisationshandbuch 2024"
        Me.BarButtonItem2.Id = 43
        Me.BarButtonItem2.ImageOptions.Image = My.Resources.Resources.Book_Blue_32_h_p
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Jahresabschlussprüfung 2024"
        Me.BarButtonItem3.Id = 44
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Jahresabschlusserstellung 2024"
        Me.BarButtonItem5.Id = 45
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Konzernsbschlussprüfung 2024"
        Me.BarButtonItem6.Id = 46
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Makler und Bauträgerverordnung 2024"
        Me.BarButtonItem7.Id = 47
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Historie"
        Me.BarSubItem1.Id = 48
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem5)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarSubItem5
        '
        Me.BarSubItem5.Caption = "2023"
        Me.BarSubItem5.Id = 50
        Me.BarSubItem5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem8), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem9), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem10), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem11), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem12)})
        Me.BarSubItem5.Name = "BarSubItem5"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Organisationshandbuch"
        Me.BarButtonItem8.Id = 51
        Me.BarButtonItem8.ImageOptions.Image = CType(resources.GetObject("BarButtonItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Jahresabschlussprüfung"
        Me.BarButtonItem9.Id = 52
        Me.BarButtonItem9.ImageOptions.Image = CType(resources.GetObject("BarButtonItem9.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Jahresabschlusserstellung"
        Me.BarButtonItem10.Id = 53
        Me.BarButtonItem10.ImageOptions.Image = CType(resources.GetObject("BarButtonItem10.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Konzernabschlussprüfung"
        Me.BarButtonItem11.Id = 54
        Me.BarButtonItem11.ImageOptions.Image = CType(resources.GetObject("BarButtonItem11.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Makler und Bauträgerverordnung"
        Me.BarButtonItem12.Id = 55
        Me.BarButtonItem12.ImageOptions.Image = CType(resources.GetObject("BarButtonItem12.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Inhalt Änderungen"
        Me.BarButtonItem14.Id = 20
        Me.BarButtonItem14.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem14.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "BarButtonItem15"
        Me.BarButtonItem15.Id = 21
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarSubItemInhaltÄnderungen
        '
        Me.BarSubItemInhaltÄnderungen.Caption = "Inhalt Änderungen"
        Me.BarSubItemInhaltÄnderungen.Id = 22
        Me.BarSubItemInhaltÄnderungen.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemInhaltÄnderungen.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItemInhaltÄnderungen.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem16), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem17), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem18), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem19), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem20), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem6)})
        Me.BarSubItemInhaltÄnderungen.Name = "BarSubItemInhaltÄnderungen"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Organisationshandbuch 2024"
        Me.BarButtonItem16.Id = 56
        Me.BarButtonItem16.ImageOptions.Image = CType(resources.GetObject("BarButtonItem16.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = "Jahreabschlussprüfung 2024"
        Me.BarButtonItem17.Id = 57
        Me.BarButtonItem17.ImageOptions.Image = CType(resources.GetObject("BarButtonItem17.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem17.Name = "BarButtonItem17"
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "Jahresabschlusserstellung 2024"
        Me.BarButtonItem18.Id = 58
        Me.BarButtonItem18.ImageOptions.Image = CType(resources.GetObject("BarButtonItem18.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "Konzernabschlussprüfung 2024"
        Me.BarButtonItem19.Id = 59
        Me.BarButtonItem19.ImageOptions.Image = CType(resources.GetObject("BarButtonItem19.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "Makler und Bauträgerverordnung 2024"
        Me.BarButtonItem20.Id = 60
        Me.BarButtonItem20.ImageOptions.Image = CType(resources.GetObject("BarButtonItem20.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem20.Name = "BarButtonItem20"
        '
        'BarSubItem6
        '
        Me.BarSubItem6.Caption = "Historie"
        Me.BarSubItem6.Id = 61
        Me.BarSubItem6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.Organisationshandbuch)})
        Me.BarSubItem6.Name = "BarSubItem6"
        '
        'Organisationshandbuch
        '
        Me.Organisationshandbuch.Caption = "2023"
        Me.Organisationshandbuch.Id = 62
        Me.Organisationshandbuch.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem21), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem22), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem23), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem24), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem25)})
        Me.Organisationshandbuch.Name = "Organisationshandbuch"
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Caption = "Organisationshandbuch"
        Me.BarButtonItem21.Id = 63
        Me.BarButtonItem21.ImageOptions.Image = CType(resources.GetObject("BarButtonItem21.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem21.Name = "BarButtonItem21"
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "Jahresabschlussprüfung "
        Me.BarButtonItem22.Id = 64
        Me.BarButtonItem22.ImageOptions.Image = CType(resources.GetObject("BarButtonItem22.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'BarButtonItem23
        '
        Me.BarButtonItem23.Caption = "Jahresabschlusserstellung"
        Me.BarButtonItem23.Id = 65
        Me.BarButtonItem23.ImageOptions.Image = CType(resources.GetObject("BarButtonItem23.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem23.Name = "BarButtonItem23"
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Caption = "Konzernabschlussprüpfung"
        Me.BarButtonItem24.Id = 66
        Me.BarButtonItem24.ImageOptions.Image = CType(resources.GetObject("BarButtonItem24.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem24.Name = "BarButtonItem24"
        '
        'BarButtonItem25
        '
        Me.BarButtonItem25.Caption = "Makler und Bauträgerverordnung"
        Me.BarButtonItem25.Id = 67
        Me.BarButtonItem25.ImageOptions.Image = CType(resources.GetObject("BarButtonItem25.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem25.Name = "BarButtonItem25"
        '
        'BarButtonItemVerwaltungOHB
        '
        Me.BarButtonItemVerwaltungOHB.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemVerwaltungOHB.Caption = "OHB"
        Me.BarButtonItemVerwaltungOHB.Enabled = False
        Me.BarButtonItemVerwaltungOHB.Id = 23
        Me.BarButtonItemVerwaltungOHB.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVerwaltungOHB.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVerwaltungOHB.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVerwaltungOHB.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVerwaltungOHB.Name = "BarButtonItemVerwaltungOHB"
        Me.BarButtonItemVerwaltungOHB.Tag = "OHB"
        '
        'BarButtonItemAssJahresübernahme
        '
        Me.BarButtonItemAssJahresübernahme.Caption = "Jahresübernahme"
        Me.BarButtonItemAssJahresübernahme.Id = 24
        Me.BarButtonItemAssJahresübernahme.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAssJahresübernahme.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAssJahresübernahme.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAssJahresübernahme.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAssJahresübernahme.Name = "BarButtonItemAssJahresübernahme"
        '
        'BarButtonItemMABV
        '
        Me.BarButtonItemMABV.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemMABV.Caption = "MaBV"
        Me.BarButtonItemMABV.Id = 25
        Me.BarButtonItemMABV.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemMABV.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemMABV.Name = "BarButtonItemMABV"
        Me.BarButtonItemMABV.Tag = "MABV"
        '
        'BarButtonItemRolle
        '
        Me.BarButtonItemRolle.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemRolle.Caption = "Rolle"
        Me.BarButtonItemRolle.Id = 26
        Me.BarButtonItemRolle.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRolle.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRolle.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRolle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRolle.Name = "BarButtonItemRolle"
        '
        'BarButtonItemVerwaltungJAP
        '
        Me.BarButtonItemVerwaltungJAP.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemVerwaltungJAP.Caption = "JAP"
        Me.BarButtonItemVerwaltungJAP.Enabled = False
        Me.BarButtonItemVerwaltungJAP.Id = 27
        Me.BarButtonItemVerwaltungJAP.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVerwaltungJAP.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVerwaltungJAP.Name = "BarButtonItemVerwaltungJAP"
        Me.BarButtonItemVerwaltungJAP.Tag = "BILMOG_JAP"
        '
        'BarButtonItemVerwaltungJAE
        '
        Me.BarButtonItemVerwaltungJAE.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemVerwaltungJAE.Caption = "JAE"
        Me.BarButtonItemVerwaltungJAE.Enabled = False
        Me.BarButtonItemVerwaltungJAE.Id = 28
        Me.BarButtonItemVerwaltungJAE.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVerwaltungJAE.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVerwaltungJAE.Name = "BarButtonItemVerwaltungJAE"
        Me.BarButtonItemVerwaltungJAE.Tag = "BILMOG_JAE"
        '
        'BarButtonItemVerwaltungKAP
        '
        Me.BarButtonItemVerwaltungKAP.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemVerwaltungKAP.Caption = "KAP"
        Me.BarButtonItemVerwaltungKAP.Enabled = False
        Me.BarButtonItemVerwaltungKAP.Id = 29
        Me.BarButtonItemVerwaltungKAP.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVerwaltungKAP.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVerwaltungKAP.Name = "BarButtonItemVerwaltungKAP"
        Me.BarButtonItemVerwaltungKAP.Tag = "BILMOG_KAP"
        '
        'BarButtonItemVerwaltungMABV
        '
        Me.BarButtonItemVerwaltungMABV.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemVerwaltungMABV.Caption = "MaBV"
        Me.BarButtonItemVerwaltungMABV.Enabled = False
        Me.BarButtonItemVerwaltungMABV.Id = 30
        Me.BarButtonItemVerwaltungMABV.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVerwaltungMABV.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVerwaltungMABV.Name = "BarButtonItemVerwaltungMABV"
        Me.BarButtonItemVerwaltungMABV.Tag = "MABV"
        '
        'BarButtonItemAssMandant
        '
        Me.BarButtonItemAssMandant.Caption = "Mandant erstellen"
        Me.BarButtonItemAssMandant.Id = 31
        Me.BarButtonItemAssMandant.Name = "BarButtonItemAssMandant"
        Me.BarButtonItemAssMandant.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemAssBenutzer
        '
        Me.BarButtonItemAssBenutzer.Caption = "Benutzer erstellen"
        Me.BarButtonItemAssBenutzer.Id = 32
        Me.BarButtonItemAssBenutzer.Name = "BarButtonItemAssBenutzer"
        Me.BarButtonItemAssBenutzer.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemAssImport
        '
        Me.BarButtonItemAssImport.Caption = "WI importieren"
        Me.BarButtonItemAssImport.Id = 33
        Me.BarButtonItemAssImport.Name = "BarButtonItemAssImport"
        Me.BarButtonItemAssImport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemAssFolgeauftrag
        '
        Me.BarButtonItemAssFolgeauftrag.Caption = "Folgeauftrag erstellen"
        Me.BarButtonItemAssFolgeauftrag.Id = 34
        Me.BarButtonItemAssFolgeauftrag.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAssFolgeauftrag.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAssFolgeauftrag.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAssFolgeauftrag.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAssFolgeauftrag.Name = "BarButtonItemAssFolgeauftrag"
        Me.BarButtonItemAssFolgeauftrag.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 37
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItemArbeitsplatz
        '
        Me.BarButtonItemArbeitsplatz.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemArbeitsplatz.Caption = "Arbeitsplatz"
        Me.BarButtonItemArbeitsplatz.Down = True
        Me.BarButtonItemArbeitsplatz.Id = 38
        Me.BarButtonItemArbeitsplatz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemArbeitsplatz.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemArbeitsplatz.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemArbeitsplatz.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemArbeitsplatz.Name = "BarButtonItemArbeitsplatz"
        '
        'BarButtonItemPapierkorb
        '
        Me.BarButtonItemPapierkorb.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemPapierkorb.Caption = "Papierkorb"
        Me.BarButtonItemPapierkorb.Id = 39
        Me.BarButtonItemPapierkorb.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPapierkorb.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPapierkorb.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPapierkorb.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemPapierkorb.Name = "BarButtonItemPapierkorb"
        '
        'BarListItem1
        '
        Me.BarListItem1.Caption = "BarListItem1"
        Me.BarListItem1.Id = 40
        Me.BarListItem1.Name = "BarListItem1"
        '
        'BarEditItemJahr
        '
        Me.BarEditItemJahr.Caption = "Jahr"
        Me.BarEditItemJahr.Edit = Me.RepositoryItemComboBox1
        Me.BarEditItemJahr.Id = 41
        Me.BarEditItemJahr.Name = "BarEditItemJahr"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'BarButtonItemRefredhList
        '
        Me.BarButtonItemRefredhList.Caption = "Aktualisieren"
        Me.BarButtonItemRefredhList.Id = 42
        Me.BarButtonItemRefredhList.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRefredhList.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRefredhList.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRefredhList.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRefredhList.Name = "BarButtonItemRefredhList"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "2023"
        Me.BarEditItem1.Edit = Me.RepositoryItemTextEdit1
        Me.BarEditItem1.Id = 49
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'BarButtonItemCheckOut
        '
        Me.BarButtonItemCheckOut.Caption = "Mandanten Check-Out "
        Me.BarButtonItemCheckOut.Id = 68
        Me.BarButtonItemCheckOut.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCheckOut.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemCheckOut.Name = "BarButtonItemCheckOut"
        Me.BarButtonItemCheckOut.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemCheckIn
        '
        Me.BarButtonItemCheckIn.Caption = "Mandanten Check-In"
        Me.BarButtonItemCheckIn.Id = 69
        Me.BarButtonItemCheckIn.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCheckIn.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemCheckIn.Name = "BarButtonItemCheckIn"
        Me.BarButtonItemCheckIn.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItemRefresh
        '
        Me.BarButtonItemRefresh.Caption = "Refresh"
        Me.BarButtonItemRefresh.Id = 70
        Me.BarButtonItemRefresh.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRefresh.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRefresh.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRefresh.Name = "BarButtonItemRefresh"
        '
        'BarButtonItemListCheck
        '
        Me.BarButtonItemListCheck.Caption = "Aktualität Prüfen"
        Me.BarButtonItemListCheck.Id = 71
        Me.BarButtonItemListCheck.ImageOptions.Image = CType(resources.GetObject("BarButtonItemListCheck.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemListCheck.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemListCheck.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemListCheck.Name = "BarButtonItemListCheck"
        '
        'BarButtonItemAPDel
        '
        Me.BarButtonItemAPDel.Caption = "Arbeitspapier löschen"
        Me.BarButtonItemAPDel.Id = 72
        Me.BarButtonItemAPDel.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAPDel.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAPDel.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAPDel.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAPDel.Name = "BarButtonItemAPDel"
        '
        'BarButtonItemRename
        '
        Me.BarButtonItemRename.Caption = "Arbeitspapier umbenennen"
        Me.BarButtonItemRename.Id = 73
        Me.BarButtonItemRename.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRename.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRename.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRename.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRename.Name = "BarButtonItemRename"
        '
        'BarSubItem7
        '
        Me.BarSubItem7.Caption = "Kopfdaten setzen"
        Me.BarSubItem7.Id = 74
        Me.BarSubItem7.ImageOptions.Image = CType(resources.GetObject("BarSubItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem7.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem7.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem7.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAPF), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAPD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAPQ), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem30)})
        Me.BarSubItem7.Name = "BarSubItem7"
        '
        'BarButtonItemAPF
        '
        Me.BarButtonItemAPF.Caption = "Freigabe"
        Me.BarButtonItemAPF.Id = 75
        Me.BarButtonItemAPF.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAPF.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAPF.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAPF.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAPF.Name = "BarButtonItemAPF"
        '
        'BarButtonItemAPD
        '
        Me.BarButtonItemAPD.Caption = "Durchgesehen"
        Me.BarButtonItemAPD.Id = 76
        Me.BarButtonItemAPD.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAPD.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAPD.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAPD.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAPD.Name = "BarButtonItemAPD"
        '
        'BarButtonItemAPQ
        '
        Me.BarButtonItemAPQ.Caption = "Qualitätssicherung"
        Me.BarButtonItemAPQ.Id = 77
        Me.BarButtonItemAPQ.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAPQ.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAPQ.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAPQ.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAPQ.Name = "BarButtonItemAPQ"
        '
        'BarButtonItem30
        '
        Me.BarButtonItem30.Caption = "Datumswerte ändern"
        Me.BarButtonItem30.Id = 78
        Me.BarButtonItem30.ImageOptions.Image = CType(resources.GetObject("BarButtonItem30.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem30.Name = "BarButtonItem30"
        '
        'BarButtonItemCustomerNew
        '
        Me.BarButtonItemCustomerNew.Caption = "Mandant anlegen"
        Me.BarButtonItemCustomerNew.Id = 79
        Me.BarButtonItemCustomerNew.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCustomerNew.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemCustomerNew.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemCustomerNew.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemCustomerNew.Name = "BarButtonItemCustomerNew"
        '
        'BarButtonItemRefreshCustomerList
        '
        Me.BarButtonItemRefreshCustomerList.Caption = "Liste aktualisieren"
        Me.BarButtonItemRefreshCustomerList.Id = 80
        Me.BarButtonItemRefreshCustomerList.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRefreshCustomerList.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRefreshCustomerList.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRefreshCustomerList.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRefreshCustomerList.Name = "BarButtonItemRefreshCustomerList"
        '
        'BarButtonItemAktu
        '
        Me.BarButtonItemAktu.Caption = "Aktualität prüfen"
        Me.BarButtonItemAktu.Id = 81
        Me.BarButtonItemAktu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAktu.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAktu.Name = "BarButtonItemAktu"
        '
        'BarButtonItemAPINDDel
        '
        Me.BarButtonItemAPINDDel.Caption = "Arbeitspapier löschen"
        Me.BarButtonItemAPINDDel.Id = 82
        Me.BarButtonItemAPINDDel.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAPINDDel.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAPINDDel.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAPINDDel.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAPINDDel.Name = "BarButtonItemAPINDDel"
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = "Dateiname ändern"
        Me.BarButtonItem27.Id = 83
        Me.BarButtonItem27.ImageOptions.Image = CType(resources.GetObject("BarButtonItem27.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem27.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem27.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem27.Name = "BarButtonItem27"
        '
        'BarButtonItemUserNew
        '
        Me.BarButtonItemUserNew.Caption = "Benutzer anlegen"
        Me.BarButtonItemUserNew.Id = 84
        Me.BarButtonItemUserNew.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUserNew.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemUserNew.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemUserNew.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemUserNew.Name = "BarButtonItemUserNew"
        '
        'BarButtonItemRefreshUserList
        '
        Me.BarButtonItemRefreshUserList.Caption = "Liste aktualisieren"
        Me.BarButtonItemRefreshUserList.Id = 85
        Me.BarButtonItemRefreshUserList.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRefreshUserList.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRefreshUserList.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRefreshUserList.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRefreshUserList.Name = "BarButtonItemRefreshUserList"
        '
        'BarButtonItemRollListRefresh
        '
        Me.BarButtonItemRollListRefresh.Caption = "Liste aktualisieren"
        Me.BarButtonItemRollListRefresh.Id = 87
        Me.BarButtonItemRollListRefresh.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRollListRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRollListRefresh.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRollListRefresh.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRollListRefresh.Name = "BarButtonItemRollListRefresh"
        '
        'BarButtonItemRolleNeu
        '
        Me.BarButtonItemRolleNeu.Caption = "Rolle anlegen"
        Me.BarButtonItemRolleNeu.Id = 88
        Me.BarButtonItemRolleNeu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRolleNeu.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRolleNeu.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRolleNeu.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemRolleNeu.Name = "BarButtonItemRolleNeu"
        '
        'BarButtonItemPraxis
        '
        Me.BarButtonItemPraxis.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemPraxis.Caption = "EigenePraxis"
        Me.BarButtonItemPraxis.Id = 89
        Me.BarButtonItemPraxis.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPraxis.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPraxis.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPraxis.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemPraxis.Name = "BarButtonItemPraxis"
        '
        'BarButtonItemAnmeldenEigenePraxis
        '
        Me.BarButtonItemAnmeldenEigenePraxis.Caption = "Anmelden"
        Me.BarButtonItemAnmeldenEigenePraxis.Id = 90
        Me.BarButtonItemAnmeldenEigenePraxis.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItemAnmeldenEigenePraxis.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItemAnmeldenEigenePraxis.Name = "BarButtonItemAnmeldenEigenePraxis"
        '
        'BarButtonItemVerwaltungEigenePraxis
        '
        Me.BarButtonItemVerwaltungEigenePraxis.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonItemVerwaltungEigenePraxis.Caption = "Eigene Praxis"
        Me.BarButtonItemVerwaltungEigenePraxis.Id = 91
        Me.BarButtonItemVerwaltungEigenePraxis.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVerwaltungEigenePraxis.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVerwaltungEigenePraxis.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVerwaltungEigenePraxis.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVerwaltungEigenePraxis.Name = "BarButtonItemVerwaltungEigenePraxis"
        '
        'BarButtonItemAbmeldenEigenePraxis
        '
        Me.BarButtonItemAbmeldenEigenePraxis.Caption = "Abmelden"
        Me.BarButtonItemAbmeldenEigenePraxis.Id = 92
        Me.BarButtonItemAbmeldenEigenePraxis.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAbmeldenEigenePraxis.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAbmeldenEigenePraxis.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAbmeldenEigenePraxis.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAbmeldenEigenePraxis.Name = "BarButtonItemAbmeldenEigenePraxis"
        Me.BarButtonItemAbmeldenEigenePraxis.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Jahr wechseln"
        Me.BarButtonItem4.Id = 93
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItemJahrAdd
        '
        Me.BarButtonItemJahrAdd.Caption = "Jahr anlegen"
        Me.BarButtonItemJahrAdd.Id = 94
        Me.BarButtonItemJahrAdd.ImageOptions.Image = CType(resources.GetObject("BarButtonItemJahrAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemJahrAdd.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemJahrAdd.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemJahrAdd.Name = "BarButtonItemJahrAdd"
        '
        'BarButtonItem26
        '
        Me.BarButtonItem26.Caption = "Liste aktualisieren"
        Me.BarButtonItem26.Id = 95
        Me.BarButtonItem26.ImageOptions.Image = CType(resources.GetObject("BarButtonItem26.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem26.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem26.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem26.Name = "BarButtonItem26"
        '
        'BarButtonItemLogo
        '
        Me.BarButtonItemLogo.Caption = "Logo verwalten"
        Me.BarButtonItemLogo.Id = 96
        Me.BarButtonItemLogo.ImageOptions.Image = CType(resources.GetObject("BarButtonItemLogo.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemLogo.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemLogo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemLogo.Name = "BarButtonItemLogo"
        '
        'BarButtonItemAPExport
        '
        Me.BarButtonItemAPExport.Caption = "Arbeitspapier exportieren"
        Me.BarButtonItemAPExport.Id = 97
        Me.BarButtonItemAPExport.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAPExport.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAPExport.Name = "BarButtonItemAPExport"
        '
        'BarButtonItemAPPrint
        '
        Me.BarButtonItemAPPrint.Caption = "Arbeitspapier drucken"
        Me.BarButtonItemAPPrint.Id = 98
        Me.BarButtonItemAPPrint.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAPPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAPPrint.Name = "BarButtonItemAPPrint"
        '
        'BarButtonItemEigenesPassswort
        '
        Me.BarButtonItemEigenesPassswort.Caption = "Passwort ändern"
        Me.BarButtonItemEigenesPassswort.Id = 99
        Me.BarButtonItemEigenesPassswort.ImageOptions.Image = CType(resources.GetObject("BarButtonItemEigenesPassswort.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemEigenesPassswort.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemEigenesPassswort.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemEigenesPassswort.Name = "BarButtonItemEigenesPassswort"
        '
        'BarButtonItem41
        '
        Me.BarButtonItem41.Caption = "Auswahl löschen"
        Me.BarButtonItem41.Id = 100
        Me.BarButtonItem41.ImageOptions.Image = CType(resources.GetObject("BarButtonItem41.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem41.Name = "BarButtonItem41"
        '
        'BarButtonItem42
        '
        Me.BarButtonItem42.Caption = "Auswahl drucken"
        Me.BarButtonItem42.Id = 101
        Me.BarButtonItem42.ImageOptions.Image = CType(resources.GetObject("BarButtonItem42.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem42.Name = "BarButtonItem42"
        '
        'BarButtonItem43
        '
        Me.BarButtonItem43.Caption = "Auswahl exportieren"
        Me.BarButtonItem43.Id = 102
        Me.BarButtonItem43.ImageOptions.Image = CType(resources.GetObject("BarButtonItem43.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem43.Name = "BarButtonItem43"
        '
        'BarButtonItem45
        '
        Me.BarButtonItem45.Caption = "Reports"
        Me.BarButtonItem45.Id = 103
        Me.BarButtonItem45.ImageOptions.Image = CType(resources.GetObject("BarButtonItem45.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem45.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem45.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem45.Name = "BarButtonItem45"
        Me.BarButtonItem45.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem46
        '
        Me.BarButtonItem46.Caption = "Arbeitspapier importieren"
        Me.BarButtonItem46.Id = 104
        Me.BarButtonItem46.ImageOptions.Image = CType(resources.GetObject("BarButtonItem46.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem46.Name = "BarButtonItem46"
        '
        'BarButtonItem47
        '
        Me.BarButtonItem47.Caption = "Kommentar bearbeiten"
        Me.BarButtonItem47.Id = 105
        Me.BarButtonItem47.ImageOptions.Image = CType(resources.GetObject("BarButtonItem47.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem47.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem47.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem47.Name = "BarButtonItem47"
        '
        'BarButtonItem48
        '
        Me.BarButtonItem48.Caption = "Alle Prozesse schliessen"
        Me.BarButtonItem48.Id = 106
        Me.BarButtonItem48.ImageOptions.Image = My.Resources.Resources.Close_File_or_Folder_32_n_p
        Me.BarButtonItem48.Name = "BarButtonItem48"
        '
        'BarButtonItem49
        '
        Me.BarButtonItem49.Caption = "Alle Prozesse öffnen"
        Me.BarButtonItem49.Id = 107
        Me.BarButtonItem49.ImageOptions.Image = My.Resources.Resources.Open_File_or_Folder_32_n_p
        Me.BarButtonItem49.Name = "BarButtonItem49"
        '
        'BarButtonItem50
        '
        Me.BarButtonItem50.Caption = "TELTANOR Update"
        Me.BarButtonItem50.Id = 108
        Me.BarButtonItem50.Name = "BarButtonItem50"
        '
        'BarButtonItemDruckeListe
        '
        Me.BarButtonItemDruckeListe.Caption = "Liste Drucken"
        Me.BarButtonItemDruckeListe.Id = 109
        Me.BarButtonItemDruckeListe.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDruckeListe.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDruckeListe.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDruckeListe.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDruckeListe.Name = "BarButtonItemDruckeListe"
        '
        'BarButtonItem51
        '
        Me.BarButtonItem51.Caption = "Auswahl Kopfdaten setzen"
        Me.BarButtonItem51.Id = 110
        Me.BarButtonItem51.Name = "BarButtonItem51"
        '
        'BarSubItem8
        '
        Me.BarSubItem8.Caption = "Auswahl Kopfdaten setzen"
        Me.BarSubItem8.Id = 111
        Me.BarSubItem8.ImageOptions.Image = CType(resources.GetObject("BarSubItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem8.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem8.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem8.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem52), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem53), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem54)})
        Me.BarSubItem8.Name = "BarSubItem8"
        '
        'BarButtonItem52
        '
        Me.BarButtonItem52.Caption = "Freigabe"
        Me.BarButtonItem52.Id = 112
        Me.BarButtonItem52.ImageOptions.Image = CType(resources.GetObject("BarButtonItem52.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem52.Name = "BarButtonItem52"
        '
        'BarButtonItem53
        '
        Me.BarButtonItem53.Caption = "Durchgesehen"
        Me.BarButtonItem53.Id = 113
        Me.BarButtonItem53.ImageOptions.Image = CType(resources.GetObject("BarButtonItem53.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem53.Name = "BarButtonItem53"
        '
        'BarButtonItem54
        '
        Me.BarButtonItem54.Caption = "Qualitätssicherung"
        Me.BarButtonItem54.Id = 114
        Me.BarButtonItem54.ImageOptions.Image = CType(resources.GetObject("BarButtonItem54.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem54.Name = "BarButtonItem54"
        '
        'BarButtonItem55
        '
        Me.BarButtonItem55.Caption = "Datumswerte ändern"
        Me.BarButtonItem55.Id = 115
        Me.BarButtonItem55.ImageOptions.Image = CType(resources.GetObject("BarButtonItem55.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem55.Name = "BarButtonItem55"
        '
        'BarButtonItemImportAltsystem
        '
        Me.BarButtonItemImportAltsystem.Caption = "Import AP (TELTANOR)"
        Me.BarButtonItemImportAltsystem.Enabled = False
        Me.BarButtonItemImportAltsystem.Id = 116
        Me.BarButtonItemImportAltsystem.ImageOptions.Image = CType(resources.GetObject("BarButtonItemImportAltsystem.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemImportAltsystem.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemImportAltsystem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemImportAltsystem.Name = "BarButtonItemImportAltsystem"
        '
        'BarButtonItem56
        '
        Me.BarButtonItem56.Caption = "BarButtonItem56"
        Me.BarButtonItem56.Id = 117
        Me.BarButtonItem56.Name = "BarButtonItem56"
        '
        'BarButtonItem57
        '
        Me.BarButtonItem57.Caption = "Arbeitshilfe importieren"
        Me.BarButtonItem57.Id = 118
        Me.BarButtonItem57.ImageOptions.Image = CType(resources.GetObject("BarButtonItem57.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem57.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem57.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem57.Name = "BarButtonItem57"
        '
        'BarButtonItemIMPORTSTD
        '
        Me.BarButtonItemIMPORTSTD.Caption = "AP import STD"
        Me.BarButtonItemIMPORTSTD.Id = 119
        Me.BarButtonItemIMPORTSTD.Name = "BarButtonItemIMPORTSTD"
        Me.BarButtonItemIMPORTSTD.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RibbonCatPageRolleBearbeiten
        '
        Me.RibbonCatPageRolleBearbeiten.Name = "RibbonCatPageRolleBearbeiten"
        Me.RibbonCatPageRolleBearbeiten.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageRolleBearbeiten})
        Me.RibbonCatPageRolleBearbeiten.Text = "Rolle - Optionen"
        Me.RibbonCatPageRolleBearbeiten.Visible = False
        '
        'RibbonPageRolleBearbeiten
        '
        Me.RibbonPageRolleBearbeiten.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup10})
        Me.RibbonPageRolleBearbeiten.Name = "RibbonPageRolleBearbeiten"
        Me.RibbonPageRolleBearbeiten.Text = "Rolle bearbeiten"
        Me.RibbonPageRolleBearbeiten.Visible = True
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItemRolleNeu)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItemRollListRefresh)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        '
        'RibboncatPageBenutzerBearbeiten
        '
        Me.RibboncatPageBenutzerBearbeiten.Name = "RibboncatPageBenutzerBearbeiten"
        Me.RibboncatPageBenutzerBearbeiten.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageBenutzerBearbeiten})
        Me.RibboncatPageBenutzerBearbeiten.Text = "Benutzer - Optionen"
        Me.RibboncatPageBenutzerBearbeiten.Visible = False
        '
        'RibbonPageBenutzerBearbeiten
        '
        Me.RibbonPageBenutzerBearbeiten.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup11})
        Me.RibbonPageBenutzerBearbeiten.Name = "RibbonPageBenutzerBearbeiten"
        Me.RibbonPageBenutzerBearbeiten.Text = "Benutzer bearbeiten"
        Me.RibbonPageBenutzerBearbeiten.Visible = True
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItemUserNew)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItemRefreshUserList)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        '
        'RibboncatPageMandantBearbeiten
        '
        Me.RibboncatPageMandantBearbeiten.Name = "RibboncatPageMandantBearbeiten"
        Me.RibboncatPageMandantBearbeiten.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageMandantBearbeiten})
        Me.RibboncatPageMandantBearbeiten.Text = "Mandant - Optionen"
        Me.RibboncatPageMandantBearbeiten.Visible = False
        '
        'RibbonPageMandantBearbeiten
        '
        Me.RibbonPageMandantBearbeiten.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup8})
        Me.RibbonPageMandantBearbeiten.Name = "RibbonPageMandantBearbeiten"
        Me.RibbonPageMandantBearbeiten.Text = "Mandant bearbeiten"
        Me.RibbonPageMandantBearbeiten.Visible = True
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItemCustomerNew)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItemRefreshCustomerList)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        '
        'RibbonPageCategoryEigenePraxis
        '
        Me.RibbonPageCategoryEigenePraxis.Name = "RibbonPageCategoryEigenePraxis"
        Me.RibbonPageCategoryEigenePraxis.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageEigenePraxis})
        Me.RibbonPageCategoryEigenePraxis.Text = "Eigene Praxis - Optionen"
        Me.RibbonPageCategoryEigenePraxis.Visible = False
        '
        'RibbonPageEigenePraxis
        '
        Me.RibbonPageEigenePraxis.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup7})
        Me.RibbonPageEigenePraxis.Name = "RibbonPageEigenePraxis"
        Me.RibbonPageEigenePraxis.Text = "Eigene Praxis bearbeiten"
        Me.RibbonPageEigenePraxis.Visible = True
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItemLogo)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem26)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        '
        'ribbonPageAnmeldung
        '
        Me.ribbonPageAnmeldung.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ribbonPageGroupAnmeldenMandantenmodus, Me.ribbonPageGroupAnmeldenEigenePraxisModus})
        Me.ribbonPageAnmeldung.Name = "ribbonPageAnmeldung"
        Me.ribbonPageAnmeldung.Text = "Anmeldung"
        '
        'ribbonPageGroupAnmeldenMandantenmodus
        '
        Me.ribbonPageGroupAnmeldenMandantenmodus.AllowTextClipping = False
        Me.ribbonPageGroupAnmeldenMandantenmodus.ItemLinks.Add(Me.BarButtonItemAnmelden)
        Me.ribbonPageGroupAnmeldenMandantenmodus.ItemLinks.Add(Me.BarButtonItemAbmelden)
        Me.ribbonPageGroupAnmeldenMandantenmodus.Name = "ribbonPageGroupAnmeldenMandantenmodus"
        Me.ribbonPageGroupAnmeldenMandantenmodus.Text = "Mandanten"
        '
        'ribbonPageGroupAnmeldenEigenePraxisModus
        '
        Me.ribbonPageGroupAnmeldenEigenePraxisModus.AllowTextClipping = False
        Me.ribbonPageGroupAnmeldenEigenePraxisModus.ItemLinks.Add(Me.BarButtonItemAnmeldenEigenePraxis)
        Me.ribbonPageGroupAnmeldenEigenePraxisModus.ItemLinks.Add(Me.BarButtonItemAbmeldenEigenePraxis)
        Me.ribbonPageGroupAnmeldenEigenePraxisModus.Name = "ribbonPageGroupAnmeldenEigenePraxisModus"
        Me.ribbonPageGroupAnmeldenEigenePraxisModus.Text = "Eigene Praxis"
        '
        'ribbonPageMobilesArbeiten
        '
        Me.ribbonPageMobilesArbeiten.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup6})
        Me.ribbonPageMobilesArbeiten.Name = "ribbonPageMobilesArbeiten"
        Me.ribbonPageMobilesArbeiten.Text = "Mobiles Arbeiten"
        Me.ribbonPageMobilesArbeiten.Visible = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItemCheckOut)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItemCheckIn)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        '
        'RibbonPageArbeitsplatz
        '
        Me.RibbonPageArbeitsplatz.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroupAnsicht, Me.RibbonPageGroupHandbücher, Me.RibbonPageGroupEigenePraxis, Me.RibbonPageGroupArbeitsplatzMandan, Me.RibbonPageGroup5})
        Me.RibbonPageArbeitsplatz.Name = "RibbonPageArbeitsplatz"
        Me.RibbonPageArbeitsplatz.Text = "Arbeitsplatz"
        Me.RibbonPageArbeitsplatz.Visible = False
        '
        'RibbonPageGroupAnsicht
        '
        Me.RibbonPageGroupAnsicht.ItemLinks.Add(Me.BarButtonItemArbeitsplatz)
        Me.RibbonPageGroupAnsicht.ItemLinks.Add(Me.BarButtonItemEigenePraxis)
        Me.RibbonPageGroupAnsicht.ItemLinks.Add(Me.BarButtonItemPapierkorb)
        Me.RibbonPageGroupAnsicht.ItemLinks.Add(Me.BarButtonItemRefresh)
        Me.RibbonPageGroupAnsicht.ItemLinks.Add(Me.BarButtonItemDruckeListe)
        Me.RibbonPageGroupAnsicht.Name = "RibbonPageGroupAnsicht"
        Me.RibbonPageGroupAnsicht.Text = "Ansicht"
        '
        'RibbonPageGroupHandbücher
        '
        Me.RibbonPageGroupHandbücher.ItemLinks.Add(Me.BarButtonItemOHB)
        Me.RibbonPageGroupHandbücher.ItemLinks.Add(Me.BarButtonItemBILMOG_JAP)
        Me.RibbonPageGroupHandbücher.ItemLinks.Add(Me.BarButtonItemBILMOG_JAE)
        Me.RibbonPageGroupHandbücher.ItemLinks.Add(Me.BarButtonItemBILMOG_KAP)
        Me.RibbonPageGroupHandbücher.ItemLinks.Add(Me.BarButtonItemMABV)
        Me.RibbonPageGroupHandbücher.Name = "RibbonPageGroupHandbücher"
        Me.RibbonPageGroupHandbücher.Text = "Handbücher"
        '
        'RibbonPageGroupEigenePraxis
        '
        Me.RibbonPageGroupEigenePraxis.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroupEigenePraxis.Name = "RibbonPageGroupEigenePraxis"
        Me.RibbonPageGroupEigenePraxis.Text = "EigenePraxis"
        Me.RibbonPageGroupEigenePraxis.Visible = False
        '
        'RibbonPageGroupArbeitsplatzMandan
        '
        Me.RibbonPageGroupArbeitsplatzMandan.ItemLinks.Add(Me.BarButtonItemMandantWechseln)
        Me.RibbonPageGroupArbeitsplatzMandan.ItemLinks.Add(Me.BarButtonItemEigenesPassswort)
        Me.RibbonPageGroupArbeitsplatzMandan.Name = "RibbonPageGroupArbeitsplatzMandan"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItemAssJahresübernahme)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItemAssFolgeauftrag)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItemAssMandant)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItemAssImport)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItemAssBenutzer)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItemImportAltsystem)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Assistenten"
        '
        'RibbonPageVerwaltung
        '
        Me.RibbonPageVerwaltung.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroupVerwaltungModule})
        Me.RibbonPageVerwaltung.Name = "RibbonPageVerwaltung"
        Me.RibbonPageVerwaltung.Text = "Verwaltung"
        Me.RibbonPageVerwaltung.Visible = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItemBenutzer)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItemMandanten)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItemVerwaltungEigenePraxis)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItemRolle)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'RibbonPageGroupVerwaltungModule
        '
        Me.RibbonPageGroupVerwaltungModule.AllowTextClipping = False
        Me.RibbonPageGroupVerwaltungModule.ItemLinks.Add(Me.BarButtonItemVerwaltungOHB)
        Me.RibbonPageGroupVerwaltungModule.ItemLinks.Add(Me.BarButtonItemVerwaltungJAP)
        Me.RibbonPageGroupVerwaltungModule.ItemLinks.Add(Me.BarButtonItemVerwaltungJAE)
        Me.RibbonPageGroupVerwaltungModule.ItemLinks.Add(Me.BarButtonItemVerwaltungKAP)
        Me.RibbonPageGroupVerwaltungModule.ItemLinks.Add(Me.BarButtonItemVerwaltungMABV)
        Me.RibbonPageGroupVerwaltungModule.Name = "RibbonPageGroupVerwaltungModule"
        Me.RibbonPageGroupVerwaltungModule.Text = "Handbuch individualisieren"
        '
        'RibbonPageHilfe
        '
        Me.RibbonPageHilfe.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3})
        Me.RibbonPageHilfe.Name = "RibbonPageHilfe"
        Me.RibbonPageHilfe.Text = "Hilfe"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItemBedienungsanleitung)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.Ko)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarSubItemInhaltÄnderungen)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        '
        'RibbonPageInfo
        '
        Me.RibbonPageInfo.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4})
        Me.RibbonPageInfo.Name = "RibbonPageInfo"
        Me.RibbonPageInfo.Text = "Info"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItemHomepage)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItemFernwartung)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItemInformationen)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItemLizenzverwaltung)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItemEinstellungen)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItemOnlineUpdate)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem45)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Versionsüberblick"
        Me.BarSubItem2.Id = 19
        Me.BarSubItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "Versionsüberblick"
        Me.BarSubItem3.Id = 19
        Me.BarSubItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "Versionsüberblick"
        Me.BarSubItem4.Id = 19
        Me.BarSubItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem4.Name = "BarSubItem4"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControlStart)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 231)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(2235, 392)
        Me.PanelControl1.TabIndex = 6
        '
        'PanelControlStart
        '
        Me.PanelControlStart.Appearance.BackColor = System.Drawing.Color.DarkBlue
        Me.PanelControlStart.Appearance.BackColor2 = System.Drawing.Color.Transparent
        Me.PanelControlStart.Appearance.BorderColor = System.Drawing.Color.Black
        Me.PanelControlStart.Appearance.Options.UseBackColor = True
        Me.PanelControlStart.Appearance.Options.UseBorderColor = True
        Me.PanelControlStart.Appearance.Options.UseForeColor = True
        Me.PanelControlStart.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlStart.Controls.Add(Me.LabelTELTANOR)
        Me.PanelControlStart.Controls.Add(Me.LabelFARRRALRETEC)
        Me.PanelControlStart.Location = New System.Drawing.Point(255, 72)
        Me.PanelControlStart.Name = "PanelControlStart"
        Me.PanelControlStart.Size = New System.Drawing.Size(630, 156)
        Me.PanelControlStart.TabIndex = 0
        '
        'LabelTELTANOR
        '
        Me.LabelTELTANOR.AutoSize = True
        Me.LabelTELTANOR.BackColor = System.Drawing.Color.Transparent
        Me.LabelTELTANOR.Font = New System.Drawing.Font("Arial", 32.0!, System.Drawing.FontStyle.Bold)
        Me.LabelTELTANOR.ForeColor = System.Drawing.Color.White
        Me.LabelTELTANOR.Location = New System.Drawing.Point(-249, 47)
        Me.LabelTELTANOR.Name = "LabelTELTANOR"
        Me.LabelTELTANOR.Size = New System.Drawing.Size(870, 75)
        Me.LabelTELTANOR.TabIndex = 1
        Me.LabelTELTANOR.Text = "Qualitätssicherungssystem"
        '
        'LabelFARRRALRETEC
        '
        Me.LabelFARRRALRETEC.AutoSize = True
        Me.LabelFARRRALRETEC.BackColor = System.Drawing.Color.Transparent
        Me.LabelFARRRALRETEC.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.LabelFARRRALRETEC.ForeColor = System.Drawing.Color.White
        Me.LabelFARRRALRETEC.Location = New System.Drawing.Point(194, -34)
        Me.LabelFARRRALRETEC.Name = "LabelFARRRALRETEC"
        Me.LabelFARRRALRETEC.Size = New System.Drawing.Size(939, 93)
        Me.LabelFARRRALRETEC.TabIndex = 0
        Me.LabelFARRRALRETEC.Text = "SYNORIX • RALRETEC • TELTANOR"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemAPRe, Me.BarButtonItemAPDelete, Me.BarButtonItemAnhangOpen, Me.BarButtonItemAnhangDelete, Me.BarButtonItemVerwaltungEPBearbeiten, Me.BarButtonItem28, Me.BarButtonItemNewYear, Me.BarButtonItemAExp, Me.BarButtonItem29, Me.BarButtonItem31, Me.BarButtonItem32, Me.BarButtonItem33, Me.BarButtonItem34, Me.BarButtonItem35, Me.BarButtonItem36, Me.BarButtonItem37, Me.BarButtonItem38, Me.BarButtonItem39, Me.BarButtonItem40, Me.BarButtonItem44})
        Me.BarManager1.MaxItemId = 20
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlTop.Size = New System.Drawing.Size(2235, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 623)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlBottom.Size = New System.Drawing.Size(2235, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 623)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(2235, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 623)
        '
        'BarButtonItemAPRe
        '
        Me.BarButtonItemAPRe.Caption = "Arbeitspapier wiederherstellen"
        Me.BarButtonItemAPRe.Id = 0
        Me.BarButtonItemAPRe.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAPRe.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAPRe.Name = "BarButtonItemAPRe"
        '
        'BarButtonItemAPDelete
        '
        Me.BarButtonItemAPDelete.Caption = "Arbeitspapier Löschen"
        Me.BarButtonItemAPDelete.Id = 1
        Me.BarButtonItemAPDelete.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAPDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAPDelete.Name = "BarButtonItemAPDelete"
        '
        'BarButtonItemAnhangOpen
        '
        Me.BarButtonItemAnhangOpen.Caption = "Anhang öffnen"
        Me.BarButtonItemAnhangOpen.Id = 2
        Me.BarButtonItemAnhangOpen.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAnhangOpen.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAnhangOpen.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAnhangOpen.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAnhangOpen.Name = "BarButtonItemAnhangOpen"
        '
        'BarButtonItemAnhangDelete
        '
        Me.BarButtonItemAnhangDelete.Caption = "Anhang löschen"
        Me.BarButtonItemAnhangDelete.Id = 3
        Me.BarButtonItemAnhangDelete.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAnhangDelete.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAnhangDelete.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAnhangDelete.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAnhangDelete.Name = "BarButtonItemAnhangDelete"
        '
        'BarButtonItemVerwaltungEPBearbeiten
        '
        Me.BarButtonItemVerwaltungEPBearbeiten.Caption = "Eigene Praxis bearbeiten"
        Me.BarButtonItemVerwaltungEPBearbeiten.Id = 4
        Me.BarButtonItemVerwaltungEPBearbeiten.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVerwaltungEPBearbeiten.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVerwaltungEPBearbeiten.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVerwaltungEPBearbeiten.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVerwaltungEPBearbeiten.Name = "BarButtonItemVerwaltungEPBearbeiten"
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "Eigene Praxis löschen"
        Me.BarButtonItem28.Id = 5
        Me.BarButtonItem28.ImageOptions.Image = CType(resources.GetObject("BarButtonItem28.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem28.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem28.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem28.Name = "BarButtonItem28"
        '
        'BarButtonItemNewYear
        '
        Me.BarButtonItemNewYear.Caption = "Neues Jahr erstellen"
        Me.BarButtonItemNewYear.Id = 6
        Me.BarButtonItemNewYear.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNewYear.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemNewYear.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemNewYear.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemNewYear.Name = "BarButtonItemNewYear"
        '
        'BarButtonItemAExp
        '
        Me.BarButtonItemAExp.Caption = "Anhang exportieren"
        Me.BarButtonItemAExp.Id = 7
        Me.BarButtonItemAExp.ImageOptions.Image = CType(resources.GetObject("BarButtonItemAExp.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemAExp.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemAExp.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemAExp.Name = "BarButtonItemAExp"
        '
        'BarButtonItem29
        '
        Me.BarButtonItem29.Caption = "Neu"
        Me.BarButtonItem29.Id = 8
        Me.BarButtonItem29.ImageOptions.Image = CType(resources.GetObject("BarButtonItem29.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem29.Name = "BarButtonItem29"
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "Bearbeiten"
        Me.BarButtonItem31.Id = 9
        Me.BarButtonItem31.ImageOptions.Image = CType(resources.GetObject("BarButtonItem31.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem31.Name = "BarButtonItem31"
        '
        'BarButtonItem32
        '
        Me.BarButtonItem32.Caption = "Löschen"
        Me.BarButtonItem32.Id = 10
        Me.BarButtonItem32.ImageOptions.Image = CType(resources.GetObject("BarButtonItem32.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem32.Name = "BarButtonItem32"
        '
        'BarButtonItem33
        '
        Me.BarButtonItem33.Caption = "Passwort ändern"
        Me.BarButtonItem33.Id = 11
        Me.BarButtonItem33.ImageOptions.Image = CType(resources.GetObject("BarButtonItem33.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem33.Name = "BarButtonItem33"
        '
        'BarButtonItem34
        '
        Me.BarButtonItem34.Caption = "Mandant hinzuifügen"
        Me.BarButtonItem34.Id = 12
        Me.BarButtonItem34.ImageOptions.Image = CType(resources.GetObject("BarButtonItem34.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem34.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem34.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem34.Name = "BarButtonItem34"
        '
        'BarButtonItem35
        '
        Me.BarButtonItem35.Caption = "Neuen Auftrag anlegen"
        Me.BarButtonItem35.Id = 13
        Me.BarButtonItem35.ImageOptions.Image = CType(resources.GetObject("BarButtonItem35.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem35.Name = "BarButtonItem35"
        '
        'BarButtonItem36
        '
        Me.BarButtonItem36.Caption = "Mandant bearbeten"
        Me.BarButtonItem36.Id = 14
        Me.BarButtonItem36.ImageOptions.Image = CType(resources.GetObject("BarButtonItem36.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem36.Name = "BarButtonItem36"
        '
        'BarButtonItem37
        '
        Me.BarButtonItem37.Caption = "Mandant löschen"
        Me.BarButtonItem37.Id = 15
        Me.BarButtonItem37.ImageOptions.Image = CType(resources.GetObject("BarButtonItem37.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem37.Name = "BarButtonItem37"
        '
        'BarButtonItem38
        '
        Me.BarButtonItem38.Caption = "Neue Rolle anlegen"
        Me.BarButtonItem38.Id = 16
        Me.BarButtonItem38.ImageOptions.Image = CType(resources.GetObject("BarButtonItem38.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem38.Name = "BarButtonItem38"
        '
        'BarButtonItem39
        '
        Me.BarButtonItem39.Caption = "Rolle bearbeiten"
        Me.BarButtonItem39.Id = 17
        Me.BarButtonItem39.ImageOptions.Image = CType(resources.GetObject("BarButtonItem39.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem39.Name = "BarButtonItem39"
        '
        'BarButtonItem40
        '
        Me.BarButtonItem40.Caption = "Rolle löschen"
        Me.BarButtonItem40.Id = 18
        Me.BarButtonItem40.ImageOptions.Image = CType(resources.GetObject("BarButtonItem40.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem40.Name = "BarButtonItem40"
        '
        'BarButtonItem44
        '
        Me.BarButtonItem44.Caption = "Auswahl Löschen"
        Me.BarButtonItem44.Id = 19
        Me.BarButtonItem44.ImageOptions.Image = CType(resources.GetObject("BarButtonItem44.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem44.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem44.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem44.Name = "BarButtonItem44"
        '
        'PopupMenuPapierkorb
        '
        Me.PopupMenuPapierkorb.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAPDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAPRe)})
        Me.PopupMenuPapierkorb.Manager = Me.BarManager1
        Me.PopupMenuPapierkorb.Name = "PopupMenuPapierkorb"
        '
        'PopupMenuArbeitsplatz
        '
        Me.PopupMenuArbeitsplatz.ItemLinks.Add(Me.BarButtonItemAPDel)
        Me.PopupMenuArbeitsplatz.ItemLinks.Add(Me.BarButtonItemRename)
        Me.PopupMenuArbeitsplatz.ItemLinks.Add(Me.BarSubItem7)
        Me.PopupMenuArbeitsplatz.ItemLinks.Add(Me.BarButtonItemAktu)
        Me.PopupMenuArbeitsplatz.ItemLinks.Add(Me.BarButtonItemAPExport)
        Me.PopupMenuArbeitsplatz.ItemLinks.Add(Me.BarButtonItemAPPrint)
        Me.PopupMenuArbeitsplatz.ItemLinks.Add(Me.BarButtonItem47)
        Me.PopupMenuArbeitsplatz.Name = "PopupMenuArbeitsplatz"
        Me.PopupMenuArbeitsplatz.Ribbon = Me.ribbonControl1
        '
        'PopupMenuINDArbeitsplatz
        '
        Me.PopupMenuINDArbeitsplatz.ItemLinks.Add(Me.BarButtonItemAPINDDel)
        Me.PopupMenuINDArbeitsplatz.ItemLinks.Add(Me.BarButtonItem27)
        Me.PopupMenuINDArbeitsplatz.Name = "PopupMenuINDArbeitsplatz"
        Me.PopupMenuINDArbeitsplatz.Ribbon = Me.ribbonControl1
        '
        'PopupAnhangMenu
        '
        Me.PopupAnhangMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAnhangOpen), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAnhangDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAExp)})
        Me.PopupAnhangMenu.Manager = Me.BarManager1
        Me.PopupAnhangMenu.Name = "PopupAnhangMenu"
        '
        'PopupMenuVerwaltungEigenePraxisListe
        '
        Me.PopupMenuVerwaltungEigenePraxisListe.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVerwaltungEPBearbeiten), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNewYear), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem28)})
        Me.PopupMenuVerwaltungEigenePraxisListe.Manager = Me.BarManager1
        Me.PopupMenuVerwaltungEigenePraxisListe.Name = "PopupMenuVerwaltungEigenePraxisListe"
        '
        'PopupMenuVerwaltungBenutzer
        '
        Me.PopupMenuVerwaltungBenutzer.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem29), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem31), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem32), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem33)})
        Me.PopupMenuVerwaltungBenutzer.Manager = Me.BarManager1
        Me.PopupMenuVerwaltungBenutzer.Name = "PopupMenuVerwaltungBenutzer"
        '
        'PopupMenuVerwaltungMandanten
        '
        Me.PopupMenuVerwaltungMandanten.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem34), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem35), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem36), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem37)})
        Me.PopupMenuVerwaltungMandanten.Manager = Me.BarManager1
        Me.PopupMenuVerwaltungMandanten.Name = "PopupMenuVerwaltungMandanten"
        '
        'PopupMenuVerwaltungRollen
        '
        Me.PopupMenuVerwaltungRollen.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem38), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem39), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem40)})
        Me.PopupMenuVerwaltungRollen.Manager = Me.BarManager1
        Me.PopupMenuVerwaltungRollen.Name = "PopupMenuVerwaltungRollen"
        '
        'SplashScreenManager1
        '
        Me.SplashScreenManager1.ClosingDelay = 500
        '
        'PopupMenuArbeitsplatzMultiselect
        '
        Me.PopupMenuArbeitsplatzMultiselect.ItemLinks.Add(Me.BarButtonItem41)
        Me.PopupMenuArbeitsplatzMultiselect.ItemLinks.Add(Me.BarButtonItem43)
        Me.PopupMenuArbeitsplatzMultiselect.ItemLinks.Add(Me.BarButtonItem42)
        Me.PopupMenuArbeitsplatzMultiselect.ItemLinks.Add(Me.BarSubItem8)
        Me.PopupMenuArbeitsplatzMultiselect.Name = "PopupMenuArbeitsplatzMultiselect"
        Me.PopupMenuArbeitsplatzMultiselect.Ribbon = Me.ribbonControl1
        '
        'PopupMenuPapierkorbMultiselect
        '
        Me.PopupMenuPapierkorbMultiselect.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem44)})
        Me.PopupMenuPapierkorbMultiselect.Manager = Me.BarManager1
        Me.PopupMenuPapierkorbMultiselect.Name = "PopupMenuPapierkorbMultiselect"
        '
        'PopupMenuVerwaltungArbeitsplatz
        '
        Me.PopupMenuVerwaltungArbeitsplatz.ItemLinks.Add(Me.BarButtonItem46)
        Me.PopupMenuVerwaltungArbeitsplatz.ItemLinks.Add(Me.BarButtonItem48)
        Me.PopupMenuVerwaltungArbeitsplatz.ItemLinks.Add(Me.BarButtonItem49)
        Me.PopupMenuVerwaltungArbeitsplatz.Name = "PopupMenuVerwaltungArbeitsplatz"
        Me.PopupMenuVerwaltungArbeitsplatz.Ribbon = Me.ribbonControl1
        '
        'PopupMenuArbeitsplatzTreelist
        '
        Me.PopupMenuArbeitsplatzTreelist.ItemLinks.Add(Me.BarButtonItem48)
        Me.PopupMenuArbeitsplatzTreelist.ItemLinks.Add(Me.BarButtonItem49)
        Me.PopupMenuArbeitsplatzTreelist.ItemLinks.Add(Me.BarButtonItem57)
        Me.PopupMenuArbeitsplatzTreelist.ItemLinks.Add(Me.BarButtonItemIMPORTSTD)
        Me.PopupMenuArbeitsplatzTreelist.Name = "PopupMenuArbeitsplatzTreelist"
        Me.PopupMenuArbeitsplatzTreelist.Ribbon = Me.ribbonControl1
        '
        'frmStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(2235, 623)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.ribbonControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("frmStart.IconOptions.Image"), System.Drawing.Image)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmStart"
        Me.Ribbon = Me.ribbonControl1
        Me.Text = "TELTANOR"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ribbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControlStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlStart.ResumeLayout(False)
        Me.PanelControlStart.PerformLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuPapierkorb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuArbeitsplatz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuINDArbeitsplatz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupAnhangMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuVerwaltungEigenePraxisListe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuVerwaltungBenutzer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuVerwaltungMandanten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuVerwaltungRollen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuArbeitsplatzMultiselect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuPapierkorbMultiselect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuVerwaltungArbeitsplatz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuArbeitsplatzTreelist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
