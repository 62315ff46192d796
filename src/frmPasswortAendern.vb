''' <summary>
''' A dialog that sets a new password for one user row. It requires the first entry to be at least 4
''' characters long and both entries to match. It then stores the value returned by CalculateMD5 in
''' the Passwort column of the [User] row. The target ID comes from the constructor, or from
''' frmStart.angemeldeterBenutzer when that ID is 0. Both buttons are right-aligned and vertically
''' centred in PanelControl1 on load and on every resize.
''' </summary>
Public Class frmPasswortAendern

    ''' <summary>
    ''' 0 means no explicit user was given, so the click handler falls back to the logged-in user.
    ''' </summary>
    Dim _BenutzerID As Integer = 0
    ''' <summary>
    ''' kuerzel is only shown in the title bar, appended in parentheses.
    ''' </summary>
    Public Sub New(BenutzerID As Integer, kuerzel As String)

        ' Dieser Aufruf ist für den Designer erforderlich.
        _BenutzerID = BenutzerID
        InitializeComponent()

        ' Fügen Sie nach dem InitializeComponent()-Aufruf Initialisierungen hinzu.
        Me.Text = Me.Text & " (" & kuerzel & ")"
    End Sub

    Private Sub frmPasswortAendern_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The cancel button gets a 10 px right margin and the OK button sits 20 px left of it. For
        ' example, a panel width of 400 and button widths of 80 give Lefts of 310 and 210.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20
        ' CInt rounds to even, so a panel height of 50 and a button height of 25 give 12.5, which
        ' becomes 12.
        BtnAbbrechen.Top = CInt((PanelControl1.Height - BtnAbbrechen.Height) / 2)
        BtnAnmelden.Top = BtnAbbrechen.Top
    End Sub

    Private Sub frmPasswortAendern_Load(sender As Object, e As EventArgs) Handles Me.Load
        TextEditPasswort1.Font = stdFont
        TextEditPasswort2.Font = stdFont
        LayoutControlItem1.AppearanceItemCaption.Font = stdFont
        LayoutControlItem2.AppearanceItemCaption.Font = stdFont
        LayoutControlItem3.AppearanceItemCaption.Font = stdFont
        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor
        ' Same layout as the resize handler, so the buttons are placed correctly before any resize
        ' occurs.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20
        BtnAbbrechen.Top = CInt((PanelControl1.Height - BtnAbbrechen.Height) / 2)
        BtnAnmelden.Top = BtnAbbrechen.Top
    End Sub

    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, LookAndFeel)
    End Function

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        ' An empty entry also fails here. Only the first field is length-checked, because the
        ' match check below forces the second to be identical.
        If TextEditPasswort1.Text.Length < 4 Then
            MsgBox("Passwört muss mindestens 4 Zeichen lang sein.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If TextEditPasswort1.Text <> TextEditPasswort2.Text Then
            MsgBox("Passwörter nicht gleich. Das Passwort konnte nicht geändert werden.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Passwort verschnüselt:
        Dim strPasswort As String = CalculateMD5(TextEditPasswort1.Text)
        ' The Finally block closes this connection if an exception leaves it open.
        Dim conn As New Data.SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
        Dim strSQL As String = "Update [User] Set Passwort=@Passwort where ID=@ID"
        Try
            conn.Open()
            Using myCommand As New Data.SqlClient.SqlCommand(strSQL, conn)
                myCommand.Parameters.Clear()
                myCommand.Parameters.Add("@Passwort", Data.SqlDbType.NVarChar).Value = strPasswort
                If _BenutzerID = 0 Then
                    myCommand.Parameters.Add("@ID", Data.SqlDbType.NVarChar).Value = frmStart.angemeldeterBenutzer.BenutzerID
                Else
                    myCommand.Parameters.Add("@ID", Data.SqlDbType.NVarChar).Value = _BenutzerID
                End If
                myCommand.ExecuteNonQuery()
            End Using
            conn.Close()
            MsgBox("Passwort erfolgreich geändert!")
            ' Closing only on success keeps the dialog open after an error so the user can retry.
            Me.Close()
        Catch ex As Exception
            MsgBox("Fehler beim Ändern des Passwortes")
        Finally
            If conn.State = ConnectionState.Open Then
                conn.Close()
            End If
        End Try

    End Sub
End Class
