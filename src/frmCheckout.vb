' A DevExpress form shows a checkbox-selectable grid filled from a table adapter. Two toggle
' buttons switch the grid between grouping by year and grouping by name. The confirm button copies
' every row of the BAUM table from the server connection to the client connection. The constructor
' loads the data and Load styles the grid, while the toggle handlers and Resize share one
' column-width rule: Resize picks the layout by checking whether colname is group level 0. action
' streams the source rows and runs one parameterized INSERT per row on the target, then reports
' all failures once at the end.
Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public Class frmCheckout

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' The adapter and dataset are created by InitializeComponent, so the fill has to come
        ' after it; the second argument is passed to the adapter's fill query as it stands.
        Me.CheckOutMandantenTableAdapter.Fill(Me.TELTANORDataSet.CheckOutMandanten, 1)

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.GridView1.OptionsSelection.MultiSelect = True
        ' CheckBoxRowSelect only works with MultiSelect on; it adds a checkbox column, and the
        ' next line extends the checkboxes to group rows so a whole group can be ticked at once.
        Me.GridView1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView1.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]

    End Sub

    Private Sub frmCheckout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim fontFamily As New FontFamily("Verdana")
        Dim boldFont As New Font(fontFamily, 10, FontStyle.Bold)
        Dim regularFont As New Font(fontFamily, 10, FontStyle.Regular)

        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.FocusRectStyle = DrawFocusRectStyle.CellFocus
        Me.GridView1.OptionsSelection.MultiSelect = True

        Me.GridView1.RowHeight = 32


        ' change the height of group rows
        Me.GridView1.GroupRowHeight = 20
        ' paint group rows in certain font
        Me.GridView1.Appearance.GroupRow.Font = boldFont

        'change the cells font
        Me.GridView1.Appearance.Row.Font = regularFont
        Me.GridView1.Appearance.Row.Options.UseFont = True
        ' change the height of column names
        Me.GridView1.ColumnPanelRowHeight = 20

        'change the column names font
        Me.GridView1.Appearance.HeaderPanel.Font = boldFont

        Me.GridView1.OptionsDetail.ShowDetailTabs = False
        Me.GridView1.OptionsDetail.AllowExpandEmptyDetails = False
        ' BestFit sizes the date column to its content before the toggle handlers and Resize read
        ' its best width.
        Me.colAbschlussstichtag.BestFit()

        Me.colAbschlussstichtag.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colJahr.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

        Me.BtnAnmelden.Appearance.BackColor = modFunction.btnOkColor

        Me.BtnAbbrechen.Appearance.BackColor = modFunction.btnCancelColor

        Me.CheckButton1.Enabled = True

    End Sub

    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        ' The skin calls this override for the border painter, so the form's border is drawn by
        ' MyFormPainter with this form's LookAndFeel.
        Return New MyFormPainter(Me, Me.LookAndFeel)

    End Function

    Private Sub CheckButton1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckButton1.CheckedChanged
        Dim current_Button As DevExpress.XtraEditors.CheckButton = TryCast(sender, DevExpress.XtraEditors.CheckButton)

        ' The event also fires when a button is unchecked; only the checked state rebuilds the
        ' layout, so unchecking leaves the grid unchanged.
        If current_Button.Checked = True Then

            ' Clearing the old summary, grouping and sorting first matters: without it, a name
            ' grouping left by CheckButton2 would stay at level 0 and Resize would keep using the
            ' name layout.
            Me.GridView1.GroupSummary.Clear()
            Me.GridView1.ClearGrouping()
            Me.GridView1.ClearSorting()

            Me.colAbschlussstichtag.Width = Me.colAbschlussstichtag.GetBestWidth()
            ' The name column takes the rest of the form width, minus a fixed 130 pixels. Example:
            ' form width 900 and a best date width of 120 give 900 - 120 - 130 = 650.
            Me.colname.Width = Me.Width - Me.colAbschlussstichtag.Width - 130

            Me.colJahr.GroupIndex = 0

            Dim gridGroupSummaryItem = New DevExpress.XtraGrid.GridGroupSummaryItem()
            gridGroupSummaryItem.FieldName = colJahr.FieldName
            gridGroupSummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            ' With no footer column set, the count summary appears in the group row text, so each
            ' year row shows how many entries it holds.
            gridGroupSummaryItem.ShowInGroupColumnFooter = Nothing
            Me.GridView1.GroupSummary.Add(gridGroupSummaryItem)

            Me.colJahr.SortIndex = 0
            ' Sorting descending puts the highest year number first.
            Me.colJahr.SortOrder = DevExpress.Data.ColumnSortOrder.Descending

        End If
    End Sub

    Private Sub CheckButton2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckButton2.CheckedChanged
        Dim current_Button As DevExpress.XtraEditors.CheckButton = TryCast(sender, DevExpress.XtraEditors.CheckButton)

        If current_Button.Checked = True Then

            Me.GridView1.GroupSummary.Clear()
            Me.GridView1.ClearGrouping()
            Me.GridView1.ClearSorting()
            Me.colJahr.Width = Me.colJahr.GetBestWidth()
            ' In this layout the date column takes the whole form width minus the year column,
            ' with no margin. Example: 900 - 60 = 840.
            Me.colAbschlussstichtag.Width = Me.Width - Me.colJahr.Width

            Me.colname.GroupIndex = 0

            Dim gridGroupSummaryItem = New DevExpress.XtraGrid.GridGroupSummaryItem()
            gridGroupSummaryItem.FieldName = colname.FieldName
            gridGroupSummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            gridGroupSummaryItem.ShowInGroupColumnFooter = Nothing
            Me.GridView1.GroupSummary.Add(gridGroupSummaryItem)

            Me.colname.SortIndex = 0
            ' Names are grouped and sorted A to Z, with a count per name group as in the year
            ' layout.
            Me.colname.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

        End If
    End Sub

    Private Sub frmCheckout_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

        ' This repeats the width rule of whichever toggle is active; when colname is not at group
        ' level 0, including before any button is checked, the year layout's formula is used.
        If Me.colname.GroupIndex = 0 Then
            Me.colJahr.Width = Me.colJahr.GetBestWidth()

            Me.colAbschlussstichtag.Width = Me.Width - Me.colJahr.Width

        Else
            Me.colAbschlussstichtag.Width = Me.colAbschlussstichtag.GetBestWidth()

            Me.colname.Width = Me.Width - Me.colAbschlussstichtag.Width - 130

        End If

        ' The buttons are right-aligned in PanelControl1: Cancel sits 10 px from the edge, OK 20
        ' px to its left. With panel width 800 and button width 100, Cancel.Left is 690 and
        ' OK.Left is 570.
        Me.BtnAbbrechen.Left = Me.PanelControl1.Width - Me.BtnAbbrechen.Width - 10
        Me.BtnAnmelden.Left = Me.BtnAbbrechen.Left - Me.BtnAnmelden.Width - 20
        ' Vertical centring uses CInt, which rounds to even: with height 51 and button height 30,
        ' 10.5 becomes 10.
        Me.BtnAbbrechen.Top = CInt((Me.PanelControl1.Height - Me.BtnAbbrechen.Height) / 2)
        Me.BtnAnmelden.Top = Me.BtnAbbrechen.Top

    End Sub

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click

        ' Cancel only closes the form; nothing is copied.
        Me.Close()

    End Sub

    Public Sub action()
        ' The server string is the copy source and the client string is the target.
        Dim quellConnectString = frmStart.TELTANORServer.ConnectionStringServer
        Dim zielConnectString = frmStart.TELTANORServer.ConnectionStringClient
        Dim fehlerAnzahl As Integer = 0
        Dim ersterFehler As String = Nothing

        ' Setup Connection to DB with Ziel-Tabelle
        Using connQuelle As New SqlConnection(quellConnectString)
            Using connZiel As New SqlConnection(zielConnectString)

                Dim sqlSelectQuelle As String =
                "select [ID_Index]
      ,[SuchIndex]
      ,[Nummer]
      ,[Name]
      ,[Jahr]
      ,[Icon]
      ,[Modus]
      ,[Dokumente]
      ,[ID_Parent]
      ,[Sortindex]
      ,[ROOT_Name]
      ,[AktualisiertAm] from BAUM"
                connQuelle.Open()
                ' Both connections are opened before reading, because each INSERT runs while the
                ' reader still holds the source connection, and one connection cannot run a second
                ' command while a reader is open on it.
                connZiel.Open()

                ' Setup SqlConnection and Command
                Using cmd As New SqlCommand(sqlSelectQuelle, connQuelle)
                    Dim reader As SqlDataReader
                    reader = cmd.ExecuteReader()
                    ' create append text to collector table
                    If reader.HasRows Then
                        While reader.Read()
                            Dim sqlInsertGroup As String =
                    "INSERT INTO BAUM ( [ID_Index]
      ,[SuchIndex]
      ,[Nummer]
      ,[Name]
      ,[Jahr]
      ,[Icon]
      ,[Modus]
      ,[Dokumente]
      ,[ID_Parent]
      ,[Sortindex]
      ,[ROOT_Name]
      ,[AktualisiertAm]) VALUES (@ID_Index,@SuchIndex,@Nummer,@Name,@Jahr,@Icon,@Modus,@Dokumente,@ID_Parent,@Sortindex,@ROOT_Name,@AktualisiertAm) "
                            'insert into db_Ziel
                            Using cmd_2 As New SqlCommand(sqlInsertGroup, connZiel)
                                cmd_2.Connection = connZiel
                                cmd_2.CommandType = CommandType.Text
                                cmd_2.CommandText = sqlInsertGroup
                                ' The ordinals follow the SELECT list order. Only SuchIndex,
                                ' Sortindex and ROOT_Name are checked for DBNull; the typed
                                ' getters throw on NULL, so every other source column must be
                                ' non-null, and Jahr and Icon must be 16-bit integers.
                                cmd_2.Parameters.AddWithValue("@ID_Index", reader.GetInt32(0))
                                If reader.IsDBNull(1) Then
                                    cmd_2.Parameters.AddWithValue("@SuchIndex", DBNull.Value)
                                Else
                                    cmd_2.Parameters.AddWithValue("@SuchIndex", reader.GetString(1))

                                End If
                                cmd_2.Parameters.AddWithValue("@Nummer", reader.GetString(2))
                                cmd_2.Parameters.AddWithValue("@Name", reader.GetString(3))
                                cmd_2.Parameters.AddWithValue("@Jahr", reader.GetInt16(4))
                                cmd_2.Parameters.AddWithValue("@Icon", reader.GetInt16(5))
                                cmd_2.Parameters.AddWithValue("@Modus", reader.GetString(6))
                                cmd_2.Parameters.AddWithValue("@Dokumente", reader.GetString(7))
                                cmd_2.Parameters.AddWithValue("@ID_Parent", reader.GetInt32(8))
                                If reader.IsDBNull(9) Then
                                    cmd_2.Parameters.AddWithValue("@Sortindex", DBNull.Value)
                                Else
                                    cmd_2.Parameters.AddWithValue("@Sortindex", reader.GetString(9))
                                End If
                                If reader.IsDBNull(10) Then
                                    cmd_2.Parameters.AddWithValue("@ROOT_Name", DBNull.Value)
                                Else
                                    cmd_2.Parameters.AddWithValue("@ROOT_Name", reader.GetString(10))
                                End If
                                ' The timestamp is read as SqlDateTime so it is passed on as an
                                ' SQL date value.
                                cmd_2.Parameters.AddWithValue("@AktualisiertAm", reader.GetSqlDateTime(11))

                                ' A failed INSERT is written to the console and counted, and the loop
                                ' continues with the next row.
                                Try
                                    cmd_2.ExecuteNonQuery()


                                Catch ex As Exception
                                    Console.WriteLine(ex.Message)
                                    fehlerAnzahl += 1
                                    ' Only the first message is kept for the final dialog; the
                                    ' rest appear only on the console.
                                    If ersterFehler Is Nothing Then ersterFehler = ex.Message
                                End Try
                            End Using
                        End While
                    End If
                End Using
                ' Both connections are closed before the dialog is shown, so they are not held
                ' open while it waits for the user.
                connZiel.Close()
                connQuelle.Close()
                If fehlerAnzahl > 0 Then
                    ' Example: three failed rows give "3 Datensätze konnten nicht kopiert werden."
                    ' followed by the first error message; a run without failures shows nothing.
                    MessageBox.Show(fehlerAnzahl & " Datensätze konnten nicht kopiert werden." & Environment.NewLine & ersterFehler, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using
        End Using

    End Sub

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click

        ' The copy runs synchronously on the UI thread, and the form stays open afterwards.
        Call action()

    End Sub


End Class
