''' <summary>
''' Pairs an integer ID, fixed at construction, with a changeable text label, and supplies a preset
''' list of four such pairs.
''' </summary>
Public Class Bewertung
    Private fID As Integer
    Public ReadOnly Property ID As Integer
        Get
            Return fID
        End Get
    End Property

    Public Property meineArt As String
    Public Sub New(iD As Integer, meineArt As String)
        fID = iD
        Me.meineArt = meineArt
    End Sub

    Public ReadOnly Property FullName As String
        Get
            ' With a single {0} placeholder the label comes back unchanged, and a Nothing label
            ' yields an empty string.
            Return String.Format("{0}", meineArt)
        End Get
    End Property

    Public Shared Function GetSampleData() As List(Of Bewertung)
        ' Notice how constructor sets the ID
        Dim categoryList = New List(Of Bewertung) From {
          New Bewertung(-1, ""),
          New Bewertung(0, "gering"),
          New Bewertung(1, "mittel"),
          New Bewertung(2, "hoch")
        }
        ' Each call builds new objects, so editing a label here never alters later calls.
        Return categoryList
    End Function
End Class
