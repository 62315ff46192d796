Partial Public Class frmStart
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


End Class
