' Rules of the program's core classes that need no database.
Public Class RegelnTests

    <Fact>
    Public Sub SortIndex_fuellt_jeden_Teil_auf_drei_Stellen_und_sieben_Gruppen()
        Assert.Equal("002.008.003.000.000.000.000.Bilanz", TELTANOR.modFunction.FormatReihenfolge("2_8_3", "Bilanz"))
        ' 2.10 sorts after 2.9, as the tree shows it
        Assert.True(String.CompareOrdinal(TELTANOR.modFunction.FormatReihenfolge("2_10", ""), TELTANOR.modFunction.FormatReihenfolge("2_9", "")) > 0)
    End Sub

End Class
