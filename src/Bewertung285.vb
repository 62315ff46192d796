''' <summary>
''' Holds an integer ID fixed at construction and a settable text label, and supplies a fixed list
''' of four sample entries keyed -1 through 2.
''' </summary>
Public Class Bewertung285
    Private fID As Integer

    Public Sub New(ByVal iD As Integer, ByVal meineArt As String)
        fID = iD
        Me.meineArt = meineArt
    End Sub

    Public Shared Function GetSampleData() As List(Of Bewertung)
        Dim listofArt As New List(Of Bewertung)
        listofArt.Add(New Bewertung(-1, ""))
        listofArt.Add(New Bewertung(0, "gering"))
        listofArt.Add(New Bewertung(1, "mittel"))
        listofArt.Add(New Bewertung(2, "hoch"))
        Return listofArt
    End Function
    Public ReadOnly Property ID() As Integer
        Get
            Return fID
        End Get
    End Property

    Public Property meineArt As String
    Public ReadOnly Property FullName() As String
        Get
            ' Formatting through "{0}" returns the label unchanged, but gives an empty string
            ' instead of Nothing when meineArt is unset.
            Return String.Format("{0}", meineArt)
        End Get
    End Property
End Class
