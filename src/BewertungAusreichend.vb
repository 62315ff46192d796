Public Class BewertungAusreichend

    ''' <summary>
    ''' The choices for Risiko_PH_nicht_ausreichend: whether the audit actions are sufficient.
    ''' </summary>
    Public Shared Function GetSampleData() As List(Of Bewertung)
        Dim listofArt As New List(Of Bewertung)
        listofArt.Add(New Bewertung(-1, ""))
        listofArt.Add(New Bewertung(0, "ausreichend"))
        listofArt.Add(New Bewertung(1, "nicht ausreichend"))
        Return listofArt
    End Function
End Class
