''' <summary>
''' Pairs an integer ID fixed at construction with a settable label, and builds a new two-entry
''' rating list on each call.
''' </summary>
Public Class BewertungIKS
    Private fID As Integer
    Public Sub New(iD As Integer, meineArt As String)
        fID = iD
        Me.meineArt = meineArt
    End Sub

    Public Shared Function GetSampleData() As List(Of Bewertung)
        Dim lList As New List(Of Bewertung)
        ' "hoch / bedeutsam" gets ID 0 here but ID 2 in Bewertung283xgmb's list.
        lList.Add(New Bewertung(0, "hoch / bedeutsam"))
        lList.Add(New Bewertung(1, "mittel"))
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
            ' Returns the label unchanged, except that Nothing becomes an empty string.
            Return String.Format("{0}", meineArt)
        End Get
    End Property

End Class
