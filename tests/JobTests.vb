''' <summary>Settings, the reports, and the multi-game and back-end simulations.</summary>
Public Class JobTests

    Private Shared Function UserFile(ParamArray parts() As String) As String
        Return Path.Combine({thPath.TrimEnd("\"c), "user"}.Concat(parts).ToArray())
    End Function

    <Fact>
    Public Sub SettingsOpenWithTheStoredValuesAndSave()
        OpenMainForm()
        Dim settings As New FormSettings()
        settings.Show()
        Assert.Equal("1000", settings.TextBoxNrOfSims.Text)
        Assert.Equal("100%", settings.LabelTotalSPVal.Text)
        settings.TextBoxNrOfSims.Text = "500"
        Dim answer = AnswerBoxes(True)
        settings.ButtonSave.PerformClick()
        answer.Stop()
        Assert.Equal({"Settings saved."}, BoxTexts)
        Assert.Equal(500, simulations)
        Assert.Contains("Simulations,500", File.ReadAllText(UserFile("custom_general_settings.txt")))

        Dim reopened As New FormSettings()
        reopened.Show()
        Assert.Equal("500", reopened.TextBoxNrOfSims.Text)
        reopened.ButtonReset.PerformClick()
        Assert.Equal("1000", reopened.TextBoxNrOfSims.Text)
        Assert.False(File.Exists(UserFile("custom_general_settings.txt")))
        reopened.ButtonCancel.PerformClick()
        Assert.False(reopened.Visible)
    End Sub

    <Fact>
    Public Sub BoxScoreAfterSimulating()
        Dim main = OpenMainForm()
        simulations = 50
        Dim answer = AnswerBoxes(True)
        Click(main.LabelSimBoxScore)
        Click(main.PictureBoxSim)
        Click(main.LabelSimBoxScore)
        answer.Stop()
        Assert.Equal({"Matchup is not simulated."}, BoxTexts)
        Assert.Contains(awayTeamShort, File.ReadAllText(UserFile("boxscore.html")), StringComparison.OrdinalIgnoreCase)
    End Sub

    <Fact>
    Public Sub BetHistoryOnceBetsAreStored()
        Dim main = OpenMainForm()
        Dim answer = AnswerBoxes(True)
        ' With no history yet there is no report, and the next request must still write one.
        Click(main.LabelBetHistory)
        File.WriteAllLines(UserFile("betHistory.txt"), {
            "2017-02-22-chnmlb-nyamlb-1,42788,chn,nya,ML,nya,,-120,0.55,1.02,2,no,42787.6",
            "2017-02-23-nyamlb-chnmlb-1,42789,nya,chn,TOT,Over,8.5,-105,0.52,1.01,2,no,42788.6",
            "2017-02-22-chnmlb-nyamlb-1,42788,chn,nya,RL,nya,-2.5,150,0.45,1.02,2,no,42787.6"})
        Click(main.LabelBetHistory)
        answer.Stop()
        Assert.Empty(BoxTexts)
        Assert.Contains("<table", File.ReadAllText(UserFile("betHistory.html")))
        ' The home pick's run line is settled with its -2.5 in the groups too: a 4-2 win loses it.
        Assert.Contains("<td id=Style3>Home</td><td id=Style1>-0.3</td><td id=Style1>1.7</td><td id=Style1>-2.0</td>", File.ReadAllText(UserFile("betHistory.html")))
    End Sub

    <Fact>
    Public Sub MultiGameSimulationOfTwoDays()
        OpenMainForm()
        simulations = 50
        Dim shownGame = gameID
        ' A lineup read from the web for the 25th marks that game's away lineup as confirmed, which
        ' the simulation notes only when it runs the game on its own day.
        Directory.CreateDirectory(UserFile("lineups"))
        File.WriteAllLines(UserFile("lineups", "chn_42791.txt"), Enumerable.Range(200001, 9).Select(Function(id) CStr(id)))
        Dim multi As New FormMultiGameSim()
        multi.Show()
        multi.ListViewMultiGame.Items(3).Selected = True
        multi.ListViewMultiGame.Items(4).Selected = True
        ' The click on play leaves the play box holding the mouse. Pause, clicked while the first
        ' game runs, stops the run once that game is saved, and the shown game comes back.
        multi.PictureBoxSim.Capture = True
        Dim held As Boolean = True
        Dim pause As New Windows.Forms.Timer With {.Interval = 1}
        AddHandler pause.Tick, Sub()
                                   If multi.LabelSimGames.Text <> "Simulating game 1/2" Then Return
                                   pause.Stop()
                                   held = multi.PictureBoxSim.Capture
                                   Click(multi.PictureBoxPause)
                               End Sub
        pause.Start()
        Click(multi.PictureBoxSim)
        Assert.False(held)
        Assert.True(File.Exists(UserFile("game_data", "2017-02-24-nyamlb-chnmlb-2", "scoreMatrix.txt")))
        Assert.False(File.Exists(UserFile("game_data", "2017-02-25-chnmlb-nyamlb-1", "scoreMatrix.txt")))
        Assert.Equal(shownGame, gameID)
        Click(multi.PictureBoxSim)
        Assert.True(File.Exists(UserFile("game_data", "2017-02-25-chnmlb-nyamlb-1", "scoreMatrix.txt")))
        Assert.True(File.Exists(UserFile("game_data", "2017-02-25-chnmlb-nyamlb-1", "simConfLineupsAway.txt")))
        Assert.False(File.Exists(UserFile("game_data", "2017-02-25-chnmlb-nyamlb-1", "simConfLineupsHome.txt")))
        Assert.Equal(shownGame, gameID)
        Assert.Equal(42790, gameDate)
        Assert.False(cancelSim)
    End Sub

    <Fact>
    Public Sub BackEndSeasonSimulationAndLineupFixes()
        OpenMainForm()
        Dim shownHomeRow = homeTeamRow
        Dim backEnd As New FormBackEnd()
        backEnd.Show()
        ' Cancel, seen before each game, stops the run after the game under way; the next run
        ' simulates every regular-season game after the day.
        Dim cancel As New Windows.Forms.Timer With {.Interval = 1}
        AddHandler cancel.Tick, Sub()
                                    If backEnd.LabelProgress.Text <> "2/2430" Then Return
                                    cancel.Stop()
                                    backEnd.ButtonCancel.PerformClick()
                                End Sub
        cancel.Start()
        backEnd.ButtonSimulate.PerformClick()
        Dim simulated = Path.Combine(thPath.TrimEnd("\"c), "user", "season_sim", "game_data")
        Assert.Equal(2, Directory.GetDirectories(simulated).Length)
        backEnd.ButtonSimulate.PerformClick()
        Assert.Equal(30, Directory.GetDirectories(simulated).Length)
        Assert.Equal(shownHomeRow, homeTeamRow)
        Assert.Equal("R", gameType)
        backEnd.ButtonProjectedWins.PerformClick()
        Dim wins = File.ReadAllLines(Path.Combine(thPath.TrimEnd("\"c), "temp.txt")).Select(Function(l) l.Split(","c)).Where(Function(r) Val(r(1)) > 0).ToDictionary(Function(r) r(0), Function(r) Val(r(1)))
        Assert.Equal({"chn", "nya"}, wins.Keys.OrderBy(Function(k) k))
        Assert.Equal(30.0, wins.Values.Sum(), 6)

        ' The NL starters fix puts the day's starter in the pitcher's lineup slot of NL home games.
        Dim lineupFile = UserFile("game_data", gameID, "customLineupHome.txt")
        File.WriteAllLines(lineupFile, Enumerable.Range(200001, 8).Select(Function(id) CStr(id)).Concat({"210002"}))
        gcLineups("")
        backEnd.ButtonNlStartersFix.PerformClick()
        Assert.Equal(CStr(homePitcher), File.ReadAllLines(lineupFile)(8))
        backEnd.ButtonCustLineupsDel.PerformClick()
        Assert.False(File.Exists(lineupFile))
    End Sub

End Class
