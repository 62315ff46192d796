Imports System.Data.SqlClient
''' <summary>
''' Dialog for one row of [User]. The parameterless constructor creates a user, the grid
''' constructor edits the user in the given row. The password is set only for a new user; an
''' existing one changes it through frmPasswortAendern.
''' </summary>
Public Class frmBenutzer
    ''' <summary>
    ''' Decides between insert and update and whether the password is checked and saved.
    ''' </summary>
    Private _istNeu As Boolean
    ''' <summary>
    ''' Stays 0 for a new user until the insert returns the new identity.
    ''' </summary>
    Private _ID As Integer

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        _istNeu = True
        Me.Text += " - NEU ANLEGEN"
    End Sub

    Public Sub New(myClickedHandle As Integer, GridView1 As DevExpress.XtraGrid.Views.Grid.GridView)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        _istNeu = False
        ' Appending "" turns a DBNull cell into an empty text for the fields below.
        _ID = CInt(GridView1.GetRowCellValue(myClickedHandle, "Id"))
        TextEditVorname.Text = GridView1.GetRowCellValue(myClickedHandle, "Vorname") & ""
        TextEditNachname.Text = GridView1.GetRowCellValue(myClickedHandle, "Nachname") & ""
        TextEditKuerzel.Text = GridView1.GetRowCellValue(myClickedHandle, "kuerzel") & ""
        TextEditEmail.Text = GridView1.GetRowCellValue(myClickedHandle, "Email") & ""
        MemoEditKommentar.Text = GridView1.GetRowCellValue(myClickedHandle, "Kommentar") & ""
        ' A DBNull in alleMandanten counts as False.
        CheckEditAlleMandanten.Checked = CBool(If(IsDBNull(GridView1.GetRowCellValue(myClickedHandle, "alleMandanten")), False, GridView1.GetRowCellValue(myClickedHandle, "alleMandanten")))
        ' Passwords are changed with frmPasswortAendern ("Passwort ändern").
        LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.Text += " - ÄNDERN"
    End Sub

    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, LookAndFeel)
    End Function

    Private Sub frmBenutzer_Load(sender As Object, e As EventArgs) Handles Me.Load
        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor
    End Sub

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        ' check controls
        If TextEditKuerzel.Text.Trim.Length = 0 Then
            TextEditKuerzel.ErrorText = "Falsche Länge!"
            MsgBox("Bitte ein Kürzel eingeben.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Applies only to a new user. The password is not trimmed, so spaces count toward the 4
        ' characters.
        If _istNeu And TextEditPasswort.Text.Length < 4 Then
            TextEditPasswort.ErrorText = "Falsche Länge!"
            MsgBox("Passwört muss mindestens 4 Zeichen lang sein.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The insert selects from the creating user's row, so lastMandantID, lastBAUMModul and
        ' lastBAUMJahr are copied from it; PassGeandertAm is set to now. If @Admin matches no row,
        ' no user is inserted.
        Dim strInsert As String = "Insert into [User]([Vorname],[Nachname],[kuerzel],[Email],[Kommentar],[alleMandanten],[Passwort],[PassGeandertAm],[lastMandantID],[lastBAUMModul],[lastBAUMJahr])
select @1,@2,@3,@4,@5,@6,@Passwort,GETDATE(),[lastMandantID],[lastBAUMModul],[lastBAUMJahr] from [User] where ID=@Admin"
        Dim strUpdate As String = "Update [User] set [Vorname]=@1,[Nachname]=@2,[kuerzel]=@3,[Email]=@4,[Kommentar]=@5,[alleMandanten]=@6 where ID=@ID"
        Using conn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            conn.Open()
            ' For a new user, _ID is still 0, so the count compares against every row whose ID is
            ' not 0.
            Using cmd As New SqlCommand("Select count(ID) from [User] where kuerzel=@3 and ID<>@ID", conn)
                Try
                    cmd.Parameters.Add("@3", SqlDbType.NVarChar).Value = TextEditKuerzel.Text.Trim
                    cmd.Parameters.Add("@ID", SqlDbType.Int).Value = _ID
                    ' The short code is the login name, so it must be unique.
                    If CInt(cmd.ExecuteScalar) > 0 Then
                        MsgBox("Das Kürzel ist bereits vergeben.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    ' The parameters are added to the command of the check, so @3 and @ID from the
                    ' check also serve the insert and the update.
                    cmd.Parameters.Add("@1", SqlDbType.NVarChar).Value = TextEditVorname.Text
                    cmd.Parameters.Add("@2", SqlDbType.NVarChar).Value = TextEditNachname.Text
                    cmd.Parameters.Add("@4", SqlDbType.NVarChar).Value = TextEditEmail.Text
                    cmd.Parameters.Add("@5", SqlDbType.NVarChar).Value = MemoEditKommentar.Text
                    cmd.Parameters.Add("@6", SqlDbType.Bit).Value = CheckEditAlleMandanten.Checked
                    If _istNeu Then
                        ' The new user starts on the client and tree of the user who creates it.
                        cmd.CommandText = strInsert
                        ' Only the CalculateMD5 value of the password is stored.
                        cmd.Parameters.Add("@Passwort", SqlDbType.NVarChar).Value = CalculateMD5(TextEditPasswort.Text)
                        cmd.Parameters.Add("@Admin", SqlDbType.Int).Value = frmStart.angemeldeterBenutzer.BenutzerID
                        cmd.ExecuteNonQuery()
                        ' @@IDENTITY on this same connection returns the identity the insert just
                        ' created.
                        cmd.CommandText = "Select @@IDENTITY"
                        _ID = CInt(cmd.ExecuteScalar)
                        'berechtigungen des anlegenden Benutzers an neuen Benutzer anfügen
                        cmd.Parameters.Clear()
                        ' Gives the new user the same client assignments as the creating user;
                        ' this statement is run by the ExecuteNonQuery after the If.
                        cmd.CommandText = "insert into UserMdt(Id_Mandant, Id_User) select Id_Mandant, @NewID from UserMdt where Id_User = @Admin"
                        cmd.Parameters.Add("@NewID", SqlDbType.Int).Value = _ID
                        cmd.Parameters.Add("@Admin", SqlDbType.Int).Value = frmStart.angemeldeterBenutzer.BenutzerID
                    Else
                        ' The update sets only the name, contact and client fields; the password
                        ' stays as it is.
                        cmd.CommandText = strUpdate
                    End If
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern des Benutzers.")
                    My.Application.Log.WriteEntry("Fehler beim Speichern des Benutzers. " & ex.Message, TraceEventType.Error)
                    ' Leaving before DialogResult keeps the dialog open so the user can correct
                    ' the input.
                    Exit Sub
                End Try
            End Using
        End Using
        ' Setting DialogResult to OK closes the modal dialog and tells the caller that the user
        ' was saved.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
