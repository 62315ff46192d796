''' <summary>
''' Holds an id that can only be read after construction and a label that callers may change, and
''' shows the label as its full name. A shared method supplies a fixed list of four Bewertung rating
''' levels.
''' </summary>
Public Class Bewertung282xgmb
    Private fID As Integer
    Public Property meineArt As String
    Public Sub New(iD As Integer, meineArt As String)
        fID = iD
        Me.meineArt = meineArt
    End Sub
    ''' <summary>
    ''' Ids rise from -1 to 2, and -1 carries an empty label.
    ''' </summary>
    Public Shared Function GetSampleData() As List(Of Bewertung)
        Dim liste = New List(Of Bewertung)() From {
            New Bewertung(-1, ""),
            New Bewertung(0, "gering"),
            New Bewertung(1, "mittel"),
            New Bewertung(2, "hoch / bedeutsam")}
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
            Return $"{Me.meineArt}"
        End Get
    End Property
End Class
