Imports System.Security.Cryptography
Imports System.Text

Public Module modMD5

    ''' <summary>The MD5 hash of the text (UTF-8) as lower-case hex, as User.Passwort stores it.</summary>
    Public Function CalculateMD5(text As String) As String
        Using md5 As MD5 = MD5.Create()
            Dim hex As New StringBuilder
            For Each b As Byte In md5.ComputeHash(Encoding.UTF8.GetBytes(text))
                hex.Append(b.ToString("x2"))
            Next
            Return hex.ToString
        End Using
    End Function

End Module
