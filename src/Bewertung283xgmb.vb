''' <summary>
''' Holds an integer ID fixed at construction and a settable text label, and builds a new list of
''' rating entries on each call.
''' </summary>
Public Class Bewertung283xgmb
    Private fID As Integer
    Public Sub New(iD As Integer, meineArt As String)
        fID = iD
        Me.meineArt = meineArt
    End Sub

    Public Shared Function GetSampleData() As List(Of Bewertung)
        Dim lList As New List(Of Bewertung)
        ' The entry with ID -1 and an empty label comes first, ahead of levels 0 to 2.
        lList.Add(New Bewertung(-1, ""))
        lList.Add(New Bewertung(0, "gering"))
        lList.Add(New Bewertung(1, "mittel"))
        lList.Add(New Bewertung(2, "hoch / bedeutsam"))
        Return lList
    End Function
    Public ReadOnly Property ID As Integer
        Get
            Return fID
        End Get
    End Property
    Public Property meineArt As String
    Public ReadOnly Property FullName As String
        Get
            ' A Nothing label formats as an empty string.
            Return String.Format("{0}", meineArt)
        End Get
    End Property

End Class
