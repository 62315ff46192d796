' The 3.4.2 audit-strategy table (frmRisikostrategieTabelle2024), opened from the workspace tree as the
' program opens it, through its own buttons: load, set a strategy, save, evaluate (papers), close.
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports TELTANOR

<Collection("SqlServer")>
Public Class Pruefungsstrategie342Tests
    Private ReadOnly db As SqlServerFixture

    Public Sub New(db As SqlServerFixture)
        Me.db = db
    End Sub

    <Fact>
    Public Sub Pruefungsstrategie_342_laedt_speichert_wertet_aus_und_schliesst()
        Dim zeilen = 0
        Dim mandant = 0
        Ausfuehren(Sub()
                       AngemeldetAls(True)
                       Meldungen.Clear()
                       mandant = frmStart.angemeldeterBenutzer.lastMandantID
                       Start.BarButtonItemBILMOG_JAP.PerformClick()
                       Warten(300)
                       Dialoge.Enqueue(Sub(f)
                                           Dim tabelle = CType(f, frmRisikostrategieTabelle2024)
                                           Dim v = tabelle.BandedGridView1
                                           zeilen = v.DataRowCount
                                           Dim z = Enumerable.Range(0, v.DataRowCount).First(Function(i) CStr(v.GetRowCellValue(i, "Name")) = "Sachanlagen")
                                           ' The user ticks S1 of "Sachanlagen": the check edit asks first, then the cell takes the value.
                                           v.FocusedRowHandle = z
                                           v.FocusedColumn = tabelle.colSTD_S1
                                           tabelle.RepositoryItemCheckEdit2.RaiseEditValueChanging(tabelle.GridControl1, New ChangingEventArgs(False, True))
                                           v.SetRowCellValue(z, tabelle.colSTD_S1, True)
                                           tabelle.BarButtonItem1.PerformClick()
                                           tabelle.BarButtonItem2.PerformClick()
                                           tabelle.BarButtonItemclose.PerformClick()
                                       End Sub)
                       ArbeitspapierTests.KnotenDoppelklick("Prüfungsstrategie")
                   End Sub)
        Assert.True(zeilen >= 3, "rows loaded: " & zeilen)
        ' Speichern wrote the row with the strategy under the client's new 3.4.2 paper ...
        Dim ap = db.Wert(Of Integer)("SELECT MAX(ID) FROM Arbeitshilfen WHERE ID_Mandant = @p0 AND Document_Index = '3_4_2'", mandant)
        Assert.NotEqual(0, ap)
        Assert.True(db.Wert(Of Boolean)("SELECT b.STD_S1 FROM JAP_Pruefungsstrategie_Tabelle_AH b JOIN JAP_Pruefungsstrategie a ON a.ID = b.Id_Bilanz WHERE a.Name = N'Sachanlagen' AND b.Id_AH = @p0", ap))
        ' ... and Auswerten wrote the S1 paper of that position and marked the row as evaluated with it.
        Dim papier = db.Wert(Of Integer)("SELECT MAX(ID) FROM Arbeitshilfen WHERE ID_Mandant = @p0 AND Document_Index = '5_1__SA_S1' AND inPapierkorb = 0", mandant)
        Assert.NotEqual(0, papier)
        Assert.Equal(papier, db.Wert(Of Integer)("SELECT b.Ausgewertet FROM JAP_Pruefungsstrategie_Tabelle_AH b JOIN JAP_Pruefungsstrategie a ON a.ID = b.Id_Bilanz WHERE a.Name = N'Sachanlagen' AND b.Id_AH = @p0", ap))
        Assert.DoesNotContain(Meldungen, Function(m) m.StartsWith("unerwarteter Dialog") OrElse m.StartsWith("Dialog blieb offen") OrElse m.Contains("Fehler") OrElse m = "ERROR")
    End Sub

End Class
