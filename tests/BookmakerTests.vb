''' <summary>Login, lines and bets through ModulePinnacle against the stand-in bookmaker.</summary>
Public Class BookmakerTests

    ''' <summary>Runs at 2017-02-24 12:00 UTC (faketime), before the day's first game starts.</summary>
    <Fact>
    Public Sub LoginThenABetWithinTheLimitsReducesTheBalance()
        LoadDataSet()
        Dim listener = StartHost()
        Try
            pinUserId = "thuser"
            pinPassword = "wrong"
            pinnacleLogin()
            Assert.False(pinLogin)
            pinPassword = "thpass"
            pinnacleLogin()
            Assert.True(pinLogin)
            Dim before As Double = pinBalance

            Dim fixtures = pinnacleGetFixtures()
            Assert.Equal("2017-02-24-nyamlb-chnmlb-1", fixtures(0, 1))
            ' The second game of a doubleheader gets its own key.
            Assert.Equal("2017-02-24-nyamlb-chnmlb-2", fixtures(1, 1))
            Dim odds = pinnacleGetOdds()
            ' The line repeats the odds' price for the away moneyline (TEAM1).
            Dim line = pinnacleGetLineId(3, 246, fixtures(0, 0), "Moneyline", "TEAM1")
            Assert.Equal(odds(0, 1), line(0, 1))

            Dim tooHigh = pinnaclePlaceBet(3, 246, fixtures(0, 0), line(0, 0), "Moneyline", line(0, 3) + 1, "TEAM1", line(0, 2), line(0, 3))
            Assert.StartsWith("BET AMOUNT TOO HIGH", tooHigh(0, 0))
            Assert.Equal("BET ACCEPTED", pinnaclePlaceBet(3, 246, fixtures(0, 0), line(0, 0), "Moneyline", 2.5, "TEAM1", line(0, 2), line(0, 3))(0, 0))
            pinnacleLogin()
            Assert.Equal(before - 2.5, pinBalance)
        Finally
            listener.Close()
            Environment.SetEnvironmentVariable("TH_API_PROXY", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub RefreshWhileLoggedInShowsEachGamesOdds()
        Dim main = OpenMainForm()
        Directory.CreateDirectory(Path.Combine(thPath.TrimEnd("\"c), "user", "lineups"))
        Dim listener = StartHost()
        Try
            pinUserId = "thuser"
            pinPassword = "thpass"
            pinnacleLogin()
            pinLastUpdate = 0
            Click(main.LabelRefresh)
        Finally
            listener.Close()
            Environment.SetEnvironmentVariable("TH_API_PROXY", Nothing)
        End Try
        Dim games = Path.Combine(thPath.TrimEnd("\"c), "user", "game_data")
        Assert.NotEqual(File.ReadAllText(Path.Combine(games, "2017-02-24-nyamlb-chnmlb-1", "pinEventId.txt")),
                        File.ReadAllText(Path.Combine(games, "2017-02-24-nyamlb-chnmlb-2", "pinEventId.txt")))
        Assert.Single(File.ReadAllLines(Path.Combine(games, "2017-02-24-nyamlb-chnmlb-1", "pinMl.txt")))
        Assert.NotEqual("-", main.LabelMlOddsAway.Text)
        Assert.NotEqual("-", main.LabelMlOddsHome.Text)
    End Sub

End Class
