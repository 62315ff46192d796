' Stands in for the maker's update service that "Online Update" asks (frmStart.LeseUpdate): a small HTTP
' server on 127.0.0.1 that answers anmeldung_update.aspx with the update files of a folder.
'
'   mono Update.exe <port> <folder with the update files>
'
' GET /anmeldung_update.aspx?K_ID=<registration number>&K_Client=<channel>&QS=<program> answers one entry
' "<number>;<folder>;<file>" per file of the folder, each followed by "<br>", as LeseUpdate splits them: a
' file in a subfolder names that subfolder (its path below the folder, with "/"), a file directly in the
' folder leaves the field blank. The folder is read again for every request. A request without K_ID is
' answered "Kein Supportanspruch gefunden"; any other path gets 404.

Module Programm

    Function Main(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: mono Update.exe <port> <folder with the update files>")
            Return 2
        End If
        Dim ordner = Path.GetFullPath(args(1))
        Dim horcher As New HttpListener()
        horcher.Prefixes.Add("http://127.0.0.1:" & CInt(args(0)) & "/")
        horcher.Start()
        Console.WriteLine("update service stand-in listening on 127.0.0.1:" & args(0) & ", updates from " & ordner)
        Do
            Dim c = horcher.GetContext()
            Dim text As String
            If Not c.Request.Url.AbsolutePath.EndsWith("/anmeldung_update.aspx", StringComparison.OrdinalIgnoreCase) Then
                c.Response.StatusCode = 404
                text = "nicht gefunden: " & c.Request.Url.AbsolutePath
            ElseIf String.IsNullOrEmpty(c.Request.QueryString("K_ID")) Then
                text = "Kein Supportanspruch gefunden"
            Else
                text = Liste(ordner)
            End If
            Dim bytes = Encoding.UTF8.GetBytes(text)
            c.Response.ContentType = "text/html; charset=utf-8"
            c.Response.ContentLength64 = bytes.Length
            c.Response.OutputStream.Write(bytes, 0, bytes.Length)
            c.Response.Close()
        Loop
    End Function

    ''' <summary>One entry "number;folder;file&lt;br&gt;" per file below ordner, in name order.</summary>
    Function Liste(ordner As String) As String
        Dim s As New StringBuilder()
        Dim n = 0
        For Each datei In Directory.GetFiles(ordner, "*", SearchOption.AllDirectories).OrderBy(Function(d) d, StringComparer.Ordinal)
            n += 1
            Dim unter = Path.GetDirectoryName(datei).Substring(ordner.TrimEnd(Path.DirectorySeparatorChar).Length).Trim(Path.DirectorySeparatorChar)
            s.Append(n).Append(";"c).Append(unter.Replace(Path.DirectorySeparatorChar, "/"c)).Append(";"c).Append(Path.GetFileName(datei)).Append("<br>")
        Next
        Return s.ToString()
    End Function

End Module
