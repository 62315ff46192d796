' Stand-in for the maker's licence key scheme (is a Freischaltcode or a stored licence valid for a
' registration number, and which modules does it unlock). The scheme is not in TELTANOR's files, so
' this stand-in refuses every code, every stored licence and every module.
Namespace Lizenz
    Public Class Lizenzpruefung

        ''' <summary>Always False: no code passes the check here.</summary>
        Public Shared Function istGueltig(RegNumber As String, Freischaltcode As String, Optional Modul As String = "") As Boolean
            Return False
        End Function

    End Class
End Namespace
