' Handles keyboard and checkbox editing in a banded grid and supplies small ID/text lookup lists.
' The form part makes Enter cycle through the rows. It keeps the colPHdokumentiert_Ja and
' colPHdokumentiert_Nein checkboxes of the focused row from both becoming True by writing both
' cells itself and cancelling the editor's own change. It also records the handle of every row
' whose cell values change in listHandle. Each lookup class pairs an integer ID with a text,
' exposes that text as FullName, and offers a shared GetSampleData that builds a fixed four-entry
' list whose first entry, ID -1, has empty text.
Imports DevExpress.XtraPrinting
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository


Partial Public Class frmRisikostrategieTabelle2024
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter moves focus down one row, and on the last visible row it jumps back to the first, so
    ''' repeated Enter loops through the grid instead of stopping at the end.
    ''' </summary>
    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            If BandedGridView1.IsLastVisibleRow = False Then
                BandedGridView1.MoveNext()
            Else
                BandedGridView1.MoveFirst()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Turns the colPHdokumentiert_Ja checkbox into a toggle that also clears
    ''' colPHdokumentiert_Nein: an empty Ja becomes True, True becomes False with Nein False, and
    ''' anything else becomes True. For example, a row with Ja False and Nein True ends as Ja True
    ''' and Nein False.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit8_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles RepositoryItemCheckEdit8.EditValueChanging
        ' The empty case is tested first because an empty value, such as a database null whose
        ' ToString is empty, cannot be converted by CBool in the next branch.
        If (BandedGridView1.GetFocusedRowCellValue(colPHdokumentiert_Ja).ToString = "") Then
            BandedGridView1.SetFocusedRowCellValue(colPHdokumentiert_Ja, True)
            BandedGridView1.SetFocusedRowCellValue(colPHdokumentiert_Nein, False)
        ElseIf CBool(BandedGridView1.GetFocusedRowCellValue(colPHdokumentiert_Ja)) = True Then
            BandedGridView1.SetFocusedRowCellValue(colPHdokumentiert_Ja, False)
            BandedGridView1.SetFocusedRowCellValue(colPHdokumentiert_Nein, False)
        Else
            BandedGridView1.SetFocusedRowCellValue(colPHdokumentiert_Ja, True)
            BandedGridView1.SetFocusedRowCellValue(colPHdokumentiert_Nein, False)
        End If
        ' Cancelling drops the value the checkbox editor proposed, so only the two values written
        ' above remain in the row.
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' This mirrors the Ja handler with the two columns swapped. Through these two editors the pair
    ''' can end up both False or exactly one True, but never both True.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit10_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles RepositoryItemCheckEdit10.EditValueChanging
        If (BandedGridView1.GetFocusedRowCellValue(colPHdokumentiert_Nein).ToString = "") Then
            BandedGridView1.SetFocusedRowCellValue(colPHdokumentiert_Nein, True)
            BandedGridView1.SetFocusedRowCellValue(colPHdokumentiert_Ja, False)
        ElseIf CBool(BandedGridView1.GetFocusedRowCellValue(colPHdokumentiert_Nein)) = True Then
            BandedGridView1.SetFocusedRowCellValue(colPHdokumentiert_Nein, False)
            BandedGridView1.SetFocusedRowCellValue(colPHdokumentiert_Ja, False)
        Else
            BandedGridView1.SetFocusedRowCellValue(colPHdokumentiert_Nein, True)
            BandedGridView1.SetFocusedRowCellValue(colPHdokumentiert_Ja, False)
        End If
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' This handler is wired to both CellValueChanging and CellValueChanged, so a single edit
    ''' raises it more than once. The Contains check keeps each row handle in listHandle only once.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged, BandedGridView1.CellValueChanging
        If Not listHandle.Contains(e.RowHandle) Then
            listHandle.Add(e.RowHandle)
        End If
    End Sub

    Private Sub BarButtonItem2_HyperlinkClick(sender As Object, e As DevExpress.Utils.HyperlinkClickEventArgs) Handles BarButtonItem2.HyperlinkClick

    End Sub

End Class

''' <summary>
''' Lookup item whose ID is fixed by the constructor, while its text stays writable through
''' meineArt.
''' </summary>
Public Class Pruefungsstrategie2024

    Private fID As Integer
    Public Sub New(iD As Integer, meineArt As String)
        fID = iD
        Me.meineArt = meineArt
    End Sub

    ''' <summary>
    ''' Builds a new list on every call with IDs -1 to 2, and the -1 entry carries no text. The list
    ''' holds Pruefungsstrategie items, not Pruefungsstrategie2024 items.
    ''' </summary>
    Public Shared Function GetSampleData() As List(Of Pruefungsstrategie)
        Dim lookUpInfos As New List(Of Pruefungsstrategie) From {
            New Pruefungsstrategie(-1, ""),
            New Pruefungsstrategie(0, "S0 - kein Risiko"),
            New Pruefungsstrategie(1, "S1 - geringes Risiko"),
            New Pruefungsstrategie(2, "S2 - hohes Risiko")
            }
        Return lookUpInfos
    End Function

    Public ReadOnly Property ID As Integer
        Get
            Return fID
        End Get
    End Property

    Public Property meineArt As String
    ''' <summary>
    ''' Formatting with a single placeholder returns the text of meineArt, or an empty string when
    ''' meineArt is Nothing.
    ''' </summary>
    Public ReadOnly Property FullName As String
        Get
            Return String.Format("{0}", meineArt)
        End Get
    End Property
End Class

''' <summary>
''' Same ID/text shape as Pruefungsstrategie2024.
''' </summary>
Public Class BewertungIKS2024
    Private fID As Integer
    Public Sub New(iD As Integer, meineArt As String)
        fID = iD
        Me.meineArt = meineArt
    End Sub

    ''' <summary>
    ''' Returns Bewertung items labelled with the "II" prefix, following the empty -1 entry.
    ''' </summary>
    Public Shared Function GetSampleData() As List(Of Bewertung)
        Dim lookUpInfos As New List(Of Bewertung) From {
            New Bewertung(-1, ""),
            New Bewertung(0, "II n/a"),
            New Bewertung(1, "II S2"),
            New Bewertung(2, "II S3")
            }
        Return lookUpInfos
    End Function

    Public ReadOnly Property ID As Integer
        Get
            Return fID
        End Get
    End Property

    Public Property meineArt As String
    Public ReadOnly Property FullName As String
        Get
            Return String.Format("{0}", meineArt)
        End Get
    End Property
End Class

''' <summary>
''' Same ID/text shape as Pruefungsstrategie2024.
''' </summary>
Public Class BewertungA2024
    Private fID As Integer
    Public Sub New(iD As Integer, meineArt As String)
        fID = iD
        Me.meineArt = meineArt
    End Sub

    ''' <summary>
    ''' Returns Bewertung items labelled with the "V" prefix, following the empty -1 entry.
    ''' </summary>
    Public Shared Function GetSampleData() As List(Of Bewertung)
        Dim lookUpInfos As New List(Of Bewertung) From {
            New Bewertung(-1, ""),
            New Bewertung(0, "V n/a"),
            New Bewertung(1, "V S2"),
            New Bewertung(2, "V S3")
            }
        Return lookUpInfos
    End Function

    Public ReadOnly Property ID As Integer
        Get
            Return fID
        End Get
    End Property

    Public Property meineArt As String
    Public ReadOnly Property FullName As String
        Get
            Return String.Format("{0}", meineArt)
        End Get
    End Property
End Class

''' <summary>
''' Same ID/text shape as Pruefungsstrategie2024.
''' </summary>
Public Class BewertungB2024
    Private fID As Integer
    Public Sub New(iD As Integer, meineArt As String)
        fID = iD
        Me.meineArt = meineArt
    End Sub

    ''' <summary>
    ''' Returns Bewertung items labelled with the "IV" prefix, following the empty -1 entry.
    ''' </summary>
    Public Shared Function GetSampleData() As List(Of Bewertung)
        Dim lookUpInfos As New List(Of Bewertung) From {
            New Bewertung(-1, ""),
            New Bewertung(0, "IV n/a"),
            New Bewertung(1, "IV S2"),
            New Bewertung(2, "IV S3")
            }
        Return lookUpInfos
    End Function

    Public ReadOnly Property ID As Integer
        Get
            Return fID
        End Get
    End Property

    Public Property meineArt As String
    Public ReadOnly Property FullName As String
        Get
            Return String.Format("{0}", meineArt)
        End Get
    End Property
End Class

''' <summary>
''' Same ID/text shape as Pruefungsstrategie2024.
''' </summary>
Public Class BewertungN2024
    Private fID As Integer
    Public Sub New(iD As Integer, meineArt As String)
        fID = iD
        Me.meineArt = meineArt
    End Sub

    ''' <summary>
    ''' Returns Bewertung items labelled with the "III" prefix, following the empty -1 entry.
    ''' </summary>
    Public Shared Function GetSampleData() As List(Of Bewertung)
        Dim lookUpInfos As New List(Of Bewertung) From {
            New Bewertung(-1, ""),
            New Bewertung(0, "III n/a"),
            New Bewertung(1, "III S2"),
            New Bewertung(2, "III S3")
            }
        Return lookUpInfos
    End Function

    Public ReadOnly Property ID As Integer
        Get
            Return fID
        End Get
    End Property

    Public Property meineArt As String
    Public ReadOnly Property FullName As String
        Get
            Return String.Format("{0}", meineArt)
        End Get
    End Property
End Class

''' <summary>
''' Same ID/text shape as the other lookup classes, but with plain wording labels.
''' </summary>
Public Class Bewertung2024
    Private fID As Integer
    Public Sub New(iD As Integer, meineArt As String)
        fID = iD
        Me.meineArt = meineArt
    End Sub

    ''' <summary>
    ''' After the empty -1 entry, IDs 0, 1 and 2 carry the labels gering, mittel and bedeutsam, in
    ''' that order.
    ''' </summary>
    Public Shared Function GetSampleData() As List(Of Bewertung)
        Dim lookUpInfos As New List(Of Bewertung) From {
            New Bewertung(-1, ""),
            New Bewertung(0, "gering"),
            New Bewertung(1, "mittel"),
            New Bewertung(2, "bedeutsam")
            }
        Return lookUpInfos
    End Function

    Public ReadOnly Property ID As Integer
        Get
            Return fID
        End Get
    End Property

    Public Property meineArt As String
    Public ReadOnly Property FullName As String
        Get
            Return String.Format("{0}", meineArt)
        End Get
    End Property
End Class
