' Shows client records from the Mandant table in a read-only DevExpress grid and offers actions on
' them through a context menu and dialogs. The constructor fills the typed dataset, Load styles
' the grid and creates a RefreshHelper keyed on "Id", and reloadList refills the data while
' keeping the selection and view state. Right-clicks and row clicks store the clicked row handle,
' which the dialog methods then use, so a row must be clicked before those methods run.
' MandantLöschen deletes the selected clients and all their workpaper rows in a single database
' transaction.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Public Class ucMandantenliste
    ''' <summary>
    ''' Grid row handle of the last clicked data row. It is reset to -1 on each row click or
    ''' right-click inside a row, and stays -1 when a group row (negative handle) is hit.
    ''' </summary>
    Private _klickedHandle As Integer = -1
    Private _relationIndex As Integer = -1
    Private _detailID As Integer = -1
    ''' <summary>
    ''' Assigned only in Load, so reloadList must not run before Load has happened.
    ''' </summary>
    Private _helper As RefreshHelper
    Private _Mandant_ID As Integer
    Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        '
        ' Please add any initialization after the InitializeComponent() call.
        '
        Me.InitializeComponent()

        Try
            ' If the fill fails, a message is shown and the control is still built, with an empty
            ' table.
            Me.MandantTableAdapter.FillByMandantenListeohneKanzlei(Me.TELTANORDataSet.Mandant)
            ' With grouping active, this opens every group so the client rows show without extra
            ' clicks.
            Me.GridView1.ExpandAllGroups()
        Catch ex As Exception
            MsgBox("Fehler: " & ex.Message)
        End Try

    End Sub

    Private Sub ucMandantenliste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'GridView-OptImierungsFunktionen'
        Dim fontFam As New FontFamily("Verdana")
        Dim F_bold As New Font(fontFam, 10, FontStyle.Bold)
        Dim F_normal As New Font(fontFam, 10, FontStyle.Regular)

        ' Users cannot edit cells in the grid; changes go through the frmMandanten dialogs, and
        ' MultiSelect below lets MandantLöschen act on several clients at once.
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.FocusRectStyle = DrawFocusRectStyle.RowFocus
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.RowHeight = 32
        Me.GridView1.GroupRowHeight = 20
        Me.GridView1.Appearance.GroupRow.Font = F_bold
        Me.GridView1.Appearance.Row.Font = F_normal
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.ColumnPanelRowHeight = 20
        Me.GridView1.Appearance.HeaderPanel.Font = F_bold
        Me.GridView1.OptionsView.ShowGroupPanel = True

        ' Hiding a column removes it only from the view, so colId still works as a field name for
        ' GetRowCellValue.
        Me.colLogo.Visible = False
        Me.colKanzlei.Visible = False
        Me.colId.Visible = False
        Me.colAbgeschlossenAm.Visible = False
        Me.colAbgeschlossenVon.Visible = False
        Me.colAusgelagertAm.Visible = False
        Me.colAusgelagertVon.Visible = False

        'Drag & Drop deaktivieren
        Me.GridControl1.AllowDrop = False

        'Behalten Sie Ihre Auswahl anhand von Feldwerten bei
        _helper = New RefreshHelper(GridView1, "Id")
    End Sub
    ''' <summary>
    ''' Saves the focus and selection, refills the table from the database, then restores them by
    ''' matching "Id" values, because row handles change after a refill.
    ''' </summary>
    Sub reloadList()
        'Behalten Sie Ihre Auswahl anhand von Feldwerten bei
        _helper.SaveViewInfo()

        ' Without this, the fill would add the rows to the existing ones and the list would show
        ' duplicates.
        Me.MandantTableAdapter.ClearBeforeFill = True
        Me.MandantTableAdapter.FillByMandantenListeohneKanzlei(Me.TELTANORDataSet.Mandant)

        'Behalten Sie Ihre Auswahl anhand von Feldwerten bei
        _helper.LoadViewInfo()
    End Sub
    Private Sub GridView1_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles GridView1.PopupMenuShowing
        ' Only right-clicks on data rows open the menu. Group rows have negative handles and are
        ' ignored, and the handles are cleared first so an earlier row is never reused.
        If e.HitInfo.InRow Then
            _klickedHandle = -1
            _relationIndex = -1
            Dim pPoint As Point = Control.MousePosition
            If e.HitInfo.RowHandle >= 0 Then
                _klickedHandle = e.HitInfo.RowHandle

                'Popupmenue anzeigen
                frmStart.PopupMenuVerwaltungMandanten.ShowPopup(pPoint)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Collects the selected client IDs, counts their workpapers for the confirmation message, then
    ''' deletes the dependent rows, the workpapers and the clients, and reloads.
    ''' </summary>
    Public Sub MandantLöschen()
        Dim selected_rows = Me.GridView1.GetSelectedRows
        Dim selected_Mandant As New List(Of Integer)
        Dim count As Integer
        Dim mandantIds As String
        Dim sql, cnStr As String
        Dim MandantID As Integer = -1
        For i = 0 To Me.GridView1.SelectedRowsCount - 1
            MandantID = Me.GridView1.GetRowCellValue(selected_rows(i), Me.colId.FieldName)
            ' The currently used client is skipped with a message. Example: selected IDs 3, 5 and
            ' 7 with 5 in use give the list 3,7, so mandantIds becomes "3,7".
            If MandantID = frmStart.angemeldeterBenutzer.lastMandantID Then
                MsgBox("Sie können nicht den aktuellen verwendeten Mananten löschen.", vbCritical)
            Else
                selected_Mandant.Add(MandantID)
            End If
        Next

        ' When every selected client was skipped, nothing is deleted and the list is not reloaded.
        If selected_Mandant.Count > 0 Then
            mandantIds = String.Join(Of Integer)(",", selected_Mandant)
            sql = "select count(ID) from Arbeitshilfen where id_Mandant in ({0})"
            cnStr = Settings.Default.TELTANOR_ConnectionString
            Try
                Using cn As New SqlConnection(cnStr)
                    cn.Open()
                    Using cmd As New SqlCommand
                        cmd.Connection = cn
                        cmd.CommandType = CommandType.Text
                        cmd.CommandText = String.Format(sql, mandantIds)
                        Try
                            ' If the count query fails, count stays 0 and the confirmation shows
                            ' no workpaper count.
                            count = cmd.ExecuteScalar
                        Catch ex As Exception
                            MsgBox("Fehler beim Auslesen der Anzahl der Arbeitspapiere (Code M138). ")
                            My.Application.Log.WriteEntry("Fehler beim Auslesen der Anzahl der Arbeitspapiere (Code M138). " & ex.Message & ")", TraceEventType.Error)
                        End Try
                    End Using
                    cn.Close()
                End Using
            Catch ex As Exception
                MsgBox("Fehler beim Auslesen des Mandanten")
                ' If opening the connection fails, the method ends before asking for confirmation.
                Return
            End Try

            'Löschen bestätigen
            If (MsgBox(IIf(count > 0, "Es sind " & count.ToString & " Arbeitspapiere, die mit gelöscht werden." & vbCrLf, "") & "Bitte bestätigen Sie die Löschung mit OK.", MsgBoxStyle.OkCancel, "Bestätigen")) = MsgBoxResult.Ok Then
                'lesen arbeitshilfen ids
                Dim selected_Workpaper As New List(Of String)
                ' The workpaper IDs are collected as strings so they can be joined into one IN
                ' list for the child tables.
                sql = "select ID from Arbeitshilfen where id_Mandant in ({0})"
                Using cn As New SqlConnection(cnStr)
                    cn.Open()
                    Try
                        Using cmd As New SqlCommand(String.Format(sql, mandantIds), cn)
                            Dim rdr As SqlDataReader = cmd.ExecuteReader()
                            If rdr.HasRows Then
                                While rdr.Read
                                    selected_Workpaper.Add(rdr.GetInt32(0).ToString)
                                End While
                            End If
                            rdr.Close()
                        End Using
                    Catch ex As Exception
                        MsgBox("Fehler beim Auslesen der zu löschenden Arbeitshilfen")
                        Return
                    End Try

                    Dim arbeitshilfen As String = String.Join(", ", selected_Workpaper.ToArray)
                    'delete mandant and all relating workpapers
                    Dim sqlStatements As New List(Of String)
                    ' With no workpapers the joined list is empty, and "in ()" would be invalid
                    ' SQL, so the child-table deletes are left out.
                    If arbeitshilfen.Length > 0 Then
                        ' Rows keyed by workpaper ID are deleted first, then the workpapers, the
                        ' user–client links and finally the clients, so nothing refers to a row
                        ' that is already gone.
                        sqlStatements.Add(String.Format("delete from JAP_2_8_2_x_Auswirkungen_auf_AH where ID_AH in ({0})", arbeitshilfen))
                        sqlStatements.Add(String.Format("delete from JAP_2_8_2_x_Inhalt_AH where ID_AH in ({0})", arbeitshilfen))
                        sqlStatements.Add(String.Format("delete from JAP_2_8_2_x_Tabelle_AH where ID_AH in ({0})", arbeitshilfen))
                        sqlStatements.Add(String.Format("delete from [JAP_2_8_5] where ID_AH in ({0})", arbeitshilfen))
                        sqlStatements.Add(String.Format("delete from [JAP_Pruefungsstrategie_Risiken_Tabelle_AH] where ID_AH in ({0})", arbeitshilfen))
                        sqlStatements.Add(String.Format("delete from Arbeitshilfen_Ablage where ID_Arbeitshilfen in ({0})", arbeitshilfen))
                    End If
                    sqlStatements.Add(String.Format("delete from Arbeitshilfen where ID_Mandant in ({0})", mandantIds))
                    sqlStatements.Add(String.Format("delete from [UserMdt] where ID_Mandant in ({0})", mandantIds))
                    sqlStatements.Add(String.Format("delete from Mandant where ID in ({0})", mandantIds))

                    ' All statements run in one transaction. A failing one shows a message, rolls
                    ' the transaction back and ends the deletion.
                    Dim tran As SqlTransaction = cn.BeginTransaction()
                    For Each s In sqlStatements
                        Try
                            Using cmd As New SqlCommand
                                cmd.Connection = cn
                                cmd.Transaction = tran
                                cmd.CommandType = CommandType.Text
                                cmd.CommandText = s
                                Try
                                    count = cmd.ExecuteScalar
                                Catch ex As Exception
                                    MsgBox("Fehler beim Löschen der Arbeitspapiere (Code 188). ")
                                    My.Application.Log.WriteEntry("Fehler beim Löschen der Arbeitspapiere (Code 188). " & ex.Message & ")", TraceEventType.Error)
                                    tran.Rollback()
                                    Return
                                End Try
                            End Using
                        Catch ex2 As Exception
                            Return
                        End Try
                    Next
                    ' The commit is reached only when every statement has run without an
                    ' exception.
                    tran.Commit()

                    cn.Close()
                End Using

                ' The rows are removed from the grid at once. The reloadList call after this
                ' refills the list from the database anyway.
                Me.GridView1.DeleteSelectedRows()
            End If
            ' This also runs when the user cancels, so the list is refreshed either way.
            reloadList()
        End If
    End Sub

    ''' <summary>
    ''' Opens frmMandanten with the clicked handle and the grid. The only difference from
    ''' OpenEditNeuAuftrag is the final False, and the list is reloaded after the modal dialog
    ''' closes.
    ''' </summary>
    Public Sub MandantNeuAnlegen()
        Dim frm As New frmMandanten(_klickedHandle, Me.GridView1, False)
        frm.ShowDialog()
        frm.Dispose()

        reloadList()
    End Sub
    ''' <summary>
    ''' Same as MandantNeuAnlegen, but passes True to frmMandanten.
    ''' </summary>
    Public Sub OpenEditNeuAuftrag()
        Dim frm As New frmMandanten(_klickedHandle, Me.GridView1, True)
        frm.ShowDialog()
        frm.Dispose()
        reloadList()
    End Sub


    ''' <summary>
    ''' Uses the parameterless frmMandanten constructor, so the dialog gets no row handle or grid.
    ''' </summary>
    Public Sub Mandant_Neu()
        Dim frm As New frmMandanten
        frm.ShowDialog()
        frm.Dispose()

        reloadList()
    End Sub
    ''' <summary>
    ''' A left click closes any open PopupMenu1 and updates the clicked handle, which becomes -1
    ''' when a group row is clicked.
    ''' </summary>
    Private Sub GridView1_RowClick(sender As Object, e As RowClickEventArgs) Handles GridView1.RowClick
        PopupMenu1.HidePopup()
        _klickedHandle = -1
        If e.RowHandle >= 0 Then
            _klickedHandle = e.RowHandle
        End If
    End Sub

    Sub AuftragNeuAnlegen()

        ' Reads the closing date, ID and name from the clicked row, so _klickedHandle must point
        ' to a data row before this method is called.
        Dim abschlussStichtag As Date = Me.GridView1.GetRowCellValue(_klickedHandle, Me.colAbschlussstichtag.FieldName)
        Dim mandantID As Integer = Me.GridView1.GetRowCellValue(_klickedHandle, Me.colId.FieldName)
        Dim mandantName As String = Me.GridView1.GetRowCellValue(_klickedHandle, Me.colName.FieldName)
        Dim frmNeuAuftrag As New frmNeuAuftrag(abschlussStichtag, mandantID, mandantName, False)
        frmNeuAuftrag.ShowDialog()
        frmNeuAuftrag.Dispose()
        ' Reloads after the dialog closes so that changes made by frmNeuAuftrag appear in the
        ' list.
        reloadList()
    End Sub

End Class
