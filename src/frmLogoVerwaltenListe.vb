' Shows the rows of the Logo table in a read-only DevExpress grid and lets the user maintain them
' from toolbar and context-menu buttons. Right-clicking a data row stores its grid handle and
' opens a popup menu. The popup's buttons read the stored handle to get the row ID, run an SQL
' update for that ID and then refill the grid. Every change therefore reaches the grid by
' reloading the table rather than by editing it in place.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils

Public Class frmLogoVerwaltenListe
    ''' <summary>
    ''' Handle of the data row last right-clicked, or -1 when none; set in
    ''' GridView1_PopupMenuShowing and read by the two popup actions.
    ''' </summary>
    Private _klickedHandle As Integer = -1
    Private Sub frmLogoVerwaltenListe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LogoTableAdapter.Fill(Me.TELTANORDataSet.Logo)

        Dim family As New FontFamily("Verdana")
        Dim fontFett As New Font(family, 10, FontStyle.Bold)
        Dim font As New Font(family, 10, FontStyle.Regular)
        GridView1.OptionsBehavior.Editable = False
        GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView1.FocusRectStyle = DrawFocusRectStyle.CellFocus
        GridView1.OptionsSelection.MultiSelect = True
        GridView1.RowHeight = 80
        GridView1.GroupRowHeight = 20
        GridView1.Appearance.GroupRow.Font = fontFett
        GridView1.Appearance.Row.Font = font
        GridView1.Appearance.Row.Options.UseFont = True
        GridView1.ColumnPanelRowHeight = 20
        GridView1.Appearance.HeaderPanel.Font = fontFett
        GridView1.OptionsView.ShowGroupPanel = False
        ' The deleted flag is kept in the data but hidden from the user.
        coldeleted.Visible = False
    End Sub

    Private Sub btnAbbrechen_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim S As New frmLogoVerwalten
        ' ShowDialog blocks until the dialog closes, so the refill that follows picks up whatever
        ' it saved.
        S.ShowDialog()
        anzeigeladen()
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Me.Close()
    End Sub

    Private Sub anzeigeladen()
        ' Clearing first makes the refill replace the cached rows instead of merging into them.
        LogoTableAdapter.ClearBeforeFill = True
        LogoTableAdapter.Fill(Me.TELTANORDataSet.Logo)
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        anzeigeladen()
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Dim id As Integer = GridView1.GetRowCellValue(_klickedHandle, colID.FieldName)
        ' Setting the default takes two steps: clear STD on every row, then set it on the chosen
        ' ID, so that exactly one row is marked when both succeed.
        Dim query1 As String = "Update [Logo] set [STD] = 0"
        Dim query As String = "Update [Logo] set [STD] = 1  where ID=@ID"
        Try
            Using objConnection As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
                objConnection.Open()
                Using objCmd As New SqlClient.SqlCommand(query1, objConnection)

                    objCmd.ExecuteNonQuery()
                    ' The same command object is reused for the second statement.
                    objCmd.Parameters.Clear()

                    objCmd.CommandText = query
                    objCmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = id
                    objCmd.ExecuteNonQuery()


                End Using
                objConnection.Close()
            End Using
        Catch ex As Exception
            ' On any error only a message is shown; the grid is still refilled below.
            MsgBox("Fehler beim Update der Eigenen Praxis (Code EP186).")
        Finally
        End Try

        anzeigeladen()
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Dim id As Integer = GridView1.GetRowCellValue(_klickedHandle, colID.FieldName)

        ' Marks the row as deleted through its flag instead of removing it.
        Dim query As String = "Update [Logo] set [deleted] = 1  where ID=@ID"
        Try
            Using objConnection As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
                objConnection.Open()
                Using objCmd As New SqlClient.SqlCommand(query, objConnection)

                    objCmd.Parameters.Clear()
                    objCmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = id
                    objCmd.ExecuteNonQuery()


                End Using
                objConnection.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fehler beim Update der Eigenen Praxis (Code EP186).")
        Finally
        End Try

        anzeigeladen()
    End Sub

    Private Sub GridView1_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles GridView1.PopupMenuShowing
        If e.HitInfo.InRow = True Then
            _klickedHandle = -1
            ' Hits with a negative handle, such as group rows, leave the handle at -1 and open no
            ' menu.
            If e.HitInfo.RowHandle < 0 Then Exit Sub
            _klickedHandle = e.HitInfo.RowHandle


            ' MousePosition is in screen coordinates, which is what ShowPopup is given here.
            Dim pt As Point = MousePosition
            Me.PopupMenu1.ShowPopup(pt)
            e.Allow = True

        End If
    End Sub
End Class
