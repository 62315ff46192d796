Imports DevExpress.XtraEditors
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmStart
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

End Class
