Imports System.IO
Imports DevExpress.XtraEditors.Controls

Public Class frmInfo
    Private Sub BtnAnmelden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Sends a GET request to the page, reads the whole body and returns the text between the
    ''' version marker and " &lt;/a&gt;&lt;/li&gt;". If the marker is missing, Split yields one
    ''' element and index 1 throws.
    ''' </summary>
    Private Function getVersion() As String
        Dim textURL As String = "https://synorix-ralretec.de/TELTANORSoftware.aspx"
        Dim myRequest As System.Net.HttpWebRequest =
            CType(System.Net.WebRequest.Create(textURL),
                  System.Net.HttpWebRequest)

        ' HTTP Webrequest
        Dim getRequest As System.Net.HttpWebRequest =
            CType(System.Net.WebRequest.Create(textURL),
                  System.Net.HttpWebRequest)
        getRequest.Method = "GET"

        ' HTTP Webresponse
        Dim getResponse As System.Net.HttpWebResponse =
                    CType(getRequest.GetResponse(),
                          System.Net.HttpWebResponse)
        Dim getResponseStream As System.IO.StreamReader =
                    New System.IO.StreamReader(getResponse.GetResponseStream())

        ' Webresponese einlesen
        Dim getResponseString As String = getResponseStream.ReadToEnd()


        Dim tempVersion As String = getResponseString
        ' For example, a body containing the marker followed by "2.3.1 </a></li>" gives "2.3.1".
        Dim versionString As String = Split(Split(tempVersion, ">TELTANOR+ Vollversion Version ")(1).ToString, " </a></li>")(0)

        getResponseStream.Close()

        Return versionString
    End Function

    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, Me.LookAndFeel)
    End Function

    ''' <summary>
    ''' Pads each dot-separated part to three digits, joins them, then uses CInt to drop leading
    ''' zeros. "2.3.15" becomes "002003015" and then "2003015". A non-numeric part throws, and four
    ''' parts exceed the Integer range.
    ''' </summary>
    Private Function FormatVersionString(ByVal isDBVersion As String) As String
        Dim tmpVersion As String = ""
        Dim splitText() As String
        splitText = isDBVersion.Split("."c)

        For Each s As String In splitText
            tmpVersion = tmpVersion + CInt(s).ToString("000")
        Next

        Return CInt(tmpVersion).ToString
    End Function

    Private Sub frmInfo_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The date shown is the executing assembly file's creation time, not a build stamp.
        Dim strCreationDate = File.GetCreationTime(Reflection.Assembly.GetExecutingAssembly.Location)

        SimpleLabelItem1.AppearanceItemCaption.Font = stdFont
        SimpleLabelItem2.AppearanceItemCaption.Font = stdFont
        SimpleLabelItem3.AppearanceItemCaption.Font = stdFont
        SimpleLabelItem4.AppearanceItemCaption.Font = stdFont

        SimpleLabelItem1.Text = "Programm Versionsnummer: " & Application.ProductVersion
        SimpleLabelItem2.Text = "Datum: " & strCreationDate.ToString("dd.MM.yyyy")
        SimpleLabelItem4.Text = "Datenbank Versionsnummer: " & frmStart.TELTANORServer.AktuelleServerVersion
        SimpleLabelItem3.Text = "Copyright © 2021 - " & Date.Now.Year.ToString & " SYNORIX-RALRETEC GMBH"

        BtnOK.Appearance.BackColor = btnOkColor
        BtnOK.Appearance.ForeColor = btnOKForeColor
        BtnOK.Appearance.Font = btndFontOK
    End Sub

    Private Sub frmInfo_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Keeps the OK button 10 pixels from the panel's right edge.
        BtnOK.Left = PanelControl1.Width - BtnOK.Width - 10
    End Sub
End Class
