''' <summary>
''' Pairs an id with a status text, and ToString shows only the text.
''' </summary>
Public Class StatusInfo
    Private _ID As Integer
    Private _Status As String

    Public Sub New(ID As Integer, Status As String)
        _ID = ID
        _Status = Status
    End Sub

    Public Overrides Function ToString() As String
        Return _Status
    End Function

End Class
