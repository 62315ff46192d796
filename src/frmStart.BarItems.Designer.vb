Partial Class frmStart
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents BarButtonItemRolle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVerwaltungJAP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVerwaltungJAE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVerwaltungKAP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVerwaltungMABV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAssMandant As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAssBenutzer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAssImport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAssFolgeauftrag As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemArbeitsplatz As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPapierkorb As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroupAnsicht As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarListItem1 As DevExpress.XtraBars.BarListItem
    Friend WithEvents BarEditItemJahr As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItemRefredhList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem5 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem6 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Organisationshandbuch As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem21 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem22 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem23 As DevExpress.XtraBars.BarButtonItem
End Class
