Imports System.IO
Imports System.Data.SqlClient

''' <summary>
''' Shared helpers of the program: fonts and colours of the dialogs, the per-user folders and file
''' and text helpers.
''' </summary>
Public Module modFunction

    Public stdFont As New Font("Segoe UI", 9.0!, FontStyle.Regular)
    Public stdFontInfo As New Font("Segoe UI", 9.0!, FontStyle.Italic)
    Public btndFontOK As New Font("Segoe UI", 9.0!, FontStyle.Bold)
    Public btndFontCancel As New Font("Segoe UI", 9.0!, FontStyle.Regular)

    Public btnOkColor As Color = Color.FromArgb(0, 114, 198)
    Public btnOKForeColor As Color = Color.White
    Public btnCancelColor As Color = Color.FromArgb(225, 225, 225)

    ''' <summary>The per-user folders below the user's application data folder.</summary>
    Public QSSUSERpath As String = UserOrdner("")
    Public QSSUSERpathTemp As String = UserOrdner("Temp")
    Public QSSUSERpathList As String = UserOrdner("List")
    Public QSSUSERpathLogo As String = UserOrdner("Logo")
    Public QSSUSERpathUpdate As String = UserOrdner("Update")

    ''' <summary>Password of the Jet update files (BaumModulUpdate); none is set.</summary>
    Public PConnectionUpdate As String = ""

    Private Function UserOrdner(name As String) As String
        Dim pfad As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "TELTANOR", name)
        Directory.CreateDirectory(pfad)
        Return pfad
    End Function

    ''' <summary>The client code of this installation (Datenbank.ClientCode).</summary>
    Public ReadOnly Property getpubClientCode As String
        Get
            Try
                Using conn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
                    conn.Open()
                    Using cmd As New SqlCommand("select ClientCode from Datenbank", conn)
                        Return Convert.ToString(cmd.ExecuteScalar())
                    End Using
                End Using
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    Public Function GetFile(filePath As String) As Byte()
        Return File.ReadAllBytes(filePath)
    End Function

    ''' <summary>Replaces the characters a file name may not hold by "_".</summary>
    Public Function RemoveInvalidChars(text As String) As String
        For Each c As Char In Path.GetInvalidFileNameChars().Concat({"\"c, "/"c, ":"c, "*"c, "?"c, """"c, "<"c, ">"c, "|"c})
            text = text.Replace(c, "_"c)
        Next
        Return text
    End Function

    ''' <summary>Sort key of Arbeitshilfen.SortIndex: the padded index, then the file name.</summary>
    Public Function FormatReihenfolge(Document_Index As String, Dateiname As String) As String
        Return Strings.Left(DBBaumUpdate.getSortIndex(Document_Index) & Dateiname, 500)
    End Function

    ''' <summary>
    ''' A random text of minLaenge to maxLaenge characters from letters and digits. erlaubt and
    ''' verboten add or take away characters; mitZiffern = False leaves the digits out.
    ''' </summary>
    Public Function String_Random(minLaenge As Integer, maxLaenge As Integer, erlaubt As String, verboten As String, minZiffern As Integer, mitZiffern As Boolean) As String
        Dim zeichen As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz" & erlaubt
        Dim ziffern As String = "0123456789"
        For Each c As Char In verboten
            zeichen = zeichen.Replace(c, "")
            ziffern = ziffern.Replace(c, "")
        Next
        Dim zufall As New Random()
        Dim laenge As Integer = zufall.Next(minLaenge, maxLaenge + 1)
        Dim text As New System.Text.StringBuilder
        For i As Integer = 0 To laenge - 1
            If mitZiffern AndAlso i < minZiffern Then
                text.Insert(zufall.Next(text.Length + 1), ziffern(zufall.Next(ziffern.Length)))
            Else
                Dim alle As String = If(mitZiffern, zeichen & ziffern, zeichen)
                text.Append(alle(zufall.Next(alle.Length)))
            End If
        Next
        Return text.ToString
    End Function

End Module
