' Handles work papers in this control's grid and tree. It moves papers to the recycle bin in the
' database, shows context menus, tracks row clicks, sets captions for top-level groups, attaches
' dropped files to a row and imports a file as a new work paper record. Right-click handling
' stores the row handle in _klickedHandle, and the recycle-bin methods read it afterwards, so the
' popup menu must have been opened on a data row before they run. Row clicks store the clicked
' handle and its ID in _relationIndex and _detailID. Each database change opens its own connection
' from the application settings, and after recycle-bin or attachment changes anzeigeLaden reloads
' the display.
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraTreeList
Imports System.IO
Imports System.Data.SqlClient

Partial Public Class ucArbeitsplatz
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Moves the single right-clicked work paper to the recycle bin after the user confirms, and
    ''' unlinks it from the audit strategy tables. The row comes from _klickedHandle, which
    ''' GridView1_PopupMenuShowing sets. If the ID cell comes back as Nothing, Convert.ToInt32
    ''' yields 0 and nothing happens, just as for any ID of 0 or less or a cancelled prompt.
    ''' </summary>
    Sub APinPapierkorb()
        Dim strDatei, strName As Object
        Dim dateiID As Integer

        strDatei = GridView1.GetRowCellValue(_klickedHandle, "Dateiname")
        dateiID = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, "ID"))

        If dateiID > 0 Then
            If MsgBox("Wollen Sie wirklich das Arbeitspapier: " & strDatei & " in den Papierkorb verschieben?", MsgBoxStyle.OkCancel, "Arbeitspapier löschen") = MsgBoxResult.Ok Then
                ' The nine statements run one after another without a transaction, so an exception
                ' part way through leaves the earlier updates in place.
                Using connection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
                    'Datensatz "inPapierkorb" auf True setzen in SQL-Tabelle

                    connection.Open()

                    Using cmd As New SqlCommand("Update Arbeitshilfen set inPapierkorb=1 where ID = @ID", connection)
                        cmd.Parameters.AddWithValue("@ID", dateiID)
                        cmd.ExecuteScalar()
                    End Using

                    ' The six A_STD_* columns are cleared on strategy rows whose Ausgewertet holds
                    ' this ID. These updates must run before Ausgewertet is reset to 0 further
                    ' down, because after that reset this filter would match no rows.
                    Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_S0] = NULL  where [Ausgewertet] = @ID", connection)
                        cmd.Parameters.AddWithValue("@ID", dateiID)
                        cmd.ExecuteScalar()
                    End Using

                    Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_S1] = NULL  where [Ausgewertet] = @ID", connection)
                        cmd.Parameters.AddWithValue("@ID", dateiID)
                        cmd.ExecuteScalar()
                    End Using

                    Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_Nachweis] = NULL  where [Ausgewertet] = @ID", connection)
                        cmd.Parameters.AddWithValue("@ID", dateiID)
                        cmd.ExecuteScalar()
                    End Using

                    Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_Bewertung] = NULL  where [Ausgewertet] = @ID", connection)
                        cmd.Parameters.AddWithValue("@ID", dateiID)
                        cmd.ExecuteScalar()
                    End Using

                    Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_Ausweis] = NULL  where [Ausgewertet] = @ID", connection)
                        cmd.Parameters.AddWithValue("@ID", dateiID)
                        cmd.ExecuteScalar()
                    End Using

                    Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_IKS]= NULL  where [Ausgewertet] = @ID", connection)
                        cmd.Parameters.AddWithValue("@ID", dateiID)
                        cmd.ExecuteScalar()
                    End Using

                    ' Only now is the link itself removed. For example, a strategy row with
                    ' Ausgewertet = 57 for work paper 57 first loses its six A_STD values and then
                    ' gets Ausgewertet = 0.
                    Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [Ausgewertet] = 0  where [Ausgewertet] = @ID", connection)
                        cmd.Parameters.AddWithValue("@ID", dateiID)
                        cmd.ExecuteScalar()
                    End Using

                    ' The risk table keeps its own link in ID_AH_Ausgewertet and is unlinked the
                    ' same way, without clearing any other column.
                    Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Risiken_Tabelle_AH] set [ID_AH_Ausgewertet] = 0  where [ID_AH_Ausgewertet] = @ID", connection)
                        cmd.Parameters.AddWithValue("@ID", dateiID)
                        cmd.ExecuteScalar()
                    End Using

                End Using


                ' Reloads the grid so the flagged paper leaves the list before the grid layout is
                ' saved.
                Call anzeigeLaden()

                ' When 1.xml exists in QSSUSERpathList, save_Grid_Status runs here and again
                ' below; otherwise it runs only once.
                If IO.File.Exists(QSSUSERpathList & "\" & "1.xml") Then
                    Call save_Grid_Status()
                End If

                Call save_Grid_Status()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves all selected work papers to the recycle bin, running the same nine statements as
    ''' APinPapierkorb for each selected row. The ID of the right-clicked row only decides whether
    ''' the prompt appears; the IDs actually updated are read from each selected row handle.
    ''' </summary>
    Sub APinPapierkorbMulti()
        Dim strDatei As Object
        Dim dateiID As Integer

        strDatei = GridView1.GetRowCellValue(_klickedHandle, "Dateiname")
        dateiID = Convert.ToInt32(GridView1.GetRowCellValue(_klickedHandle, "ID"))


        If dateiID > 0 Then
            If MsgBox("Wollen Sie wirklich alle ausgewählte Arbeitspapiere in den Papierkorb verschieben?", MsgBoxStyle.OkCancel, "Arbeitspapiere löschen") = MsgBoxResult.Ok Then
                Using connection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
                    'Datensatz "inPapierkorb" auf True setzen in SQL-Tabelle

                    connection.Open()
                    Dim zeile() As Integer
                    Dim i As Integer
                    Dim ahID As Integer

                    ' GetSelectedRows returns row handles, not IDs, so each handle is turned into
                    ' its ID inside the loop. For example, selected handles 3 and 7 with IDs 12
                    ' and 40 give 18 updates, nine per paper.
                    zeile = GridView1.GetSelectedRows

                    For i = 0 To zeile.Length - 1
                        ahID = zeile(i)
                        dateiID = Convert.ToInt32(GridView1.GetRowCellValue(ahID, "ID"))

                        ' Same order as in APinPapierkorb: flag the paper, clear the A_STD columns
                        ' while Ausgewertet still matches, then reset the links.
                        Using cmd As New SqlCommand("Update Arbeitshilfen set inPapierkorb=1 where ID = @ID", connection)
                            cmd.Parameters.AddWithValue("@ID", dateiID)
                            cmd.ExecuteScalar()
                        End Using

                        Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_S0] = NULL  where [Ausgewertet] = @ID", connection)
                            cmd.Parameters.AddWithValue("@ID", dateiID)
                            cmd.ExecuteScalar()
                        End Using

                        Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_S1] = NULL  where [Ausgewertet] = @ID", connection)
                            cmd.Parameters.AddWithValue("@ID", dateiID)
                            cmd.ExecuteScalar()
                        End Using

                        Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_Nachweis] = NULL  where [Ausgewertet] = @ID", connection)
                            cmd.Parameters.AddWithValue("@ID", dateiID)
                            cmd.ExecuteScalar()
                        End Using

                        Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_Bewertung] = NULL  where [Ausgewertet] = @ID", connection)
                            cmd.Parameters.AddWithValue("@ID", dateiID)
                            cmd.ExecuteScalar()
                        End Using

                        Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_Ausweis] = NULL  where [Ausgewertet] = @ID", connection)
                            cmd.Parameters.AddWithValue("@ID", dateiID)
                            cmd.ExecuteScalar()
                        End Using

                        Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [A_STD_IKS]= NULL  where [Ausgewertet] = @ID", connection)
                            cmd.Parameters.AddWithValue("@ID", dateiID)
                            cmd.ExecuteScalar()
                        End Using

                        Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Tabelle_AH] set [Ausgewertet] = 0  where [Ausgewertet] = @ID", connection)
                            cmd.Parameters.AddWithValue("@ID", dateiID)
                            cmd.ExecuteScalar()
                        End Using

                        Using cmd As New SqlCommand("Update [JAP_Pruefungsstrategie_Risiken_Tabelle_AH] set [ID_AH_Ausgewertet] = 0  where [ID_AH_Ausgewertet] = @ID", connection)
                            cmd.Parameters.AddWithValue("@ID", dateiID)
                            cmd.ExecuteScalar()
                        End Using


                    Next

                End Using


                ' Reloading and saving the layout follow the same pattern as in the single-row
                ' method, once for the whole selection.
                Call anzeigeLaden()

                If IO.File.Exists(QSSUSERpathList & "\" & "1.xml") Then
                    Call save_Grid_Status()
                End If

                Call save_Grid_Status()

            End If
        End If
    End Sub


    ''' <summary>
    ''' Shows the application's own popup menu from frmStart for a right-click on a row and
    ''' remembers that row for the recycle-bin actions. The stored handles are reset to -1 first, so
    ''' a right-click on a group row, whose handle is negative, leaves no row remembered and shows
    ''' no menu.
    ''' </summary>
    Private Sub GridView1_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridView1.PopupMenuShowing
        If e.HitInfo.InRow Then
            Dim mousePos As Point

            _klickedHandle = -1
            _relationIndex = -1
            If e.HitInfo.RowHandle < 0 Then Return
            _klickedHandle = e.HitInfo.RowHandle

            mousePos = Control.MousePosition
            ' More than one selected row switches to the multi-select menu, whose action works on
            ' GetSelectedRows rather than on the single clicked handle.
            If GridView1.SelectedRowsCount > 1 Then
                frmStart.PopupMenuArbeitsplatzMultiselect.ShowPopup(mousePos)
            Else
                frmStart.PopupMenuArbeitsplatz.ShowPopup(mousePos)
            End If

            e.Allow = True
        End If
    End Sub


    ''' <summary>
    ''' Records the clicked row handle in _relationIndex and its ID in _detailID. Both are reset to
    ''' -1 first, so clicks on group rows, whose handles are negative, leave both at -1.
    ''' </summary>
    Private Sub GridView1_RowClick(sender As Object, e As RowClickEventArgs) Handles GridView1.RowClick

        _relationIndex = -1 : _detailID = -1


        If e.RowHandle < 0 Then Return
        _relationIndex = e.RowHandle


        Dim dxMouseEventArgs As DXMouseEventArgs = e
        Dim view As GridView = TryCast(sender, GridView)
        If view IsNot Nothing Then
            ' The hit test checks that the click landed on the row or one of its cells before the
            ' ID is read; otherwise _detailID stays -1 while _relationIndex keeps the handle.
            Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(e.Location)

            If hi.InRow OrElse hi.InRowCell Then
                '    In Funktion Anzeigen() nicht mehr benutzen  dieses kann bei mehreren aufeinander folgenden EinzelAH zu Fehlern führen!

                _detailID = Convert.ToInt32(view.GetRowCellValue(_relationIndex, "ID"))

            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the text of top-level group rows with a German caption for the known module codes.
    ''' The comparison uses the upper-cased group value, so bilmog_jap and BILMOG_JAP both match.
    ''' Group rows on deeper levels, or with other values, keep the grid's default text.
    ''' </summary>
    Private Sub GridView1_CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs) Handles GridView1.CustomDrawGroupRow
        Dim View As GridView = TryCast(sender, GridView)
        Dim Info As GridGroupRowInfo = TryCast(e.Info, GridGroupRowInfo)
        Dim strInfo As String = View.GetGroupRowValue(Info.RowHandle, Info.Column).ToString()

        System.Console.WriteLine(System.String.Format("{0} : {1}", e.RowHandle, strInfo))

        If Info.Column.GroupIndex = 0 And strInfo.ToUpper = "BILMOG_JAP" Then
            Dim startRowIndex As Integer = View.GetDataRowHandleByGroupRowHandle(e.RowHandle)
            Dim endRowIndex As Integer = If(View.GetGroupRowValue(e.RowHandle - 1) IsNot Nothing, View.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1), View.DataRowCount)
            Dim count As Integer = endRowIndex - startRowIndex
            Dim visibleRows As Integer = View.DataRowCount
            Info.GroupText = "Jahresabschlussprüfung:"
        ElseIf Info.Column.GroupIndex = 0 And strInfo.ToUpper = "BILMOG_JAE" Then
            Dim startRowIndex As Integer = View.GetDataRowHandleByGroupRowHandle(e.RowHandle)
            Dim endRowIndex As Integer = If(View.GetGroupRowValue(e.RowHandle - 1) IsNot Nothing, View.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1), View.DataRowCount)
            Dim count As Integer = endRowIndex - startRowIndex
            Dim visibleRows As Integer = View.DataRowCount
            Info.GroupText = "Jahresabschlusserstellung:"
        ElseIf Info.Column.GroupIndex = 0 And strInfo.ToUpper = "BILMOG_KAP" Then
            Dim startRowIndex As Integer = View.GetDataRowHandleByGroupRowHandle(e.RowHandle)
            Dim endRowIndex As Integer = If(View.GetGroupRowValue(e.RowHandle - 1) IsNot Nothing, View.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1), View.DataRowCount)
            Dim count As Integer = endRowIndex - startRowIndex
            Dim visibleRows As Integer = View.DataRowCount
            Info.GroupText = "Konzernabschlussprüfung:"
        ElseIf Info.Column.GroupIndex = 0 And strInfo.ToUpper = "OHB" Then
            Dim startRowIndex As Integer = View.GetDataRowHandleByGroupRowHandle(e.RowHandle)
            Dim endRowIndex As Integer = If(View.GetGroupRowValue(e.RowHandle - 1) IsNot Nothing, View.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1), View.DataRowCount)
            Dim count As Integer = endRowIndex - startRowIndex
            Dim visibleRows As Integer = View.DataRowCount
            Info.GroupText = "Organisationshandbuch:"
        ElseIf Info.Column.GroupIndex = 0 And strInfo.ToUpper = "MABV" Then
            Dim startRowIndex As Integer = View.GetDataRowHandleByGroupRowHandle(e.RowHandle)
            Dim endRowIndex As Integer = If(View.GetGroupRowValue(e.RowHandle - 1) IsNot Nothing, View.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1), View.DataRowCount)
            Dim count As Integer = endRowIndex - startRowIndex
            Dim visibleRows As Integer = View.DataRowCount
            Info.GroupText = "Makler und Bauträgerverordnung:"
        End If

    End Sub

    ''' <summary>
    ''' Shows a move cursor for grid-view data and for files from the file system, and no effect for
    ''' anything else. GridControlArbeitshilfe_DragDrop depends on this, because it ignores any drop
    ''' whose effect is not Move.
    ''' </summary>
    Private Sub GridControlArbeitshilfe_DragOver(sender As Object, e As DragEventArgs) Handles GridControlArbeitshilfe.DragOver

        If e.Data.GetDataPresent(GetType(GridView)) OrElse e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Stores each dropped file as an attachment of the work paper under the drop point, in
    ''' Arbeitshilfen_Ablage.
    ''' </summary>
    Private Sub GridControlArbeitshilfe_DragDrop(sender As Object, e As DragEventArgs) Handles GridControlArbeitshilfe.DragDrop

        If e.Data Is Nothing OrElse Not e.Effect = DragDropEffects.Move Then
            Return
        End If

        Dim grid As GridControl = CType(sender, GridControl)
        Dim view As GridView = CType(grid.DefaultView, GridView)
        ' The drop coordinates arrive in screen pixels and are converted to client coordinates
        ' before the hit test finds the target row.
        Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(grid.PointToClient(New Point(e.X, e.Y)))

        ' The ID of the target row becomes the foreign key of every inserted attachment; it is
        ' read as a String and passed on as such.
        Dim intAHID As String = view.GetRowCellValue(hi.RowHandle, "ID")
        Dim strInsert, strDateiname As String
        Using connection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            connection.Open()

            Dim fileNames() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
            ' A drag that carries grid-view data instead of files has no FileDrop list, so the
            ' method returns here; the Using block still closes the connection.
            If fileNames Is Nothing Then Return
            For Each dateipfad As String In fileNames

                Dim myfile() As Byte = GetFile(dateipfad)
                strDateiname = Path.GetFileName(dateipfad)

                ' Display name and file name are both the bare file name without its folder; for
                ' example, C:\Docs\Beleg.pdf gives Beleg.pdf for both.
                strInsert = "insert into [Arbeitshilfen_Ablage] ([ID_Arbeitshilfen],[Anzeigename],[Dateiname],[Daten]) Values (@1,@2,@3,@4)"
                Using cmd As New SqlCommand()
                    cmd.Connection = connection
                    cmd.CommandType = CommandType.Text
                    cmd.CommandText = strInsert
                    cmd.Parameters.AddWithValue("@1", intAHID)
                    cmd.Parameters.AddWithValue("@2", strDateiname)
                    cmd.Parameters.AddWithValue("@3", strDateiname)
                    ' The file bytes go into an Image parameter sized to the array length.
                    cmd.Parameters.Add("@4", SqlDbType.Image, myfile.Length).Value = myfile

                    ' A failed insert only shows a message, and the loop continues with the next
                    ' dropped file, so some files of one drop may be stored while others are not.
                    Try


                        cmd.ExecuteScalar()
                    Catch ex As Exception
                        MsgBox("Fehler beim Speichern der Anlage.")

                    End Try
                End Using

            Next

        End Using

        ' The reload runs after all files, so the grid is refreshed once per drop; any error from
        ' it is shown in a message box rather than thrown.
        Try
            anzeigeLaden()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Imports a Word, Excel or PDF file as a new work paper record of Art WI, under the module and
    ''' group caption passed in, with the document index taken from the tree node. The bytes are
    ''' read from a temporary copy placed beside the original. That copy is deleted after a rejected
    ''' format and after the insert, whether the insert succeeds or fails.
    ''' </summary>
    Sub DateiImportWI(ByVal myNode As TreeListNode, ByVal DokID As Integer, ByVal Modul As String, ByVal RootName As String, ByVal SortIndex As String, ByVal mitSchreibschutz As Boolean, ByVal Dateipfadname As String)

        Dim node2 As TreeListNode = TreeList1.FindNodeByID(_klicked_NodeID)

        Dim Dateiname As String = ""
        Dim strName, strSQL, strTable As String
        Dim strEigentuemer, strErstellerKuerzel As String
        Dim Erstellungsdatum As DateTime
        Dim btnBlatt As String
        Dim Suchfeld As String
        Dim neueDatei As String
        Dim neuDatei As String
        Dim spalte As String
        Dim faktor As Integer
        Dim Pfad As String
        Dim strExtension As String
        Dim strDateiname As String

        Dim myfile() As Byte
        Dim extension As String

        strEigentuemer = frmStart.angemeldeterBenutzer.Kuerzel
        strErstellerKuerzel = frmStart.angemeldeterBenutzer.Kuerzel

        Erstellungsdatum = Date.Now

        btnBlatt = Modul
        neuDatei = Dateipfadname

        strExtension = Path.GetExtension(neuDatei)

        strDateiname = Path.GetFileName(neuDatei)


        ' The copy gets a random prefix so its name differs from the original. For example,
        ' C:\Docs\Plan.docx with a random name such as k3x9q2ab.r1t becomes
        ' C:\Docs\k3x9q2ab.r1t_Plan.docx, and ChangeExtension keeps .docx as the final extension.
        neueDatei = Path.ChangeExtension(Path.GetRandomFileName() & "_" & strDateiname, strExtension)
        ' Replace swaps the file-name part of the full path for the new name, keeping the folder.
        Dateiname = neuDatei.Replace(strDateiname, neueDatei)

        My.Computer.FileSystem.CopyFile(neuDatei, Dateiname)


        ' The import stops without a message when the copy is not present after copying.
        If Not IO.File.Exists(Dateiname) Or neuDatei.Length < 1 Then
            Exit Sub
        End If

        myfile = GetFile(Dateiname)
        extension = Path.GetExtension(Dateiname).TrimStart(".").ToUpper
        ' Only DOCX, DOC, XLS, XLSX and PDF pass. The extension is upper-cased first, so Plan.Docx
        ' is accepted, and a rejected copy is deleted before leaving.
        If Not extension = "DOCX" And Not extension = "DOC" And Not extension = "XLS" And Not extension = "XLSX" And Not extension = "PDF" Then
            MsgBox("Dateiformat wird nicht unterstützt.")
            System.IO.File.Delete(Dateiname)
            Exit Sub
        End If



        strName = neueDatei
        strEigentuemer = strErstellerKuerzel
        Erstellungsdatum = Date.Now

        ' The node's number becomes the document index: 3.2.1. loses its trailing dot to become
        ' 3.2.1, and its remaining dots then become underscores, giving 3_2_1.
        spalte = myNode.GetValue(colNummer1).ToString
        Suchfeld = spalte.TrimEnd(".")
        Suchfeld = Suchfeld.Replace(".", "_")
        Pfad = "TELTANOR"
        faktor = 2

        Dim strInsert As String = String.Empty
        Using connection As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            connection.Open()

            strInsert = " insert into [Arbeitshilfen](   [Daten],
         [Dateiname]
              ,[Modul]
              ,[Art]
              ,[Document_Index]
              ,[Endung]
              ,[GueltigAb]
              ,[GueltigBis]
              ,[Eingespielt]
              ,[VersionUp]
              ,[VersionLo]
              ,[ID_User]
              ,[ID_Mandant]
              ,[AbschlussJahr]
              ,[letzteAenderung]
              ,[DurchgesehenAm]
              ,[DurchgesehenVon]
              ,[QSAm]
              ,[QSVon]
              ,[Logo]
              ,[Erstelltvon]
              ,[ErstelltAm]
              ,[gesperrt]
              ,[gesperrtVon]
              ,[gesperrtAm]
              ,[Kommentar]
              ,[inPapierkorb]
              ,[letzteAenderungVon]
              ,[ausHandbuch]
              ,[aktiv]
              ,[Zusatz]
              ,[CheckSumme]
              ,[AHgesperrtAm]
              ,[AHgesperrtVon]
              ,[letzteAenderung_AH]
              ,[prozent]
              ,[GroupCaptionName]
              ,[SortIndex]
                )VALUES(@Daten
              ,@Dateiname
              ,@Modul
              ,@Art
              ,@Document_Index
              ,@Endung
              ,@GueltigAb
              ,@GueltigBis
              ,@Eingespielt
              ,@VersionUp
              ,@VersionLo
              ,@ID_User
              ,@ID_Mandant
              ,@AbschlussJahr
              ,@letzteAenderung
              ,@DurchgesehenAm
              ,@DurchgesehenVon
              ,@QSAm
              ,@QSVon
              ,@Logo
              ,@Erstelltvon
              ,@ErstelltAm
              ,@gesperrt
              ,@gesperrtVon
              ,@gesperrtAm
              ,@Kommentar
              ,@inPapierkorb
              ,@letzteAenderungVon
              ,@ausHandbuch
              ,@aktiv
              ,@Zusatz
              ,@CheckSumme
              ,@AHgesperrtAm
              ,@AHgesperrtVon
              ,@letzteAenderung_AH
              ,@prozent
              ,@GroupCaptionName
              ,@SortIndex
        )"

            ' The values mix fixed defaults with data from the logged-in user in frmStart: user
            ' ID, last client ID and that client's closing date fill ID_User, ID_Mandant and
            ' AbschlussJahr.
            Using cmd As New SqlCommand()
                cmd.Connection = connection
                cmd.CommandType = CommandType.Text
                cmd.CommandText = strInsert
                cmd.Parameters.Add("@Daten", SqlDbType.Image, myfile.Length).Value = myfile
                ' The stored Dateiname is the original name without extension, for example Plan,
                ' not the name of the random copy.
                cmd.Parameters.AddWithValue("@Dateiname", Path.GetFileNameWithoutExtension(neuDatei))
                cmd.Parameters.AddWithValue("@Modul", btnBlatt)
                cmd.Parameters.AddWithValue("@Art", "WI")
                cmd.Parameters.AddWithValue("@Document_Index", Suchfeld)
                cmd.Parameters.AddWithValue("@Endung", extension)
                cmd.Parameters.AddWithValue("@GueltigAb", Date.Now)
                ' Validity runs from now until 100 years ahead, while the review, QS and lock
                ' fields start empty or as DBNull.
                cmd.Parameters.AddWithValue("@GueltigBis", Date.Now.AddYears(100))
                cmd.Parameters.AddWithValue("@Eingespielt", Date.Now)
                cmd.Parameters.AddWithValue("@VersionUp", 0)
                cmd.Parameters.AddWithValue("@VersionLo", 0)
                cmd.Parameters.AddWithValue("@ID_User", frmStart.angemeldeterBenutzer.BenutzerID)
                cmd.Parameters.AddWithValue("@ID_Mandant", frmStart.angemeldeterBenutzer.lastMandantID)
                cmd.Parameters.AddWithValue("@AbschlussJahr", frmStart.angemeldeterBenutzer.lastMandant.Abschlussstichtag)
                cmd.Parameters.AddWithValue("@letzteAenderung", Date.Now)
                cmd.Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                cmd.Parameters.AddWithValue("@DurchgesehenVon", "")
                cmd.Parameters.AddWithValue("@QSAm", DBNull.Value)
                cmd.Parameters.AddWithValue("@QSVon", "")
                cmd.Parameters.AddWithValue("@Logo", 0)
                cmd.Parameters.AddWithValue("@Erstelltvon", strErstellerKuerzel)
                cmd.Parameters.AddWithValue("@Erstelltam", Date.Now)
                cmd.Parameters.AddWithValue("@gesperrt", 0)
                cmd.Parameters.AddWithValue("@gesperrtVon", "")
                cmd.Parameters.AddWithValue("@gesperrtAm", DBNull.Value)
                cmd.Parameters.AddWithValue("@Kommentar", "")
                cmd.Parameters.AddWithValue("@inPapierkorb", 0)
                cmd.Parameters.AddWithValue("@letzteAenderungvon", strErstellerKuerzel)
                cmd.Parameters.AddWithValue("@ausHandbuch", "")
                cmd.Parameters.AddWithValue("@aktiv", DBNull.Value)
                cmd.Parameters.AddWithValue("@Zusatz", DBNull.Value)
                cmd.Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                cmd.Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                cmd.Parameters.AddWithValue("@AHgesperrtVon", "")
                cmd.Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                cmd.Parameters.AddWithValue("@prozent", 100)
                cmd.Parameters.AddWithValue("@GroupCaptionName", RootName)
                ' FormatReihenfolge computes the sort index from the document index and the
                ' original base name, for example 3_2_1 and Plan.
                cmd.Parameters.AddWithValue("@SortIndex", FormatReihenfolge(Suchfeld, Path.GetFileNameWithoutExtension(neuDatei)))

                Try
                    cmd.ExecuteNonQuery()

                    ' The refresh flag is set only after the insert succeeds; the temporary copy
                    ' is deleted in either case.
                    AHAnzeigeRefresh = True
                    System.IO.File.Delete(Dateiname)
                    MsgBox("Datei erfolgreich importiert!")

                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3205).")
                    System.IO.File.Delete(Dateiname)

                End Try


            End Using

        End Using

    End Sub



    ''' <summary>
    ''' Opens frmDateiImportieren as a modal dialog for the given node and document when DokID is
    ''' positive. The form is disposed after it closes, because a form shown with ShowDialog is not
    ''' disposed on closing.
    ''' </summary>
    Sub DateiZeileBearbeiten(ByVal myNode As TreeListNode, ByVal DokID As Integer, ByVal Modul As String, ByVal RootName As String, ByVal SortIndex As String, ByVal mitSchreibschutz As Boolean, ByVal Dateipfadname As String)


        Dim node2 As TreeListNode = TreeList1.FindNodeByID(_klicked_NodeID)

        If DokID > 0 Then

            Dim frm = New frmDateiImportieren(myNode, DokID, mitSchreibschutz, Dateipfadname)
            frm.ShowDialog()
            frm.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Asks whether the first dropped file should be copied, showing its path and the process's
    ''' current working directory as the target; only fileList(0) is used.
    ''' </summary>
    Private Sub DragDropEvents1_DragDrop(sender As Object, e As DragDropEventArgs) Handles DragDropEvents1.DragDrop

        Dim fileList() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
        Dim strCurrentDir As String = IO.Directory.GetCurrentDirectory
        If MessageBox.Show("File: " & fileList(0) & Environment.NewLine & "Target folder: " & strCurrentDir, "Copy?", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
            Dim strAr As String() = fileList(0).Split("\")
            Dim strAr1 As String() = strAr(strAr.Count - 1).Split(".")
            MsgBox(fileList(0))
        End If

    End Sub

    ''' <summary>
    ''' Signals Copy for file drops over the tree; for other data the effect is left unchanged.
    ''' </summary>
    Private Sub TreeList1_DragEnter(sender As Object, e As DragEventArgs) Handles TreeList1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If


    End Sub

End Class
