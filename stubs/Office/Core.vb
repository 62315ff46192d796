' Stand-in for Microsoft Office Core (shared by the Word and Excel hosts): the tri-state flag.
Namespace Microsoft.Office.Core

    Public Enum MsoTriState
        msoTrue = -1
        msoFalse = 0
        msoCTrue = 1
        msoTriStateToggle = -3
        msoTriStateMixed = -2
    End Enum

End Namespace
