''' <summary>
''' Lists the Mandant rows loaded by FillByEigenePraxis in a DevExpress grid and offers delete,
''' edit, new-order and logo actions for them. A right-click on a data row stores its row handle in
''' _klickedHandle and opens a popup menu that lives on frmStart. The public delete, edit and
''' new-order methods then read Id, Name or Abschlussstichtag from that stored row, so they depend
''' on the popup handler having run first. Delete, edit and new-order end by calling anzeigeLaden,
''' which refills the table and redraws the grid.
''' </summary>
Public Class ucEigenePraxisListe

    ''' <summary>
    ''' Row handle of the last right-clicked data row, or -1 when the click hit a row with a
    ''' negative handle.
    ''' </summary>
    Private _klickedHandle As Integer = -1   ' Wert wird  gesetzt in GridView1_PopupMenuShowing

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.MandantTableAdapter.FillByEigenePraxis(Me.TELTANORDataSet.Mandant)

    End Sub

    Public Sub EigenePraxisLöschen()
        ' The values are read from the stored handle at call time, so they reflect whatever row is
        ' at that handle now. The closing date goes through its string form before becoming a
        ' Date.
        Dim LoeschenID As Integer = GridView1.GetRowCellValue(_klickedHandle, colId.FieldName)
        Dim Loeschenname As String = GridView1.GetRowCellValue(_klickedHandle, colName.FieldName)
        Dim jahr As Date = CStr(GridView1.GetRowCellValue(_klickedHandle, colAbschlussstichtag.FieldName))
        Dim anzahlpapiere As Integer = 0

        ' The practice the logged-in user last worked in (lastMandantID) cannot be removed.
        If LoeschenID = frmStart.angemeldeterBenutzer.lastMandantID Then
            MsgBox("Sie können nicht die Eigene Praxis löschen in der Sie angemeldet sind.")
            Return
        End If

        Dim sql_ArbeitshilfenImGeschäftsjahr As String = "select count(ID) from Arbeitshilfen where id_Mandant in ({0})"
        Dim sqlConn As String = Settings.Default.TELTANOR_ConnectionString
        Try
            Using sqlzw As New SqlClient.SqlConnection(sqlConn)
                sqlzw.Open()
                Using sqlCmd = New SqlClient.SqlCommand
                    sqlCmd.Connection = sqlzw
                    sqlCmd.CommandType = CommandType.Text
                    ' Counts every row flagged Kanzlei = 1. With exactly one left, deleting is
                    ' refused: a count of 1 stops here, while a count of 2 continues.
                    sqlCmd.CommandText = "select count(ID) from Mandant where Kanzlei =1"
                    anzahlpapiere = sqlCmd.ExecuteScalar
                    If anzahlpapiere = 1 Then
                        MsgBox("Ein Löschen der letzten eigenen Praxis ist nicht möglich.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    ' Reuses the same command to count this Mandant's Arbeitshilfen for the
                    ' confirmation text. A failure here is only shown and logged, and the method
                    ' still goes on to the confirmation.
                    sqlCmd.CommandText = String.Format(sql_ArbeitshilfenImGeschäftsjahr, LoeschenID)
                    Try
                        anzahlpapiere = sqlCmd.ExecuteScalar
                    Catch ex As Exception
                        MsgBox("Fehler beim Auslesen der Anzahl der Arbeitspapiere (Code M138). ")
                        My.Application.Log.WriteEntry("Fehler beim Auslesen der Anzahl der Arbeitspapiere (Code M138). " &
                                                       ex.Message & ")", TraceEventType.Error)
                    End Try
                End Using
                sqlzw.Close()
            End Using
        Catch ex As Exception
            ' Any failure opening the connection or counting practices aborts before anything is
            ' deleted.
            MsgBox("Fehler beim Auslesen des Mandanten")
            Return
        End Try

        Dim deleteMsg As String = "Es sind " + anzahlpapiere.ToString + " Arbeitspapiere, die mit gelöscht werden." & vbNewLine

        ' The count line is prepended only when papers exist. For example, 3 gives "Es sind 3
        ' Arbeitspapiere, die mit gelöscht werden." before the OK request. Cancel leaves the data
        ' unchanged.
        Select Case MsgBox(IIf(anzahlpapiere > 0, deleteMsg, "") + "Bitte bestätigen Sie die Löschung mit OK.",
                           MsgBoxStyle.OkCancel, "Bestätigen")
            Case MsgBoxResult.Ok
                ' All statements run in one transaction. A failing statement shows a message, the
                ' transaction is rolled back and nothing is deleted.
                Dim datenLöschen As New List(Of String)
                ' Order matters. The Mandant's Arbeitshilfen and UserMdt links go first, then the
                ' Mandant row itself. Afterwards the JAP and Ablage tables lose every row whose
                ' Arbeitshilfen ID no longer exists, which also removes such rows left from
                ' earlier deletions.
                datenLöschen.Add(String.Format("delete from Arbeitshilfen where ID_Mandant = {0}", LoeschenID))
                datenLöschen.Add(String.Format("delete from [UserMdt] where ID_Mandant = {0}", LoeschenID))
                datenLöschen.Add(String.Format("delete from Mandant where ID = {0}", LoeschenID))
                datenLöschen.Add("delete from JAP_2_8_2_x_Auswirkungen_auf_AH where ID_AH not in (select ID from Arbeitshilfen)")
                datenLöschen.Add("delete from JAP_2_8_2_x_Inhalt_AH where ID_AH not in (select ID from Arbeitshilfen)")
                datenLöschen.Add("delete from JAP_2_8_2_x_Tabelle_AH where ID_AH not in (select ID from Arbeitshilfen)")
                datenLöschen.Add("delete from [JAP_2_8_5] where ID_AH not in (select ID from Arbeitshilfen)")
                datenLöschen.Add("delete from [JAP_Pruefungsstrategie_Risiken_Tabelle_AH] where ID_AH not in (select ID from Arbeitshilfen)")
                datenLöschen.Add("delete from Arbeitshilfen_Ablage where ID_Arbeitshilfen not in (select ID from Arbeitshilfen)")

                Using sqlzw As New SqlClient.SqlConnection(sqlConn)
                    sqlzw.Open()
                    ' One transaction spans the whole list. The cleanup statements therefore see
                    ' the earlier deletes, and the changes become permanent only at Commit, after
                    ' the last statement ran.
                    Dim tx As SqlClient.SqlTransaction = sqlzw.BeginTransaction()
                    For Each sqlString As String In datenLöschen
                        Try
                            Using sqlCmd = New SqlClient.SqlCommand
                                sqlCmd.Connection = sqlzw
                                sqlCmd.CommandType = CommandType.Text
                                sqlCmd.CommandText = sqlString
                                sqlCmd.Transaction = tx
                                Try
                                    ' ExecuteScalar executes the delete. Its result overwrites
                                    ' anzahlpapiere, which is no longer read after the
                                    ' confirmation.
                                    anzahlpapiere = sqlCmd.ExecuteScalar
                                Catch ex As Exception
                                    MsgBox("Fehler beim Löschen der Arbeitspapiere (Code 188). ")
                                    My.Application.Log.WriteEntry("Fehler beim Löschen der Arbeitspapiere (Code 188). " &
                                                       ex.Message & ")", TraceEventType.Error)
                                    tx.Rollback()
                                    Exit Sub
                                End Try
                            End Using

                        Catch ex As Exception
                            Exit Sub
                        End Try
                    Next
                    tx.Commit()
                    sqlzw.Close()

                End Using

                ' aktualisiert die Anzeige
                Me.anzeigeLaden()

        End Select
    End Sub
    Public Sub EigenePraxisBearbeiten()
        ' The edit dialog receives the stored row handle and the grid view itself, so it works on
        ' the row from the last popup. The list is reloaded once the dialog closes.
        Dim EigenePraxisDomain As New frmEigenePraxis(_klickedHandle, GridView1)
        EigenePraxisDomain.ShowDialog()
        EigenePraxisDomain.Dispose()
        Me.anzeigeLaden()
    End Sub


    Public Sub LogoVerwalten()
        ' Logo management opens as a modal dialog without any row context, and the list is not
        ' reloaded afterwards.
        Dim LogoVerwaltenListe As New frmLogoVerwaltenListe
        LogoVerwaltenListe.ShowDialog()
        LogoVerwaltenListe.Dispose()
    End Sub

    Public Sub NeuAuftrag()
        ' The new-order dialog gets the clicked practice's closing date, id and name, plus True,
        ' and the list reloads after it closes.
        Dim AbschlussStichtag As Date = GridView1.GetRowCellValue(_klickedHandle, colAbschlussstichtag.FieldName)
        Dim ID_Mandant As Integer = GridView1.GetRowCellValue(_klickedHandle, colId.FieldName)
        Dim NameMandant As String = GridView1.GetRowCellValue(_klickedHandle, colName.FieldName)
        Dim NeuAuftrag As New frmNeuAuftrag(AbschlussStichtag, ID_Mandant, NameMandant, True)
        NeuAuftrag.ShowDialog()
        NeuAuftrag.Dispose()
        Me.anzeigeLaden()
    End Sub

    Public Sub anzeigeLaden()
        ' Refills from the database, lets the grid pick up the new rows, and then opens every
        ' group so grouped rows show without manual expanding.
        Me.MandantTableAdapter.FillByEigenePraxis(Me.TELTANORDataSet.Mandant)
        Me.GridControl1.RefreshDataSource()
        Me.GridView1.ExpandAllGroups()
    End Sub


    ''' <summary>
    ''' Configures the grid once at load: read-only, multi-select with row focus, Verdana 10 bold
    ''' for group rows and headers, and Verdana 10 regular for data rows.
    ''' </summary>
    Private Sub ucEigenePraxisListe_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim fFamily As New FontFamily("Verdana")
        Dim fontGroup As Font = New Font(fFamily, 10, FontStyle.Bold)  ' Groupierungszeile
        Dim font As Font = New Font(fFamily, 10, FontStyle.Regular)  ' Zeilen


        ' Ausgabe
        GridView1.OptionsBehavior.Editable = False
        GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        GridView1.OptionsSelection.MultiSelect = True


        ' Optik
        GridView1.RowHeight = 32
        GridView1.GroupRowHeight = 20
        GridView1.Appearance.GroupRow.Font = fontGroup
        GridView1.Appearance.Row.Font = font
        GridView1.Appearance.Row.Options.UseFont = True

        GridView1.ColumnPanelRowHeight = 20  ' Höhe des Spaltentitels
        GridView1.Appearance.HeaderPanel.Font = fontGroup

        ' nicht sichtbar
        colLogo.Visible = False
        ' Hidden columns stay bound, so colId can still be read through GetRowCellValue by the
        ' delete and new-order methods.
        colKanzlei.Visible = False
        colId.Visible = False
        colAbgeschlossenAm.Visible = False
        colAbgeschlossenVon.Visible = False
        colAusgelagertAm.Visible = False
        colAusgelagertVon.Visible = False

        Me.GridControl1.AllowDrop = False


    End Sub


    Private Sub GridView1_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridView1.PopupMenuShowing

        ' Only clicks inside a row are handled. The handle is reset first so a negative row handle
        ' leaves -1 behind and shows no menu.
        If e.HitInfo.InRow Then
            _klickedHandle = -1
            If e.HitInfo.RowHandle < 0 Then Exit Sub

            _klickedHandle = e.HitInfo.RowHandle
            Dim CurrentPosition As Point = MousePosition
            ' The menu opens at the current screen position of the mouse, taken from
            ' MousePosition.
            frmStart.PopupMenuVerwaltungEigenePraxisListe.ShowPopup(CurrentPosition)
            e.Allow = True
        End If

    End Sub

End Class
