''' <summary>
''' Holds an integer ID that only the constructor sets, next to an editable text label, and offers a
''' preset four-entry list from ID -1 up to ID 2.
''' </summary>
Public Class Pruefungsstrategie
    Private fID As Integer
    Public ReadOnly Property ID As Integer
        Get
            Return fID
        End Get
    End Property

    Public Property meineArt As String
    Public Sub New(iD As Integer, meineArt As String)
        ' There is no setter for ID, so this assignment is the only place it is fixed.
        fID = iD
        Me.meineArt = meineArt
    End Sub

    Public ReadOnly Property FullName As String
        Get
            Return String.Format("{0}", meineArt)
        End Get
    End Property

    Public Shared Function GetSampleData() As List(Of Pruefungsstrategie)
        ' Notice how constructor sets the ID
        Dim categoryList = New List(Of Pruefungsstrategie) From {
          New Pruefungsstrategie(-1, ""),
          New Pruefungsstrategie(0, "S0 - kein Risiko"),
          New Pruefungsstrategie(1, "S1 - geringes Risiko"),
          New Pruefungsstrategie(2, "S2 - hohes Risiko")
        }
        ' IDs run -1, 0, 1, 2 in list order, so each entry's index is its ID plus one, for example
        ' ID 2 sits at index 3.
        Return categoryList
    End Function
End Class
