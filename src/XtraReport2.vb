' Declares the XtraReport2 report class, which adds no members here.
Imports DevExpress.XtraReports.UI

Public Class XtraReport2

End Class
