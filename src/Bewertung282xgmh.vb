''' <summary>
''' Keeps an id that is fixed at construction and a label that can be changed, and exposes the label
''' as its full name. A shared method returns four preset Bewertung levels.
''' </summary>
Public Class Bewertung282xgmh
    Private fID As Integer
    Public Property meineArt As String
    Public Sub New(iD As Integer, meineArt As String)
        fID = iD
        Me.meineArt = meineArt
    End Sub
    ''' <summary>
    ''' Same ids as the list in Bewertung282xgmb, but id 2 is labelled "hoch" alone.
    ''' </summary>
    Public Shared Function GetSampleData() As List(Of Bewertung)
        Dim liste = New List(Of Bewertung)() From {
            New Bewertung(-1, ""),
            New Bewertung(0, "gering"),
            New Bewertung(1, "mittel"),
            New Bewertung(2, "hoch")}
        Return liste
    End Function
    Public ReadOnly Property ID As Integer
        Get
            Return fID
        End Get
    End Property
    ' -------------------------------------------------------------------------------------------
    Public ReadOnly Property FullName() As String
        Get
            ' Interpolation returns an empty string when the label is Nothing.
            Return $"{Me.meineArt}"
        End Get
    End Property
End Class
