' Shows the User table in a DevExpress grid and offers create, edit, delete and password-change
' actions for a chosen row. Row clicks and the context-menu event store the row handle in a shared
' field, and the action methods read that handle to get the row's Id and other values. They then
' open a modal dialog or run a delete, and afterwards refill the table. Refills go through a
' RefreshHelper that saves view info before the fill and restores it after, so the helper has to
' exist, which happens in Load, before any reload runs. Deletion removes the user's profile
' memberships and the user row inside one SQL transaction.
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient


Public Class ucBenutzerliste
    Public Sub BenutzerNeu()
        Dim Benutzer As New frmBenutzer
        Benutzer.ShowDialog()
        Benutzer.Dispose()
        ' anzeigeLaden only delegates to reloadList, so this is the same refill that the other
        ' actions use.
        anzeigeLaden()
    End Sub

    Public Sub BenutzerBearbeiten()
        ' The handle comes from RowClick or PopupMenuShowing and is still -1 if neither has fired
        ' yet.
        Dim IDBenutzerListe As Integer = _klickedHandleBenutzerListe
        Dim Benutzer As New frmBenutzer(IDBenutzerListe, GridView1)
        Benutzer.ShowDialog()
        Benutzer.Dispose()
        reloadList()
    End Sub

    Public Sub BenutzerLöschen()
        ' GetRowCellValue returns an Object, which is converted implicitly to Integer here and to
        ' String on the next line.
        Dim idUser As Integer = Me.GridView1.GetRowCellValue(_klickedHandleBenutzerListe, "Id")
        Dim nachname As String = Me.GridView1.GetRowCellValue(_klickedHandleBenutzerListe, "Nachname")
        ' The row with Id 1 and the row of the signed-in user are both refused before the
        ' confirmation dialog is shown.
        If idUser = 1 Then
            MsgBox("Der Administrator kann nicht gelöscht werden.", MsgBoxStyle.Critical)
        Else

            If idUser = frmStart.angemeldeterBenutzer.BenutzerID Then
                MsgBox("Der angemeldete Nutzer kann nicht gelöscht werden.", MsgBoxStyle.Critical)

            Else


                If MsgBox(" Soll der Benutzer: " + nachname + " wirklich gelöscht werden?", MsgBoxStyle.OkCancel, "Bestätigen") = MsgBoxResult.Ok Then

                    ' The grid row is removed before the SQL runs. The reloadList at the end
                    ' refills from the database, so after a rollback the row shows up again.
                    Me.GridView1.DeleteRow(_klickedHandleBenutzerListe)

                    ' Memberships are deleted first, in the same transaction as the user row. Both
                    ' statements bind @1 to idUser.
                    Dim commandTextDelete1 As String = "Delete from [UserProfilMembers] where [user_id]=@1"
                    Dim commandTextDelete2 As String = "delete from [User] where [Id] = @1"
                    Dim connectionString As String = Settings.Default.TELTANOR_ConnectionString

                    Try

                        Using connection As New SqlConnection(connectionString)

                            connection.Open()

                            Dim transaction As SqlTransaction = connection.BeginTransaction()
                            Dim mitgliederGeloescht As Boolean = True

                            Using command As SqlCommand = New SqlCommand()

                                command.Connection = connection
                                command.Transaction = transaction
                                command.CommandType = CommandType.Text
                                command.CommandText = commandTextDelete1

                                command.Parameters.Clear()
                                command.Parameters.AddWithValue("@1", idUser)
                                ' A failure here is reported and logged; the user delete
                                ' below is then skipped and the transaction rolled back.
                                Try

                                    ' ExecuteScalar is used only to run the statement, and its
                                    ' result is ignored.
                                    command.ExecuteScalar()

                                Catch ex As Exception

                                    MsgBox("Fehler beim Löschen der Profilmitgliedschaft. ")
                                    mitgliederGeloescht = False

                                    My.Application.Log.WriteEntry("Fehler beim Löschen der Rollenmitglieder. " & ex.Message + ")", TraceEventType.Error)

                                End Try
                                command.CommandText = commandTextDelete2
                                command.Parameters.Clear()
                                command.Parameters.AddWithValue("@1", idUser)


                                ' The user delete and the commit run only when the membership
                                ' delete succeeded. The commit therefore covers both statements,
                                ' and any failure rolls both back.
                                If mitgliederGeloescht Then
                                    Try

                                        command.ExecuteScalar()
                                        transaction.Commit()

                                    Catch ex As Exception

                                        MsgBox("Fehler beim Löschen des Benutzers. ")

                                        My.Application.Log.WriteEntry("Fehler beim Auslesen der Rolle. " & ex.Message + ")", TraceEventType.Error)

                                        transaction.Rollback()

                                    End Try
                                Else
                                    transaction.Rollback()
                                End If

                            End Using

                            connection.Close()

                        End Using

                    Catch ex As Exception

                        ' This outer handler catches failures outside the inner Try blocks, such
                        ' as opening the connection or starting the transaction.
                        MsgBox("Fehler beim Löschen der Rolle")

                    End Try
                    ' Runs after every confirmed delete, whether it succeeded or failed, so the
                    ' grid matches the database again.
                    reloadList()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' This overload takes the Id and Kuerzel from a passed user object instead of the grid. It
    ''' does not reload the list.
    ''' </summary>
    Public Sub BenutzerPasswortÄndern(angemeldeterBenutzer As TELTANOR.Benutzer)
        Dim Passwort As New frmPasswortAendern(angemeldeterBenutzer.BenutzerID, angemeldeterBenutzer.Kuerzel)

        Passwort.ShowDialog()
        Passwort.Dispose()

    End Sub
    Public Sub BenutzerPasswortÄndern()
        ' The values are looked up through the designer columns' field names instead of literal
        ' strings.
        Dim idUser As Integer = Me.GridView1.GetRowCellValue(_klickedHandleBenutzerListe, colId.FieldName)
        Dim kuerzel As String = Me.GridView1.GetRowCellValue(_klickedHandleBenutzerListe, colkuerzel.FieldName)
        Dim Passwort As New frmPasswortAendern(idUser, kuerzel)

        Passwort.ShowDialog()
        Passwort.Dispose()

    End Sub
    ''' <summary>
    ''' -1 means no row has been chosen. The value is overwritten by every row click and every
    ''' context-menu request on a row.
    ''' </summary>
    Dim _klickedHandleBenutzerListe As Integer = -1


    Public Sub New()

        InitializeComponent()

        'Then I initialize other objects etc.

        BarManager1.Form = Me
        Me.GridView1.OptionsBehavior.Editable = (False)
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus

        Me.GridView1.RowHeight = 45
        Me.GridView1.GroupRowHeight = 45
        Me.GridView1.Appearance.GroupRow.Font = New Font(New FontFamily("Verdana"), 11, FontStyle.Bold)
        Me.GridView1.Appearance.Row.Font = New Font(New FontFamily("Verdana"), 11, FontStyle.Regular)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.ColumnPanelRowHeight = 45

        Me.GridView1.Appearance.HeaderPanel.Font = New Font(New FontFamily("Verdana"), 11, FontStyle.Bold)

        ' The auto-filter row is shown for a moment so that focus can be placed on it, and then
        ' the old setting is restored. For example, if ShowAutoFilterRow was False, it is set
        ' True, focus moves to AutoFilterRowHandle, and it goes back to False. BeginUpdate and
        ' EndUpdate batch these changes.
        Me.GridView1.BeginUpdate()
        Dim bTemp As Boolean = Me.GridView1.OptionsView.ShowAutoFilterRow
        If Not bTemp Then
            Me.GridView1.OptionsView.ShowAutoFilterRow = True
        End If

        Me.GridView1.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle


        If Not bTemp Then
            Me.GridView1.OptionsView.ShowAutoFilterRow = False
        End If
        Me.GridView1.EndUpdate()

        ' The first fill skips the helper because _helper is only created in Load.
        Me.UserTableAdapter.Fill(Me.TELTANORDataSet.User)

    End Sub
    Public Sub User_Neu()

        Dim Benutzer As New frmBenutzer
        Benutzer.ShowDialog()
        Benutzer.Dispose()
        reloadList()
    End Sub


    Private Sub GridView1_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles GridView1.PopupMenuShowing

        ' The handle is reset first, so a negative handle such as a group or filter row leaves -1
        ' and shows no menu.
        If e.HitInfo.InRow Then
            _klickedHandleBenutzerListe = -1
            If e.HitInfo.RowHandle < 0 Then
                Exit Sub
            End If
            _klickedHandleBenutzerListe = e.HitInfo.RowHandle

            'jetzt PopupMenu anzeigen
            Dim p = Control.MousePosition
            ' The context menu belongs to frmStart and opens at the current mouse position.
            frmStart.PopupMenuVerwaltungBenutzer.ShowPopup(p)


        End If
    End Sub
    Private Sub GridView1_RowClick(sender As Object, e As RowClickEventArgs) Handles GridView1.RowClick

        _klickedHandleBenutzerListe = e.RowHandle
    End Sub

    Public Sub anzeigeLaden()
        reloadList()
    End Sub

    ''' <summary>
    ''' This is created in Load and keyed on the Id column. reloadList uses it without a null check.
    ''' </summary>
    Private _helper As RefreshHelper


    Private Sub reloadList()
        ' The view info is saved before the table is cleared and refilled, and restored
        ' afterwards.
        _helper.SaveViewInfo()
        ' With ClearBeforeFill set, rows removed from the database also disappear from the
        ' DataTable and are not kept alongside the refilled ones.
        Me.UserTableAdapter.ClearBeforeFill = True
        Me.UserTableAdapter.Fill(Me.TELTANORDataSet.User)
        _helper.LoadViewInfo()
    End Sub

    Private Sub ucBenutzerliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _helper = New RefreshHelper(Me.GridView1, "Id")
    End Sub

    Private Sub GridView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView1.MouseDown

    End Sub
End Class
