Namespace TELTANORDataSetTableAdapters

    Public Class CheckAP_JAPTableAdapter

    End Class

End Namespace
