' A DevExpress form that lets the user choose a Mandant and then one of its Abschlussstichtag
' rows, shows the matching Arbeitshilfen rows in a grouped grid, and saves the rows the user
' selects. Control runs as a chain. The constructor fills the Mandant lookup. Changing
' ComboBoxEdit1 calls ladeJahr, which fills ComboBoxEdit11. Changing ComboBoxEdit11 calls
' ladeArbeitshilfen with the chosen row's ID, which rebinds GridControl1. Every query reads its
' connection string from the shared _TELTANORServer. BtnAnmelden builds one
' Arbeitspapier_QSSaltSystem per selected grid row, saves it, raises frmStart.AHAnzeigeRefresh and
' closes the form.
Imports DevExpress.DataAccess.Sql
Imports DevExpress.Utils.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Public Class frmAssImportTELTANOR_ALT

    ''' <summary>
    ''' Assigned in the constructor before InitializeComponent runs, and read by every load method
    ''' for ConnectionStringServerAltSystem, so it must be set before any query runs.
    ''' </summary>
    Dim _TELTANORServer As ServerCheck


    ''' <summary>
    ''' Replaces the grid's data source with a fresh table on each call. Callers pass the ID of the
    ''' row chosen in ComboBoxEdit11, or 0 when no row is selected, and that value filters on
    ''' ID_Mandant.
    ''' </summary>
    Public Sub ladeArbeitshilfen(ByVal MandantID As Integer)

        Dim ConnectString As String = My.Settings.TELTANOR_ConnectionString

        Dim TabelleAPZeitraum As New DataTable

        Dim mySQLReader As SqlClient.SqlDataReader


        Using Verbindung As New SqlClient.SqlConnection(_TELTANORServer.ConnectionStringServerAltSystem)

            ' Only rows whose Daten column is not null are returned, so entries without stored
            ' content never reach the grid.
            Using SQLcmd As New SqlClient.SqlCommand("SELECT [ID]
      ,[Dateiname]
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
      ,[FreigabeAM]
      ,[FreigabeVon]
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
      ,[letzteAenderungVon]
      ,[inPapierkorb]
      ,[Zusatz]
      ,[CheckSumme]
      ,[aktiv]
      ,[AHgesperrtAm]
      ,[AHgesperrtVon]
      ,[ausHandbuch]
      ,[letzteAenderung_AH]
      ,[prozent]
      ,[GroupCaptionName]
  FROM [dbo].[Arbeitshilfen] where Daten is not Null and ID_Mandant =@MANDANT_ID", Verbindung)

                Verbindung.Open()

                SQLcmd.Parameters.Clear()

                SQLcmd.Parameters.Add("@MANDANT_ID", SqlDbType.Int).Value = MandantID

                mySQLReader = SQLcmd.ExecuteReader

                ' DataTable.Load drains the reader while the connection is still open, so it has
                ' to come before Close.
                TabelleAPZeitraum.Load(mySQLReader)

                Verbindung.Close()

            End Using
        End Using

        Me.GridControl1.DataSource = TabelleAPZeitraum
        ' Called after every rebind so the grouped rows always appear expanded after a new
        ' selection.
        Me.GridView1.ExpandAllGroups()

    End Sub
    ''' <summary>
    ''' CustomPainter um oberen Trennstrich zu entfernen
    ''' </summary>
    ''' <returns></returns>
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, Me.LookAndFeel)
    End Function

    ''' <summary>
    ''' ALLE MANDANTEN
    ''' </summary>
    Public Sub lademandanten()

        Dim ConnectString As String = My.Settings.TELTANOR_ConnectionString

        Dim TabelleMandant As New DataTable

        Dim mySQLReader As SqlClient.SqlDataReader


        Using Verbindung As New SqlClient.SqlConnection(_TELTANORServer.ConnectionStringServerAltSystem)

            ' Builds a display text of the form "Name (Nr)", so Name "Muster" with Nr 42 shows as
            ' "Muster (42)". MandantName and Nr travel along for the selection handler. Rows with
            ' Kanzlei or ausgelagert not equal to 0 are excluded.
            Using SQLcmd As New SqlClient.SqlCommand("SELECT Distinct Mandant.Name + ' (' + CAST(Mandant.Nr as varchar) + ')' as [Name],Mandant.Name as MandantName, Mandant.Nr FROM Mandant  Where Mandant.Kanzlei = 0 and Mandant.ausgelagert = 0 ORDER BY Name", Verbindung)

                Verbindung.Open()

                mySQLReader = SQLcmd.ExecuteReader

                TabelleMandant.Load(mySQLReader)

                Verbindung.Close()

            End Using
        End Using

        ' The result columns are Name, MandantName and Nr, in that order;
        ' ComboBoxEdit1_BeforePopup relies on this order when it hides columns 1 and 2.
        Me.ComboBoxEdit1.Properties.DataSource = TabelleMandant
        Me.ComboBoxEdit1.Properties.DisplayMember = "Name"
        Me.ComboBoxEdit1.Properties.ValueMember = "Nr"

        ' Setting 0 raises EditValueChanged. When no Mandant has Nr 0, the handler finds no
        ' selected row and calls ladeJahr with an empty name and 0.
        Me.ComboBoxEdit1.EditValue = 0

    End Sub

    ''' <summary>
    ''' alle Abschlusstichtage eines selektierten Mandanten
    ''' </summary>
    ''' <param name="MandantName"></param>
    ''' <param name="MandantNr"></param>
    Public Sub ladeJahr(ByVal MandantName As String, ByVal MandantNr As Integer)

        Dim ConnectString As String = My.Settings.TELTANOR_ConnectionString

        Dim TabelleJahr As New DataTable

        Dim mySQLReader As SqlClient.SqlDataReader

        Using Verbindung As New SqlClient.SqlConnection(_TELTANORServer.ConnectionStringServerAltSystem)

            ' Joins Mandant to UserMdt and filters on both name and number. The descending sort
            ' puts the newest Abschlussstichtag first in the list.
            Using SQLcmd As New SqlClient.SqlCommand("Select distinct Abschlussstichtag, ID, b.Name + ' (' + cast(b.Nr as varchar) +')' as Displayname  from Mandant b , UserMdt a Where b.ID = a.ID_Mandant AND b.Name = @Name and nr=@Nr and ausgelagert = 0 order by Abschlussstichtag Desc", Verbindung)

                Verbindung.Open()

                SQLcmd.Parameters.Clear()

                SQLcmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = MandantName
                SQLcmd.Parameters.Add("@Nr", SqlDbType.Int).Value = MandantNr

                mySQLReader = SQLcmd.ExecuteReader

                TabelleJahr.Load(mySQLReader)

                Verbindung.Close()

            End Using
        End Using

        ' The columns are Abschlussstichtag, ID and Displayname. The date is displayed, ID is the
        ' value handed on to ladeArbeitshilfen, and ComboBoxEdit11_BeforePopup hides the other two
        ' columns by index.
        Me.ComboBoxEdit11.Properties.DataSource = TabelleJahr
        Me.ComboBoxEdit11.Properties.DisplayMember = "Abschlussstichtag"
        Me.ComboBoxEdit11.Properties.ValueMember = "ID"

        Me.ComboBoxEdit11.EditValue = 0
    End Sub

    ''' <summary>
    ''' The order here matters. The server object is stored first and ladeQSSaltServerDaten runs
    ''' before its connection string is read. SqlDataSource1 is pointed at that string before its
    ''' first Fill. lademandanten runs only after InitializeComponent has created the controls.
    ''' </summary>
    Public Sub New(TELTANORServer As ServerCheck)
        _TELTANORServer = TELTANORServer
        InitializeComponent()

        _TELTANORServer.ladeQSSaltServerDaten()

        ' Sets the first parameter of the second query of SqlDataSource1 to 1 before the fill.
        Me.SqlDataSource1.Queries(1).Parameters(0).Value = 1
        Me.SqlDataSource1.Connection.ConnectionString = _TELTANORServer.ConnectionStringServerAltSystem
        SqlDataSource1.Fill()

        lademandanten()

        Me.SqlDataSourceAH.FillAsync()
        Me.SqlDataSource1.FillAsync()
    End Sub

    Private Sub frmAssImportTELTANOR_ALT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The bold and regular Verdana 10 fonts style the grid's header, group rows and data rows.
        ' The lookups and layout captions use stdFont.
        Dim fontFamily As New FontFamily("Verdana")
        Dim fntstdFontBold As New Font(fontFamily, 10, FontStyle.Bold)
        Dim fntstdFont As New Font(fontFamily, 10, FontStyle.Regular)


        Me.ComboBoxEdit1.Font = stdFont
        Me.ComboBoxEdit1.Properties.AppearanceDropDown.Font = stdFont
        Me.ComboBoxEdit1.Properties.AppearanceDropDownHeader.Font = stdFont

        Me.ComboBoxEdit11.Font = stdFont
        Me.ComboBoxEdit11.Properties.AppearanceDropDown.Font = stdFont
        Me.ComboBoxEdit11.Properties.AppearanceDropDownHeader.Font = stdFont
        Me.LayoutControlItem1.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem2.AppearanceItemCaption.Font = stdFont


        Me.GridView1.OptionsBehavior.Editable = True
        GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView1.FocusRectStyle = DrawFocusRectStyle.CellFocus

        GridView1.RowHeight = 32
        GridView1.GroupRowHeight = 20


        GridView1.Appearance.GroupRow.Font = fntstdFontBold
        GridView1.Appearance.Row.Font = fntstdFont
        GridView1.Appearance.Row.Options.UseFont = True

        GridView1.ColumnPanelRowHeight = 20
        GridView1.Appearance.HeaderPanel.Font = fntstdFontBold
        GridView1.OptionsView.ShowGroupPanel = False

        GridControl1.AllowDrop = False

        ' This later assignment overrides the earlier Editable = True, so grid cells stay
        ' read-only while row selection still works.
        GridView1.OptionsBehavior.Editable = False

        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor


        ' Right-aligns Abbrechen with a 10 px margin and places Anmelden 20 px to its left.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - (BtnAnmelden.Width) - 20

        ' Centres the buttons vertically. For example, a 60 px panel and a 30 px button give Top
        ' 15. An odd difference such as 31/2 = 15.5 is rounded when assigned to the Integer
        ' property.
        BtnAbbrechen.Top = (PanelControl1.Height - BtnAbbrechen.Height) / 2
        BtnAnmelden.Top = BtnAbbrechen.Top

    End Sub

    Private Sub ComboBoxEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit1.EditValueChanged
        Dim intMdtNr As Integer
        Dim strMdtName As String = ""
        ' The cast requires ComboBoxEdit1 to be a LookUpEdit, despite its name.
        Dim le As LookUpEdit = CType(sender, LookUpEdit)
        Dim dRowView As DataRowView = le.GetSelectedDataRow

        If Not dRowView Is Nothing Then
            ' Both Nr and the plain MandantName are read, because ladeJahr filters on both. When
            ' nothing is selected they stay 0 and "".
            intMdtNr = dRowView("Nr")
            strMdtName = dRowView("MandantName")
        End If

        ladeJahr(strMdtName, intMdtNr)
    End Sub
    Private Sub ComboBoxEdit11_BeforePopup(sender As Object, e As EventArgs) Handles ComboBoxEdit11.BeforePopup

        ' The lookup columns exist only after a data source has been bound, so the count check
        ' skips formatting before then. Indexes 1 and 2 assume the column order of ladeJahr's
        ' query.
        If ComboBoxEdit11.Properties.Columns.Count > 0 Then
            ComboBoxEdit11.Properties.Columns(0).FormatType = DevExpress.Utils.FormatType.Custom
            ComboBoxEdit11.Properties.Columns(0).FormatString = "dd.MM.yyyy"
            ComboBoxEdit11.Properties.Columns(1).Visible = False
            ComboBoxEdit11.Properties.Columns(2).Visible = False
        End If

    End Sub

    Private Sub ComboBoxEdit1_BeforePopup(sender As Object, e As EventArgs) Handles ComboBoxEdit1.BeforePopup

        If ComboBoxEdit1.Properties.Columns.Count > 0 Then
            ComboBoxEdit1.Properties.Columns(1).Visible = False
            ComboBoxEdit1.Properties.Columns(2).Visible = False
        End If

    End Sub

    Private Sub ComboBoxEdit11_CustomDisplayText(sender As Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) _
        Handles ComboBoxEdit11.CustomDisplayText
        ' Rewrites the date as dd.MM.yyyy, so "31.12.2020 00:00:00" shows as "31.12.2020". Text
        ' that CDate cannot parse causes an exception that is swallowed, leaving the text
        ' unchanged.
        If e.DisplayText = "" Then Return
        Try
            e.DisplayText = CDate(e.DisplayText).ToString("dd.MM.yyyy")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Passes the selected row's ID to ladeArbeitshilfen, or 0 when no row is selected, which
    ''' reloads the grid.
    ''' </summary>
    Private Sub ComboBoxEdit11_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit11.EditValueChanged
        Dim dRowView As DataRowView = Me.ComboBoxEdit11.GetSelectedDataRow
        Dim intABResultID As Integer
        If Not dRowView Is Nothing Then
            intABResultID = dRowView("ID")
        End If
        ladeArbeitshilfen(intABResultID)
    End Sub

    Private Sub GridView1_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView1.CustomDrawCell
        Dim view As GridView = TryCast(sender, GridView)
        Dim aCell As GridCellInfo = CType(e.Cell, GridCellInfo)

        ' Turns underscores into dots and then double dots into a space, so "A_1__2" becomes
        ' "A.1..2" and then "A.1 2". Setting Handled stops the default text from being drawn over
        ' it.
        If e.Column.Name = colDocument_Index.Name Then
            e.Appearance.DrawString(e.Cache, e.DisplayText.Replace("_", ".").Replace("..", " "), e.Bounds)
            e.Handled = True
        End If

        Dim leftOffset As Integer = 1
        Dim topOffset As Integer = 1

        If Not e.CellValue Is Nothing And e.RowHandle <> GridControl.AutoFilterRowHandle Then
            ' Because the extension is uppercased, "docx" and "DOCX" match the same case. Word
            ' extensions get image 0, Excel extensions get image 1, and any other value gets image
            ' 2.
            If e.Column.FieldName = colEndung.FieldName Then
                Dim dieEndung As String = e.CellValue.ToString.ToUpper

                Dim newImage As Image
                Select Case dieEndung
                    Case "DOC", "DOCX"
                        ' The display text is cleared first so DefaultDraw paints only the cell
                        ' background. The icon is then drawn 1 px inside the cell's top-left
                        ' corner.
                        e.DisplayText = ""
                        newImage = Me.ImageList1.Images.Item(0)

                        e.DefaultDraw()
                        e.Cache.DrawImage(newImage, e.Bounds.X + leftOffset, e.Bounds.Y + topOffset)
                    Case "XLS", "XLSX"
                        e.DisplayText = ""
                        newImage = Me.ImageList1.Images.Item(1)

                        e.DefaultDraw()
                        e.Cache.DrawImage(newImage, e.Bounds.X + leftOffset, e.Bounds.Y + topOffset)
                    Case Else
                        e.DisplayText = ""
                        newImage = Me.ImageList1.Images.Item(2)

                        e.DefaultDraw()
                        e.Cache.DrawImage(newImage, e.Bounds.X + leftOffset, e.Bounds.Y + topOffset)
                End Select
            End If
        End If

    End Sub

    Private Sub GridView1_CustomDrawGroupRow(sender As Object, e As RowObjectCustomDrawEventArgs) Handles GridView1.CustomDrawGroupRow
        Dim view As GridView = TryCast(sender, GridView)
        Dim group As GridGroupRowInfo = TryCast(e.Info, GridGroupRowInfo)


        ' Reads the value this group row stands for and logs the row handle and value to the
        ' console.
        Dim groupValue As String = view.GetGroupRowValue(group.RowHandle, group.Column).ToString()
        System.Console.WriteLine(String.Format("{0} : {1}", e.RowHandle, groupValue))

        ' Only top-level groups (GroupIndex 0) whose value matches one of five codes, compared
        ' case-insensitively, get a German caption. Every other group keeps its default text.
        Select Case True
            Case group.Column.GroupIndex = 0 And groupValue.ToUpper = "BILMOG_JAP"
                Dim firstRowHandle As Integer = view.GetDataRowHandleByGroupRowHandle(e.RowHandle)
                ' if the previous value exists
                Dim lastRowHandle As Integer = If(view.GetGroupRowValue(e.RowHandle - 1) IsNot Nothing, view.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1), view.DataRowCount)
                Dim countRows As Integer = lastRowHandle - firstRowHandle
                Dim rowcount As Integer = view.DataRowCount

                group.GroupText = "Jahresabschlussprüfung:"

            Case group.Column.GroupIndex = 0 And groupValue.ToUpper = "BILMOG_JAE"
                Dim firstRowHandle As Integer = view.GetDataRowHandleByGroupRowHandle(e.RowHandle)
                ' if the previous value exists
                Dim lastRowHandle As Integer = If(view.GetGroupRowValue(e.RowHandle - 1) IsNot Nothing, view.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1), view.DataRowCount)
                Dim countRows As Integer = lastRowHandle - firstRowHandle
                Dim rowcount As Integer = view.DataRowCount

                group.GroupText = "Jahresabschlusserstellung:"

            Case group.Column.GroupIndex = 0 And groupValue.ToUpper = "BILMOG_KAP"
                Dim firstRowHandle As Integer = view.GetDataRowHandleByGroupRowHandle(e.RowHandle)
                ' if the previous value exists
                Dim lastRowHandle As Integer = If(view.GetGroupRowValue(e.RowHandle - 1) IsNot Nothing, view.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1), view.DataRowCount)
                Dim countRows As Integer = lastRowHandle - firstRowHandle
                Dim rowcount As Integer = view.DataRowCount

                group.GroupText = "Konzernabschlussprüfung:"

            Case group.Column.GroupIndex = 0 And groupValue.ToUpper = "OHB"
                Dim firstRowHandle As Integer = view.GetDataRowHandleByGroupRowHandle(e.RowHandle)
                ' if the previous value exists
                Dim lastRowHandle As Integer = If(view.GetGroupRowValue(e.RowHandle - 1) IsNot Nothing, view.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1), view.DataRowCount)
                Dim countRows As Integer = lastRowHandle - firstRowHandle
                Dim rowcount As Integer = view.DataRowCount

                group.GroupText = "Organisationshandbuch:"

            Case group.Column.GroupIndex = 0 And groupValue.ToUpper = "MABV"
                Dim firstRowHandle As Integer = view.GetDataRowHandleByGroupRowHandle(e.RowHandle)
                ' if the previous value exists
                Dim lastRowHandle As Integer = If(view.GetGroupRowValue(e.RowHandle - 1) IsNot Nothing, view.GetDataRowHandleByGroupRowHandle(e.RowHandle - 1), view.DataRowCount)
                Dim countRows As Integer = lastRowHandle - firstRowHandle
                Dim rowcount As Integer = view.DataRowCount

                group.GroupText = "Makler und Bauträgerverordnung:"

        End Select

    End Sub
    Private Sub frmAssImportTELTANOR_ALT_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - (BtnAnmelden.Width) - 20

        BtnAbbrechen.Top = (PanelControl1.Height - BtnAbbrechen.Height) / 2
        BtnAnmelden.Top = BtnAbbrechen.Top
    End Sub

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        Dim listenAP As New List(Of Arbeitspapier_QSSaltSystem)


        ' For each selected row, builds an Arbeitspapier_QSSaltSystem from the shared server
        ' object, the row's ID column and frmStart.angemeldeterBenutzer, then calls
        ' speichereINDBNEU on it.
        For i As Integer = 0 To GridView1.DataRowCount
            If GridView1.IsRowSelected(i) Then
                Dim obAP As New Arbeitspapier_QSSaltSystem(_TELTANORServer, CInt(GridView1.GetRowCellValue(i, colID)), frmStart.angemeldeterBenutzer)
                obAP.speichereINDBNEU()
            End If
        Next
        ' The flag on frmStart is raised once after the loop, whether or not any row was selected.
        frmStart.AHAnzeigeRefresh = True

        Me.Close()
    End Sub

End Class
