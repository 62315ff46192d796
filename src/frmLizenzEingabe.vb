' Collects a licensee name and activation code, shows the registration key on load, and on confirm
' saves the name into meineLizenz before passing the code to lizenzSpeichern. That routine either
' resets the license or registers through modLizenzverwaltung.softwareRegistrieren. After either
' path, setMD5Server writes a hash derived from the database's creation date into the Datenbank
' table.
Imports System.Data.SqlClient

Public Class frmLizenzEingabe
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        ' An empty name or activation code shows an error box, and nothing is saved or registered.
        If TextEditLizenznehmer.Text.Length < 1 Or TextEditLizenzcode.Text.Length < 0 _
        Or TextEditFreischaltcode.Text.Length < 1 Then

            MsgBox("Bitte prüfen Sie alle Felder auf korrekte Eingabe.", MsgBoxStyle.Critical)
        Else
            meineLizenz.Name = TextEditLizenznehmer.Text
            lizenzSpeichern(TextEditFreischaltcode.Text)
            ' Runs whatever lizenzSpeichern did, including after a successful registration has
            ' already called Me.Close.
            setMD5Server()
        End If
    End Sub

    Private Sub setMD5Server()
        ' The date is read for the database named TELTANOR, whichever database the connection string
        ' opens.
        Dim myStr As String = "SELECT create_date FROM sys.databases where Name = 'TELTANOR'"
        ' Any failure is swallowed by the empty Catch, so the stored check value silently stays as
        ' it was.
        Try
            Dim [CDate] As Date
            Using Conn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
                Conn.Open()
                Using myCommand As SqlCommand = New SqlCommand(myStr, Conn)
                    myCommand.CommandText = myStr
                    ' If no database row matches, ExecuteScalar yields Nothing, which
                    ' Convert.ToDateTime turns into Date.MinValue instead of throwing.
                    [CDate] = Convert.ToDateTime(myCommand.ExecuteScalar)
                End Using
                ' The update has no WHERE clause, so every row of Datenbank receives the same
                ' value.
                myStr = "Update Datenbank set ServerCheck = @1"
                Using myCommand As SqlCommand = New SqlCommand(myStr, Conn)
                    myCommand.CommandText = myStr
                    myCommand.Parameters.Clear()
                    ' The format uses the 12-hour "hh" with no AM/PM marker, so a creation time of
                    ' 14:05:09 hashes the same as 02:05:09.
                    myCommand.Parameters.AddWithValue("@1", modMD5.CalculateMD5([CDate].ToString("dd.MM.yyyy hh:mm:ss") & "hllWlt"))
                    myCommand.ExecuteNonQuery()
                End Using
                If Conn.State = ConnectionState.Open Then
                    Conn.Close()
                End If

            End Using

        Catch ex As Exception
        End Try
    End Sub

    Public Sub lizenzSpeichern(ByVal myFreischaltcode As String)
        ' A failing statement is skipped and execution continues, so the messages that follow
        ' still appear if a database call fails.
        On Error Resume Next
        Dim commandoneu As Boolean = False
        Dim myConnString As String
        myConnString = My.Settings.TELTANOR_ConnectionString
        ' Ten zeros is the reset code, and the reset happens only after both a Yes and an OK
        ' confirmation.
        If myFreischaltcode = "0000000000" Then
            Dim fragen As Integer = MsgBox("Möchten Sie die Lizenz wirklich zurücksetzen?", vbQuestion + vbYesNo)
            If fragen = MsgBoxResult.Yes Then
                fragen = MsgBox("Danach ist eine erneute Freischaltung notwendig!", vbCritical + vbOKCancel)
                If fragen = MsgBoxResult.Ok Then
                    Dim sql As String = "delete from LicVersion"
                    Using sqlconn As SqlConnection = New SqlConnection(myConnString)
                        sqlconn.Open()
                        Using CMD As SqlCommand = New SqlCommand(sql, sqlconn)
                            CMD.ExecuteNonQuery()
                        End Using
                        sqlconn.Close()
                    End Using
                    MsgBox("Die Lizenz wurde zurückgesetzt. Bitte registrieren Sie Ihr Produkt erneut.", vbInformation)
                    ' getRegKey is called only when the registration number has fewer than two
                    ' characters, before versionCheck(False) runs.
                    If meineLizenz.regNumber.Length < 2 Then
                        modLizenzverwaltung.getRegKey()
                    End If
                    modLizenzverwaltung.versionCheck(False)
                End If
            End If
        Else
            ' Codes of three characters or fewer do nothing and leave the form open.
            If myFreischaltcode.Length > 3 Then
                If modLizenzverwaltung.softwareRegistrieren(myFreischaltcode, TextEditLizenznehmer.Text) Then
                    MsgBox("Produkt wurde erfolgreich lizensiert.", vbInformation)
                    Me.Close()
                End If
            Else

            End If
        End If
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub frmLizenzEingabe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' One Verdana 11-point font is shared by all three captions and all three editors.
        Dim myNewFont As New Drawing.Font(New Drawing.FontFamily("Verdana"), 11, Drawing.FontStyle.Regular)

        TextEditLizenzcode.Font = myNewFont
        LayoutControlItem1.AppearanceItemCaption.Font = myNewFont
        LayoutControlItem2.AppearanceItemCaption.Font = myNewFont
        LayoutControlItem3.AppearanceItemCaption.Font = myNewFont
        TextEditLizenzcode.Font = myNewFont
        TextEditLizenznehmer.Font = myNewFont
        TextEditFreischaltcode.Font = myNewFont
        TextEditLizenzcode.Text = modLizenzverwaltung.getRegKey
        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor
    End Sub
End Class
