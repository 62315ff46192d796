' Stand-in for Microsoft Office Core (shared by the Word and Excel hosts): the tri-state flag, and the
' file names both hosts take in Windows form.
Namespace Microsoft.Office.Core

    Friend Module Dateinamen
        ''' <summary>Word and Excel accept \ and / alike; on this machine the file is found with the local separator.</summary>
        Friend Function DateiPfad(name As String) As String
            Return name.Replace("\"c, System.IO.Path.DirectorySeparatorChar).Replace("/"c, System.IO.Path.DirectorySeparatorChar)
        End Function

        ''' <summary>The file name of FullName, after its last \ or /.</summary>
        Friend Function DateiName(fullName As String) As String
            Return fullName.Substring(fullName.LastIndexOfAny({"\"c, "/"c}) + 1)
        End Function

        ''' <summary>The folder of FullName, before its last \ or /.</summary>
        Friend Function Ordner(fullName As String) As String
            Return fullName.Substring(0, Math.Max(0, fullName.LastIndexOfAny({"\"c, "/"c})))
        End Function
    End Module

    Public Enum MsoTriState
        msoTrue = -1
        msoFalse = 0
        msoCTrue = 1
        msoTriStateToggle = -3
        msoTriStateMixed = -2
    End Enum

End Namespace
