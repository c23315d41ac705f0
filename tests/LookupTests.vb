''' <summary>The table lookups every job rests on.</summary>
Public Class LookupTests

    <Fact>
    Public Sub LastMatchFindsARunEndingAtTheLastRow()
        Dim table(,) As Object = {{"GAME", "DATE"}, {"a", "42789"}, {"b", "42790"}, {"c", "42790"}}
        ' Rows 2 and 3 both hold 42790 in column 1; with 1 the search returns row 3, the table's
        ' last row.
        Assert.Equal(3, findMatchArr(table, "42790", 1, 1, False))
        ' With 0 it returns row 2, the run's first.
        Assert.Equal(2, findMatchArr(table, "42790", 1, 0, False))
        Dim header(,) As Object = {{"X", "Y", "Y"}}
        Assert.Equal(2, findMatchArr(header, "Y", 0, 1, True))
    End Sub

End Class
