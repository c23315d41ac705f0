''' <summary>Refresh's three web pages (lineups, weather, umpire), read from the stand-in host.</summary>
Public Class WebTests

    ''' <summary>Runs on 2017-02-24 (faketime), the data set's day with two nya at chn games.</summary>
    <Fact>
    Public Sub RefreshPagesWriteTheDaysLineupsWeatherAndUmpire()
        Dim main = OpenMainForm()
        ' Start-up makes the user folders.
        Directory.CreateDirectory(Path.Combine(thPath.TrimEnd("\"c), "user", "lineups"))
        Dim listener = StartHost()
        Dim umpire, unknown As String
        Try
            lineupsWeb()
            weatherWeb()
            umpire = umpireWeb("2017-02-24-nyamlb-chnmlb-1")
            unknown = umpireWeb("2017-02-24-nyamlb-bosmlb-1")
        Finally
            listener.Close()
        End Try
        ' The day's second game has no confirmed lineups in the data set, so the view takes the
        ' posted ones (the game's confirmed order, not nya_vsL's); 100001 is posted under the
        ' site's own spelling of his name (problem_names.txt).
        main.ComboBoxSchedule.SelectedIndex = 1
        Assert.Equal(Enumerable.Range(100001, 9).Select(Function(id) CStr(id)), Enumerable.Range(0, 9).Select(Function(d) CStr(awayLineup(d, 0))))
        ' The view's reader: a condition, a temperature and a wind arrow from the table's directions.
        Dim shown = weather("2017-02-24-nyamlb-chnmlb-1")
        Assert.NotEqual("", shown(1))
        Assert.EndsWith(" F", shown(2))
        Assert.Contains("arrow", shown(6))
        Assert.True(findMatchArr(umpires, umpire, 1, 0, False) > 0 OrElse umpire = umpires(0, 1))
        Assert.Equal("", unknown)
    End Sub

End Class
