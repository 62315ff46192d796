' Handles display and interaction for the workplace user control: it opens working papers from a
' tree list and a grid, custom-draws grid and tree cells, takes dropped files, and writes one
' strategy table row to SQL Server. Double-clicking a tree node builds an ArbeitspapierModul and
' writes its file to disk. An existing file then goes to frmStart.openDocument, frmExcel or frmPDF
' according to its file type; when no file exists, one of two risk-strategy dialogs is chosen by
' document index. The load handler configures both grid views, starts Timer1 and creates the
' refresh helper and tree view state objects. A drop reads the target node's values and hands them
' with the first dropped path to DateiImportWI.
Imports System.IO
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.Portable.Input
Imports System.Runtime.InteropServices.Marshal
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Export
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList.Columns

Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTreeList
Imports DevExpress.Utils.Svg
Imports System.Runtime.InteropServices
Imports DevExpress.XtraSpreadsheet.GlobalEventManager
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Pdf.Native.BouncyCastle.Asn1.Cms
Imports System.Security.Policy
Imports TELTANOR.ArbeitspapierModul

Partial Public Class ucArbeitsplatz
    Inherits System.Windows.Forms.UserControl

#Region "Funktionen IMPORT DATEIEN"

    ''' <summary>
    ''' The event carries no location, so the cursor position is converted to tree-client
    ''' coordinates for the hit test. Nodes whose colIcon value is 0 are ignored. Any exception
    ''' while building or opening the paper is logged with code AH635 and is not shown to the user.
    ''' </summary>
    Private Sub TreeList1_DoubleClick(sender As Object, e As EventArgs) Handles TreeList1.DoubleClick
        Dim tmpBenutzer As Benutzer = frmStart.angemeldeterBenutzer
        Dim Icon As Integer = 0
        Dim pt As Point = MousePosition
        Dim myTreeList = TryCast(sender, TreeList)
        pt = myTreeList.PointToClient(pt)
        Dim myinfo = myTreeList.CalcHitInfo(pt)
        If myinfo.Node IsNot Nothing Then
            Icon = myinfo.Node.GetValue(colIcon)
            If Icon <> 0 Then
                Dim _ID_AH As Integer = myinfo.Node.GetValue(colDokumente1)
                Dim _Modus As String = myinfo.Node.GetValue(colModus1).ToString
                Dim _Name As String = myinfo.Node.GetValue(colROOT_Name1).ToString
                Dim _Sortindex As String = myinfo.Node.GetValue(colSortindex1).ToString

                Dim _istSTD As Boolean = myinfo.Node.GetValue(colistSTD)
                Dim meinBenutzerIstAuditorAngemeldet As Boolean = False
                Try
                    ' The year comes from ComboBoxEditJahr.Text as it reads at the moment of the
                    ' double-click, not from the node.
                    Dim mitarbeiter As New ArbeitspapierModul(_Modus, _ID_AH, tmpBenutzer, ComboBoxEditJahr.Text, _Name, _Sortindex, _istSTD)
                    ' The file has to be written first, because the Exists check below decides
                    ' between the viewer path and the dialog path.
                    mitarbeiter.schreibeDateiAufFestplatte()
                    If System.IO.File.Exists(mitarbeiter.DateiPfad) Then
                        ' The auditor flag is true only when the user is in Mandanten mode and the
                        ' paper's Art is "RE". It is passed to the Excel and PDF forms but not to
                        ' the Word path.
                        If tmpBenutzer.MandantenModusAngemeldet = True And mitarbeiter.Art = "RE" Then                            'Hier wird geprüft ob der Auditor im Mandanten eingeloggt ist. Hat er nicht die Risiken selbst anzulegen
                            meinBenutzerIstAuditorAngemeldet = True
                        End If
                        If mitarbeiter.meineDateiArt = ArbeitspapierModul.DateiArt.Word Then
                            If mitarbeiter IsNot Nothing Then frmStart.openDocument(mitarbeiter)
                        ElseIf mitarbeiter.meineDateiArt = ArbeitspapierModul.DateiArt.Excel Then
                            Dim formular As New frmExcel(mitarbeiter, meinBenutzerIstAuditorAngemeldet)
                            formular.Show()
                        ElseIf mitarbeiter.meineDateiArt = ArbeitspapierModul.DateiArt.PDF Then
                            Dim formular As New frmPDF(mitarbeiter, meinBenutzerIstAuditorAngemeldet, "")
                            formular.Show()
                        Else
                            MsgBox("Format unbekannt. Datei kann nicht geöffnet werden.")
                        End If
                    Else
                        If mitarbeiter.Document_Index = "3.4.2" Then            'Neues PDF mit Ransomware Risiken
                            Dim formular As New frmRisikostrategieTabelle2024(mitarbeiter, ComboBoxEditJahr.Text, Me)                            'bei neuen AHs ist in AP2VOrlage der IP leer oder wenn doppelt eingeloggt wurde, wird der letzte IP verwendet
                            formular.Visible = False
                            formular.ladealles()
                            formular.ShowDialog()
                            formular.Dispose()
                            Me.AHAnzeigeRefresh = True
                        ElseIf mitarbeiter.Document_Index = "2.8.1.1" Then            'Neues PDF mit Ransomware Risiken
                            Dim formular As New frmRisikostrategieRisiken(mitarbeiter, ComboBoxEditJahr.Text, Me)                            'bei neuen AHs ist in AP2VOrlage der IP leer oder wenn doppelt eingeloggt wurde, wird der letzte IP verwendet
                            formular.ShowDialog()
                            formular.Dispose()
                        End If
                    End If

                Catch ex As Exception
                    My.Application.Log.WriteEntry("Fehler beim Öffnen einer AH (Code AH635, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End If
        End If
    End Sub

#End Region 'Funktionen IMPORT DATEIEN

#Region "Laden der Module"

    ''' <summary>
    ''' Runs once when the control loads and must run before the grids and tree are used. It creates
    ''' the helper objects stored in _helper and myTreeListViewState.
    ''' </summary>
    Private Sub ucArbeitsplatz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BarManager1.Form = Me.ParentForm
        ' This is a shared default, so it affects layout controls created after this point, not
        ' just this control.
        DevExpress.XtraLayout.LayoutControl.AllowCustomizationDefaultValue = False  'Verhindert, dass sich der Anwender die Bedienelemente verändern kann
        'Format  einstellen
        'Hier wird das Toolbaraussehen der Arbeitshilfen definiert

        Dim fontFamilie = New Drawing.FontFamily("Verdana")
        ' The two fonts are shared by both grid views: bold for group rows and headers, regular
        ' for data rows.
        Dim font1 = New Drawing.Font(fontFamilie, 10, FontStyle.Bold)
        Dim font2 = New Drawing.Font(fontFamilie, 10, FontStyle.Regular)


        ' GridView1 is made non-editable again further down, so the later assignment is the one
        ' that takes effect.
        Me.GridView1.OptionsBehavior.Editable = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus   'verhindert, dass eine Zelle "fokusiert" wird.
        Me.GridView1.RowHeight = 32
        Me.GridView1.GroupRowHeight = 20

        Me.GridView1.Appearance.GroupRow.Font = font1

        'Ändert die Schriftart
        Me.GridView1.Appearance.Row.Font = font2
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.ColumnPanelRowHeight = 20
        Me.GridView1.Appearance.HeaderPanel.Font = font1

        Me.GridView1.OptionsView.ShowGroupPanel = False


        ' The grid control is made a drop target here; file drops onto the tree are handled by
        ' TreeList1_DragDrop.
        GridControlArbeitshilfe.AllowDrop = True
        GridView1.OptionsBehavior.Editable = False
        GridView2.OptionsBehavior.Editable = False


        GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus 'verhindert, dass eine Zelle "fokusiert" wird.
        ' Only GridView1 allows several rows to be selected at once; GridView2 keeps single
        ' selection.
        GridView1.OptionsSelection.MultiSelect = True

        GridView2.RowHeight = 45
        GridView2.GroupRowHeight = 45

        GridView2.Appearance.GroupRow.Font = font1

        'Ändert die Schriftart
        GridView2.Appearance.Row.Font = font2
        GridView2.Appearance.Row.Options.UseFont = True
        GridView2.ColumnPanelRowHeight = 45

        GridView2.Appearance.HeaderPanel.Font = font1   'ändert die Schriftart
        ' Detail views open embedded under their master row without tabs, and rows with no detail
        ' data cannot be expanded.
        GridView2.OptionsDetail.ShowDetailTabs = False
        GridView2.OptionsDetail.AllowExpandEmptyDetails = False
        GridView2.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Embedded

        ' Timer1 ticks once per second from the moment the control loads.
        Timer1.Interval = 1000
        Timer1.Start()

        ' The refresh helper is bound to GridView1 with "ID" as its key column, and the tree view
        ' state is bound to TreeList1.
        _helper = New RefreshHelper(GridView1, "ID")
        myTreeListViewState = New TreeListViewState(TreeList1)

    End Sub

#End Region 'Laden der Module

#Region "FARBE"


    ''' <summary>
    ''' Draws a horizontal bar whose width is the cell value taken as a percentage of the cell
    ''' width. Example: value 40 in a 200-pixel cell gives 40*200\100 = 80 pixels, filled orange
    ''' because 25 &lt;= 40 &lt; 50. The bands are below 25 red, below 50 orange, below 75
    ''' YellowGreen, and otherwise green. DBNull cells draw nothing. e.Handled is left unset, so the
    ''' grid's default painting of the cell still follows.
    ''' </summary>
    Private Sub DrawProgressBar(e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)
        If e.CellValue Is System.DBNull.Value Then Exit Sub
        ' Both conversions give the same number for values 0 to 100; the Int16 value picks the
        ' colour and the Int32 value sets the width.
        Dim progressVal As Int32 = Convert.ToInt16(e.CellValue)
        Dim tmpVal As Int32 = Convert.ToInt32(e.CellValue)
        tmpVal = (tmpVal * e.Bounds.Width) \ 100

        Dim rc As New Rectangle(e.Bounds.X, e.Bounds.Y, tmpVal, e.Bounds.Height)
        Dim brs As Brush = Brushes.Green
        If progressVal < 25 Then
            brs = Brushes.Red
        ElseIf progressVal < 50 Then
            brs = Brushes.Orange
        ElseIf progressVal < 75 Then
            brs = Brushes.YellowGreen
        End If
        e.Cache.Paint.FillRectangle(e.Cache.Graphics, brs, rc)
    End Sub

    ''' <summary>
    ''' Three independent steps run for every cell. First, the master-detail expand button is
    ''' replaced by image 3 of ImageCollection2. Second, the index, file name and percent columns
    ''' get custom text, colours or a progress bar. Third, the extension column gets a file-type
    ''' icon.
    ''' </summary>
    Private Sub GridView1_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        Dim View As GridView = TryCast(sender, GridView)
        Dim Info As ViewInfo.GridCellInfo = DirectCast(e.Cell, ViewInfo.GridCellInfo)


        If Not Info.CellButtonRect.IsEmpty Then
            ' The button rectangle is kept in rect so that the custom image is painted at the same
            ' spot as the built-in button.
            Dim rect = Info.CellButtonRect
            Info.CellButtonRect = Rectangle.Empty 'Disables the built-in button
            Info.CellButtonRect = rect
            e.Appearance.DrawBackground(e.Cache, e.Bounds) 'Redraws the background
            ' For the first visible column of a row with empty detail data, only the background is
            ' redrawn, so no expand image appears.
            If e.Column.VisibleIndex = 0 AndAlso View.IsMasterRowEmpty(e.RowHandle) Then
                'Dont’t draw anything for empty MasterRow
            Else
                'Draw the new custom button
                e.Cache.DrawImageUnscaled(Me.ImageCollection2.Images(3), rect.X + 5, rect.Y + 3)
            End If
        End If

        If e.Column.Name = Me.colDocument_Index.Name Then

            ' Underscores become dots, and any resulting double dot then becomes a space. Example:
            ' "2_8__1" becomes "2.8..1" and then "2.8 1".
            e.Appearance.DrawString(e.Cache, e.DisplayText.Replace("_", ".").Replace("..", " "), e.Bounds)
            e.Handled = True

        ElseIf e.Column.Name = Me.colDateiname.Name Then

            ' Each true condition below sets a new colour and draws the text again over the
            ' previous text, so the last true check wins. The priority is red, then ForestGreen,
            ' then DarkBlue, then DarkGoldenrod.
            If Convert.ToBoolean(View.GetRowCellValue(e.RowHandle, GridColumn1)) Then
                e.Appearance.ForeColor = Color.DarkGoldenrod
                e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                e.Handled = True
            End If

            'STD
            If Convert.ToBoolean(View.GetRowCellValue(e.RowHandle, GridColumn2)) Then
                e.Appearance.ForeColor = Color.DarkBlue
                e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                e.Handled = True
            End If

            'Nicht aufgehobene Änderung
            If Convert.ToBoolean(View.GetRowCellValue(e.RowHandle, GridColumn3)) Then
                e.Appearance.ForeColor = Color.ForestGreen
                e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                e.Handled = True
            End If

            'Nicht aufgehobene Änderung
            If View.GetRowCellValue(e.RowHandle, Me.colletzteAenderungVon).ToString.Length = 0 Then
                e.Appearance.ForeColor = Color.Red
                e.Appearance.DrawString(e.Cache, e.DisplayText, e.Bounds)
                e.Handled = True
            End If

        ElseIf e.Column.Name = Me.colprozent.Name Then
            DrawProgressBar(e)
        End If

        'Die nächsten Zeilen stellen die Picto auf den Nullpunkt
        Dim PositionX As Integer = 1    'Die Spalte muss um eins verschoben werden, weil sonst Teile im Positiven Bildrand verschwinden
        Dim PositionY As Integer = 1

        ' Rows with handle -2147483647 are skipped. Because And is used, both conditions are
        ' evaluated every time.
        If Not (e.CellValue Is Nothing) And Not (e.RowHandle = -2147483647) Then
            If e.Column.FieldName = colEndung.FieldName Then
                ' The extension match ignores case. DOC and DOCX use image 0, XLS and XLSX use
                ' image 1, and every other value, including an empty one, uses image 2. The text
                ' is cleared before DefaultDraw paints the cell, and the icon is drawn on top,
                ' offset by one pixel.
                Select Case e.CellValue.ToString().ToUpper()
                    Case "DOC", "DOCX"
                        e.DisplayText = ""
                        Dim img As Image = ImageList1.Images(0)
                        e.DefaultDraw()
                        e.Cache.DrawImage(img, e.Bounds.X + PositionX, e.Bounds.Y + PositionY)

                    Case "XLS", "XLSX"
                        e.DisplayText = ""
                        Dim img As Image = ImageList1.Images(1)
                        e.DefaultDraw()
                        e.Cache.DrawImage(img, e.Bounds.X + PositionX, e.Bounds.Y + PositionY)
                    Case Else
                        e.DisplayText = ""
                        Dim img As Image = ImageList1.Images(2)
                        e.DefaultDraw()
                        e.Cache.DrawImage(img, e.Bounds.X + PositionX, e.Bounds.Y + PositionY)
                End Select

            End If

        End If


    End Sub

    ''' <summary>
    ''' Replaces a strategy row: it first deletes all rows with the same Id_Bilanz and Id_AH, then
    ''' inserts one row built from the arguments. ID_Vorlage is stored in the Id_Bilanz column, and
    ''' ID_Mandant is not part of the delete filter. The two commands share one connection but run
    ''' without a transaction. A failed delete shows a message and the insert is still attempted. A
    ''' failed insert after a successful delete leaves no row for that key.
    ''' </summary>
    Private Sub saveJAP342_2022(ID_Mandant As Integer, ID_Vorlage As Integer,
                             ID_AH As Integer, Betrag As String, Prozent As String,
                             PrueffeldRA As Boolean, Nachweis_NachKontrolle As Integer, Bewertung_NachKontrolle As Integer, Ausweis_NachKontrolle As Integer, IKS_NachKontrolle As Integer,
                             STD_S0 As Boolean, STD_S1 As Boolean, STD_Nachweis As Integer, STD_Bewertung As Integer, STD_Ausweis As Integer, STD_IKS As Integer,
                             Anpassung_Nachweis As Boolean, Anpassung_Bewertung As Boolean, Anpassung_Ausweis As Boolean, Anpassung_IKS As Boolean,
                             Ausgewertet As Integer, PHdokumentiert As Boolean, Bemerkung As String)
        Dim sqlDelete As String = "delete from [JAP_Pruefungsstrategie_Tabelle_AH] where ID_BILANZ =@Id_Bilanz and id_AH =@Id_AH"
        Dim sqlQuery As String = " insert into [JAP_Pruefungsstrategie_Tabelle_AH] (
      [Id_Mandant]
      ,[Id_Bilanz]
      ,[Id_AH]
      ,[Betrag]
      ,[Prozent]
      ,[PrueffeldRA]
      ,[Nachweis_NachKontrolle]
      ,[Bewertung_NachKontrolle]
      ,[Ausweis_NachKontrolle]
      ,[IKS_NachKontrolle]
      ,[STD_S0]
      ,[STD_S1]
      ,[STD_Nachweis]
      ,[STD_Bewertung]
      ,[STD_Ausweis]
      ,[STD_IKS]
      ,[Anpassung_Nachweis]
      ,[Anpassung_Bewertung]
      ,[Anpassung_Ausweis]
      ,[Anpassung_IKS]
      ,[Ausgewertet]
      ,[PHdokumentiert]
      ,[Bemerkung]
  )VALUES(
      @Id_Mandant
      ,@Id_Bilanz
      ,@Id_AH
      ,@Betrag
      ,@Prozent
      ,@PrueffeldRA
      ,@Nachweis_NachKontrolle
      ,@Bewertung_NachKontrolle
      ,@Ausweis_NachKontrolle
      ,@IKS_NachKontrolle
      ,@STD_S0
      ,@STD_S1
      ,@STD_Nachweis
      ,@STD_Bewertung
      ,@STD_Ausweis
      ,@STD_IKS
      ,@Anpassung_Nachweis
      ,@Anpassung_Bewertung
      ,@Anpassung_Ausweis
      ,@Anpassung_IKS
      ,@Ausgewertet
      ,@PHdokumentiert
      ,@Bemerkung
)"
        ' Open is outside any Try, so a connection failure propagates to the caller. The Using
        ' block closes the connection on every exit path.
        Using mySQLConnection = New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            mySQLConnection.Open()       'Verbindung öffnen
            Using mySQLCommand = New SqlCommand
                mySQLCommand.Connection = mySQLConnection
                mySQLCommand.CommandType = System.Data.CommandType.Text
                mySQLCommand.CommandText = sqlDelete
                ' AddWithValue derives each SQL type from the .NET value, so Betrag and Prozent
                ' are sent as strings and the flags as bits.
                mySQLCommand.Parameters.AddWithValue("@Id_Bilanz", ID_Vorlage)
                mySQLCommand.Parameters.AddWithValue("@Id_AH", ID_AH)
                Try
                    Dim anzahl As Integer = mySQLCommand.ExecuteNonQuery

                Catch ex As Exception
                    MsgBox("Fehler beim Löschen (Code AH3645z).")
                End Try

            End Using

            Using mySQLCommand = New SqlCommand
                mySQLCommand.Connection = mySQLConnection
                mySQLCommand.CommandType = System.Data.CommandType.Text
                mySQLCommand.CommandText = sqlQuery

                mySQLCommand.Parameters.AddWithValue("@ID_Mandant", ID_Mandant)
                mySQLCommand.Parameters.AddWithValue("@Id_Bilanz", ID_Vorlage)
                mySQLCommand.Parameters.AddWithValue("@Id_AH", ID_AH)                'Hier wird entweder ID_AH oder ID_Grundeinstellung als ID_AH eingetragen
                mySQLCommand.Parameters.AddWithValue("@Betrag", Betrag)
                mySQLCommand.Parameters.AddWithValue("@Prozent", Prozent)
                mySQLCommand.Parameters.AddWithValue("@PrueffeldRA", PrueffeldRA)

                mySQLCommand.Parameters.AddWithValue("@Nachweis_NachKontrolle", Nachweis_NachKontrolle)
                mySQLCommand.Parameters.AddWithValue("@Bewertung_NachKontrolle", Bewertung_NachKontrolle)
                mySQLCommand.Parameters.AddWithValue("@Ausweis_NachKontrolle", Ausweis_NachKontrolle)
                mySQLCommand.Parameters.AddWithValue("@IKS_NachKontrolle", IKS_NachKontrolle)

                mySQLCommand.Parameters.AddWithValue("@STD_S0", STD_S0)
                mySQLCommand.Parameters.AddWithValue("@STD_S1", STD_S1)
                mySQLCommand.Parameters.AddWithValue("@STD_Nachweis", STD_Nachweis)
                mySQLCommand.Parameters.AddWithValue("@STD_Bewertung", STD_Bewertung)
                mySQLCommand.Parameters.AddWithValue("@STD_Ausweis", STD_Ausweis)
                mySQLCommand.Parameters.AddWithValue("@STD_IKS", STD_IKS)

                mySQLCommand.Parameters.AddWithValue("@Anpassung_Nachweis", Anpassung_Nachweis)
                mySQLCommand.Parameters.AddWithValue("@Anpassung_Bewertung", Anpassung_Bewertung)
                mySQLCommand.Parameters.AddWithValue("@Anpassung_Ausweis", Anpassung_Ausweis)
                mySQLCommand.Parameters.AddWithValue("@Anpassung_IKS", Anpassung_IKS)

                mySQLCommand.Parameters.AddWithValue("@Ausgewertet", Ausgewertet)
                mySQLCommand.Parameters.AddWithValue("@PHdokumentiert", PHdokumentiert)
                mySQLCommand.Parameters.AddWithValue("@Bemerkung", Bemerkung)

                Try
                    Dim anzahl As Integer = mySQLCommand.ExecuteNonQuery
                Catch ex As Exception
                    'Wenn das Feld gefüllt ist gibt es eine Fehlermeldung und wenn das Feld leer ist, gibt es keine Fehlermeldung
                    MsgBox("Fehler beim Speichern (Code AH3645z).")
                End Try
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Opens the paper for the double-clicked grid row. A click outside a row, or on a group row,
    ''' does nothing. The row's colID value becomes the string ID of a new Arbeitspapier, its
    ''' Mandant_Name is set to the signed-in user's name, and it is passed to the same
    ''' frmStart.openDocument used for Word files from the tree.
    ''' </summary>
    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        Dim ee = TryCast(e, DevExpress.Utils.DXMouseEventArgs) 'Event in DXmouseEventArgs konvertieren, damit man den Zugriff zur Mausposition hat.
        Dim View As GridView
        View = TryCast(sender, GridView)
        ' The hit test needs the cast event, so this handler relies on the grid raising
        ' DXMouseEventArgs for double-clicks.
        Dim Info As ViewInfo.GridHitInfo = View.CalcHitInfo(ee.Location) ' -> Abfrage der Lage der Mausposition

        If Info.InRow OrElse Info.InRowCell Then
            If Info.InGroupRow Then                 'Hier ist das Ergebnis in GroupRow
                Exit Sub
            Else
                Dim _ID_AH As Integer = Convert.ToInt32(View.GetRowCellValue(Info.RowHandle, colID))
                Dim myDocument As New Arbeitspapier(_ID_AH.ToString, frmStart.angemeldeterBenutzer)
                myDocument.Mandant_Name = frmStart.angemeldeterBenutzer.BenutzerName
                frmStart.openDocument(myDocument)

            End If
        End If

    End Sub

#End Region 'FARBE

#Region "Thread AHLoader"


    ''' <summary>
    ''' BeginInvoke queues the message box on the control's UI thread and returns immediately, so
    ''' callers on other threads are not blocked. The button the user picks is discarded. The
    ''' control's handle must already exist for BeginInvoke to succeed.
    ''' </summary>
    Public Sub ShowMessageBox(textToShow As String, caption As String, buttons As System.Windows.Forms.MessageBoxButtons, icon As System.Windows.Forms.MessageBoxIcon)

        BeginInvoke(New Action(Function() MessageBox.Show(textToShow, caption, buttons, icon)))
    End Sub

    ''' <summary>
    ''' Writes two fixed lines to the debug output and nothing else.
    ''' </summary>
    Private Sub ThreadTest()

        Debug.WriteLine("Started")
        Debug.WriteLine("Thread continued")
    End Sub


#End Region 'Thread AHLoader

#Region "DRAG AND Drop new AH"


    ''' <summary>
    ''' Handles files dropped on a tree node. Drops without file data, or ones not over a node, end
    ''' early. Only the first dropped path is imported, even when several files are dropped. The
    ''' node supplies ID, mode, name and sort index, and the standard flag is always False for
    ''' drops.
    ''' </summary>
    Private Sub TreeList1_DragDrop(sender As Object, e As DragEventArgs) Handles TreeList1.DragDrop


        Dim args As DXDragEventArgs = TreeList1.GetDXDragEventArgs(e)
        Dim position As Global.DevExpress.XtraTreeList.DragInsertPosition = args.DragInsertPosition
        Dim clickedRowRootID As Integer = TreeList1.RootValue
        Dim mouseNode As TreeListNode = args.TargetNode

        ' GetData returns Nothing when the drop carries no file list, which the check below uses
        ' to ignore non-file drops.
        Dim filePath As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())


        Dim currentpath As String = IO.Directory.GetCurrentDirectory
        If filePath Is Nothing OrElse mouseNode Is Nothing Then Exit Sub
        Dim fullDokumentenname As String() = filePath(0).Split("\")
        Dim oAHName = fullDokumentenname(fullDokumentenname.Count - 1).Split(".")

        ' Drops that do not land on a node are ignored above.
        Dim _ID_AH As Integer = mouseNode.GetValue(colDokumente1)
        Dim _Modus As String = mouseNode.GetValue(colModus1).ToString
        Dim _Name As String = mouseNode.GetValue(colROOT_Name1).ToString
        Dim _Sortindex As String = mouseNode.GetValue(colSortindex1).ToString
        Dim _istSTD As Boolean = False
        DateiImportWI(mouseNode, _ID_AH, _Modus, _Name, _Sortindex, _istSTD, filePath(0))


    End Sub

    ''' <summary>
    ''' Requires _KlickedNode to be set before the call, because all values are read from it without
    ''' a null check. Unlike the double-click path, the year comes from the node's colJahr1 value
    ''' rather than the year combo box. The import form is shown modally and disposed once it
    ''' closes.
    ''' </summary>
    Public Sub importSTDDokument()
        Dim AHID As Integer = _KlickedNode.GetValue(colDokumente1)
        Dim Modus As String = _KlickedNode.GetValue(colModus1).ToString
        Dim _Name As String = _KlickedNode.GetValue(colSuchIndex1).ToString
        Dim _jahr As String = _KlickedNode.GetValue(colJahr1).ToString
        Dim myForm As New frmImportSTD(AHID, Modus, _jahr)
        myForm.ShowDialog()
        myForm.Dispose()

    End Sub


#End Region 'DRAG AND Drop new AH

    Private Sub GridView1_ColumnWidthChanged(sender As Object, e As ColumnEventArgs) Handles GridView1.ColumnWidthChanged
        'Can be used to refresh or redraw controls
    End Sub


#Region "Treeview"


    ''' <summary>
    ''' Draws the caption-matched name column in bold for root rows, meaning rows whose ID_Parent is
    ''' 0; every other cell keeps default drawing. The match compares the column caption with
    ''' colName1.FieldName. The bold font is built from the cell's current font on each paint and is
    ''' disposed right after drawing.
    ''' </summary>
    Private Sub TreeList1_CustomDrawNodeCell(sender As Object, e As CustomDrawNodeCellEventArgs) Handles TreeList1.CustomDrawNodeCell

        ' This local TreeList1 hides the control field of the same name, so the tree that raised
        ' the event is used. row is an untyped data record, and its "ID_Parent" value is read by
        ' name at run time.
        Dim TreeList1 As TreeList = TryCast(sender, TreeList)
        Dim row As Object = TreeList1.GetDataRecordByNode(e.Node)
        If e.Column.Caption = colName1.FieldName And CInt(row("ID_Parent")) = 0 Then
            Using boldFont As New System.Drawing.Font(e.Appearance.Font, FontStyle.Bold)
                e.Appearance.DrawString(e.Cache, e.CellText, e.Bounds, boldFont, e.Appearance.TextOptions.GetStringFormat())
            End Using
            e.Handled = True
        End If
    End Sub

#End Region 'Treeview

End Class
