' Shows the roles from the UserProfilOptionen table in a banded, read-only grid and handles
' creating, editing and deleting them. Right-clicking a data row stores its handle and opens the
' roles popup menu on the start form. The edit and delete methods here then read that stored
' handle. Creating and editing go through the frmRolle dialog, while deleting runs two SQL deletes
' in one transaction. After each change the grid's view info is saved through the helper, the
' table is refilled and the view info is loaded again.
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports System.Windows
Imports DevExpress.XtraPrinting.Native

Public Class ucRollenliste
    ''' <summary>
    ''' Row handle of the role last clicked or right-clicked, where -1 means none. RolleLöschen and
    ''' RolleBearbeiten read it, so it must point at a data row before they run.
    ''' </summary>
    Dim _klickedHandleRolleListe As Integer = -1
    ''' <summary>
    ''' Created in the Load handler and keyed on profil_id. It is Nothing until the control has
    ''' loaded, so every change method needs Load to have run first.
    ''' </summary>
    Private _helper As RefreshHelper


    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Header bands, group rows, rows and column headers all use 11 pt Verdana, and the row,
        ' band and header heights are all set to 45 to fit that font.
        GridBand1.AppearanceHeader.Font = New Font(New FontFamily("Verdana"), 11, FontStyle.Bold)
        gridBand2.AppearanceHeader.Font = New Font(New FontFamily("Verdana"), 11, FontStyle.Bold)
        gridBand3.AppearanceHeader.Font = New Font(New FontFamily("Verdana"), 11, FontStyle.Bold)
        gridBand4.AppearanceHeader.Font = New Font(New FontFamily("Verdana"), 11, FontStyle.Bold)
        gridBandAH.AppearanceHeader.Font = New Font(New FontFamily("Verdana"), 11, FontStyle.Bold)

        GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        gridBandAH.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

        colAH_sperren.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colK_DatumswerteAendern.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colK_Durchgesehen.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colK_Fertig.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colK_Qualitaetssicherung.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colV_Benutzer.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colV_Handbücher.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colV_Mandanten.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colV_Rollen.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colZugang_Eigene_Praxis.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colZugang_Einstellungen.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

        ' The grid is display-only: changes go through the dialog or the delete path. Focus is
        ' drawn around the whole row rather than a single cell.
        BandedGridView1.OptionsBehavior.Editable = False
        BandedGridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        BandedGridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus

        BandedGridView1.RowHeight = 45
        BandedGridView1.BandPanelRowHeight = 45
        BandedGridView1.GroupRowHeight = 45
        BandedGridView1.Appearance.GroupRow.Font = New Font(New FontFamily("Verdana"), 11, FontStyle.Bold)
        BandedGridView1.Appearance.Row.Font = New Font(New FontFamily("Verdana"), 11, FontStyle.Regular)
        BandedGridView1.Appearance.Row.Options.UseFont = True
        BandedGridView1.ColumnPanelRowHeight = 45
        BandedGridView1.Appearance.HeaderPanel.Font = New Font(New FontFamily("Verdana"), 11, FontStyle.Bold)

        ' Between BeginUpdate and EndUpdate the auto-filter row is shown only long enough to take
        ' the focus, then hidden again if it was off, so the toggle is never painted.
        BandedGridView1.BeginUpdate()

        'zeige unten in jeder Spalte einen Filter an
        Dim originalFilterActive As Boolean = BandedGridView1.OptionsView.ShowAutoFilterRow
        If originalFilterActive = False Then
            BandedGridView1.OptionsView.ShowAutoFilterRow = True
        End If
        'setze Focus auf AutoFilterrowCell (Sollte hierdurch höchstens auf erster Zeile tun && TOppostion = true)
        BandedGridView1.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
        'entferne AutoFilterRow , wenn diese nicht originalerweise angezeigt wurde 
        If originalFilterActive = False Then
            BandedGridView1.OptionsView.ShowAutoFilterRow = False
        End If

        BandedGridView1.EndUpdate()

        ' First load of the roles. Later reloads go through anzeigeLaden.
        Me.UserProfilOptionenTableAdapter.Fill(Me.TELTANORDataSet.UserProfilOptionen)
    End Sub

    ''' <summary>
    ''' Opens the role dialog without a row handle, which is the create path. It refreshes after the
    ''' dialog closes, whatever the dialog's result.
    ''' </summary>
    Sub Rolle_Neu()
        Dim frmNeu = New frmRolle()
        frmNeu.ShowDialog()
        frmNeu.Dispose()


        'Gridlayout speichern
        _helper.SaveViewInfo()

        anzeigeLaden()


        'Gridlayout laden
        _helper.LoadViewInfo()

    End Sub

    Public Sub anzeigeLaden()
        ' ClearBeforeFill empties the table before filling it. Rows deleted in the database or
        ' removed from the grid therefore neither linger nor appear twice.
        Me.UserProfilOptionenTableAdapter.ClearBeforeFill = True
        Me.UserProfilOptionenTableAdapter.Fill(Me.TELTANORDataSet.UserProfilOptionen)

    End Sub

    Sub RolleLöschen()
        Dim frmDelete = New frmRolle(_klickedHandleRolleListe, BandedGridView1)
        Dim RolleName As String = BandedGridView1.GetRowCellValue(_klickedHandleRolleListe, colname.FieldName)
        Dim profil_id As Integer = BandedGridView1.GetRowCellValue(_klickedHandleRolleListe, colprofil_id.FieldName)

        ' Profile id 1 is refused before the user is even asked; the message names it the
        ' Administrator role.
        If profil_id = 1 Then
            MsgBox("Die Rolle Administrator darf nicht gelöscht werden.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBox(" Soll die Rolle: " & RolleName & " wirklich gelöscht werden?", MsgBoxStyle.OkCancel, "Bestätigen") = MsgBoxResult.Ok Then
            ' The row leaves the grid before any database work. Because the reload below clears
            ' and refills the table, the row reappears if the database delete fails.
            BandedGridView1.DeleteRow(_klickedHandleRolleListe)

            ' Members are deleted before the profile, on one connection and one transaction, so
            ' both deletes take effect together or not at all. Parameter @1 is bound to the
            ' profile id for each statement.
            Dim strsql_delete_members = "delete from [UserProfilMembers] where [profil_id] = @1"
            Dim strsql_delete_profile = "delete from [UserProfile] where [profil_id] = @1"

            Dim strconn As String = My.Settings.TELTANOR_ConnectionString
            Try
                Using conn As New SqlConnection(strconn)
                    conn.Open()
                    Dim transaction As SqlTransaction = conn.BeginTransaction()

                    Using command As New SqlCommand()
                        command.Connection = conn
                        command.Transaction = transaction
                        command.CommandType = CommandType.Text

                        'Rollen mitglieder löschen
                        command.CommandText = strsql_delete_members
                        command.Parameters.Clear()
                        command.Parameters.AddWithValue("@1", profil_id)
                        Try
                            ' ExecuteScalar runs the delete statement, and its return value is not
                            ' used.
                            command.ExecuteScalar()
                        Catch ex As Exception
                            MsgBox("Fehler beim Löschen der Rollenmitglieder. ")
                            My.Application.Log.WriteEntry("Fehler beim Löschen der Rollenmitglieder. " & ex.Message & ")", TraceEventType.Error)
                            ' Exit Try leaves only this inner Try; the role deletion below
                            ' is skipped because the transaction has been rolled back.
                            transaction.Rollback()
                            transaction = Nothing
                            Exit Try
                        End Try

                        'Rolle löschen
                        command.CommandText = strsql_delete_profile
                        command.Parameters.Clear()
                        command.Parameters.AddWithValue("@1", profil_id)
                        Try
                            If transaction Is Nothing Then Exit Try
                            command.ExecuteScalar()
                            ' The only commit, reached after both deletes have run without an
                            ' exception.
                            transaction.Commit()
                        Catch ex As Exception
                            MsgBox("Fehler beim Löschen der Rolle. ")
                            My.Application.Log.WriteEntry("Fehler beim Auslesen der Rolle. " & ex.Message & ")", TraceEventType.Error)
                            transaction.Rollback()
                            Exit Try
                        End Try
                    End Using
                    conn.Close()
                End Using

            Catch ex As Exception
                ' This outer handler catches failures outside the two inner blocks, such as
                ' opening the connection or starting the transaction. The refresh below still runs
                ' afterwards.
                MsgBox("Fehler beim Löschen der Rolle")
            End Try

            'Gridlayout speichern
            _helper.SaveViewInfo()

            ' The save, refill and load happen whether or not the delete worked, so after a
            ' confirmed delete the grid shows the database's current state.
            anzeigeLaden()
            'Gridlayout laden
            _helper.LoadViewInfo()
        End If

    End Sub

    Sub RolleBearbeiten()
        ' Passing the stored handle and the view selects the edit path of the dialog, which reads
        ' the row from the grid itself.
        Dim frmEdit = New frmRolle(_klickedHandleRolleListe, BandedGridView1)
        frmEdit.ShowDialog()
        frmEdit.Dispose()


        'Gridlayout speichern
        _helper.SaveViewInfo()

        anzeigeLaden()


        'Gridlayout laden
        _helper.LoadViewInfo()
    End Sub


    Private Sub BandedGridView1_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles BandedGridView1.RowClick
        ' A left click on any row overwrites the stored handle. This includes group rows or the
        ' auto-filter row, whose handles are negative.
        _klickedHandleRolleListe = e.RowHandle
    End Sub

    Private Sub BandedGridView1_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles BandedGridView1.PopupMenuShowing

        ' Only hits inside a row open the menu. The handle is reset first, so a row with a
        ' negative handle leaves -1 behind rather than an older selection.
        If e.HitInfo.InRow = True Then

            _klickedHandleRolleListe = -1

            If e.HitInfo.RowHandle < 0 Then Exit Sub

            _klickedHandleRolleListe = e.HitInfo.RowHandle

            Dim mausPosition As Point = Control.MousePosition

            ' The popup menu belongs to the start form and opens at the mouse position in screen
            ' coordinates.
            frmStart.PopupMenuVerwaltungRollen.ShowPopup(mausPosition)

        End If

    End Sub

    Private Sub ucRollenliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The helper is bound to this view and uses profil_id as the key column.
        _helper = New RefreshHelper(BandedGridView1, "profil_id")

    End Sub

    ''' <summary>
    ''' Runs the same sequence as Rolle_Neu (dialog, save view info, refill, load view info) but is
    ''' public, so it can also be called from outside this control.
    ''' </summary>
    Public Sub RolleNeuAnlegen()
        Dim frmNeu As New frmRolle
        frmNeu.ShowDialog()
        frmNeu.Dispose()


        'Gridlayout speichern
        _helper.SaveViewInfo()

        anzeigeLaden()


        'Gridlayout laden
        _helper.LoadViewInfo()

    End Sub
End Class
