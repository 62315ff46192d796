Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms
Imports TELTANOR

' The administration lists: the grid shows the program's data, and the program's handlers read
' the row the user clicked.
<Collection("SqlServer")>
Public Class VerwaltungListenTests
    ''' <summary>
    ''' The fixture's connection string is used to seed a client directly before the UI runs.
    ''' </summary>
    Private ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
    End Sub

    ''' <summary>A mouse button pressed and released over a row of the grid, as the user does.</summary>
    Private Shared Sub Klicken(grid As DevExpress.XtraGrid.GridControl, zeile As Integer, taste As MouseButtons)
        ' The mouse events go to the DataGridView hosted inside the GridControl; First throws when
        ' there is none.
        Dim tabelle = grid.Controls.OfType(Of DataGridView)().First()
        ' With cutOverflowed True the rectangle covers only the visible part of the row. The point
        ' is 5 pixels in from the left edge and vertically centred, so for a row at Y=40 with
        ' Height=22 the click lands at Y=51.
        Dim r = tabelle.GetRowDisplayRectangle(zeile, True)
        Dim e As New MouseEventArgs(taste, 1, r.X + 5, r.Y + r.Height \ 2, 0)
        ' Down, up and click are raised in the order Windows sends them for one click, each with
        ' the same point and button.
        For Each schritt In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            GetType(DataGridView).GetMethod(schritt, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tabelle, {e})
        Next
    End Sub

    <Fact>
    Public Sub Mandantenliste_zeigt_die_Mandanten_und_bearbeiten_liest_die_geklickte_Zeile()
        ' Six hex digits of a new GUID make the client's name unique, so its row can be picked out
        ' among the seeded clients.
        Dim name = "Liste " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Using cn As New SqlConnection(db.Verbindung)
            cn.Open()
            ' Kanzlei 0 separates this row from the practice rows, which the other tests select
            ' with Kanzlei=1. The Nr 42 and the Sitz and Rechtsform values are read back from the
            ' edit dialog at the end.
            Using cmd As New SqlCommand("insert into Mandant (Nr, Name, Sitz, Rechtsform, Abschlussstichtag, Kanzlei, Ausgelagert, Abgeschlossen) values (42, @1, N'Hamburg', N'KG', @2, 0, 0, 0)", cn)
                cmd.Parameters.AddWithValue("@1", name)
                cmd.Parameters.AddWithValue("@2", #12/31/2024#)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Dim gesehen As New List(Of String)
        Ausfuehren(Sub()
                       Programm.AngemeldetAls(True)
                       Start.BarButtonItemMandanten.PerformClick()
                       ' The list is refreshed so the client inserted straight into the database
                       ' shows up in the grid.
                       Start.BarButtonItemRefreshCustomerList.PerformClick()
                       Warten(300)
                       Dim liste = Programm.Feld(Of ucMandantenliste)("AnzeigeMandantenListe")
                       Dim ansicht = liste.GridView1
                       Assert.True(liste.Visible)
                       ' the seeded client and the new one are rows of the grid; the own practice is not
                       Dim namen = Enumerable.Range(0, ansicht.RowCount).Select(Function(h) CStr(ansicht.GetRowCellValue(h, "Name"))).ToList()
                       Assert.Contains("Testmandant", namen)
                       Assert.DoesNotContain("Eigene Praxis", namen)
                       ' The same index is used both as the row of the hosted DataGridView and as
                       ' the focused handle the click is expected to produce.
                       Dim zeile = namen.IndexOf(name)
                       ' The right click alone has to move the focus to that row, because the edit
                       ' handler reads the focused row.
                       Klicken(liste.GridControl1, zeile, MouseButtons.Right)
                       Assert.Equal(zeile, ansicht.FocusedRowHandle)
                       Assert.Equal("Hamburg", ansicht.GetFocusedRowCellValue("Sitz"))
                       ' the row's context menu: Mandant bearbeiten
                       Start.PopupMenuVerwaltungMandanten.HidePopup()
                       Dialoge.Enqueue(Sub(d)
                                           Dim f = CType(d, frmMandanten)
                                           gesehen.AddRange({f.Text, f.TextEditNr.Text, f.TextEditName.Text, f.TextEditSitz.Text, f.TextEditRechtsform.Text})
                                           f.BtnAbbrechen.PerformClick()
                                       End Sub)
                       ' BarButtonItem36 is the "Mandant bearbeiten" item; its dialog shows the
                       ' clicked client's data.
                       Start.BarButtonItem36.PerformClick()
                   End Sub)
        ' In edit mode the title ends with " - ÄNDERN".
        Assert.EndsWith(" - ÄNDERN", gesehen(0))
        ' The edit fields must match the inserted row, with Nr read back as the text "42".
        Assert.Equal({"42", name, "Hamburg", "KG"}, gesehen.Skip(1))
    End Sub
End Class
