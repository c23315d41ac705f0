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
            ' One row for each offered event, and the last one has its odds too.
            Assert.Equal(fixtures.GetLength(0), odds.GetLength(0))
            Assert.IsType(Of Double)(odds(UBound(odds), 1))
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

    ''' <summary>
    ''' Refresh while logged in writes each game's odds. Placing the slip then stores a bet the
    ''' bookmaker accepts in bet history and takes it off the slip even when a later bet is
    ''' refused, so that placing again sends only the refused one.
    ''' </summary>
    <Fact>
    Public Sub RefreshWhileLoggedInShowsEachGamesOddsAndPlacedBetsAreStored()
        Dim main = OpenMainForm()
        screenSize = Windows.Forms.Screen.PrimaryScreen.Bounds
        Directory.CreateDirectory(Path.Combine(thPath.TrimEnd("\"c), "user", "lineups"))
        Dim user = Path.Combine(thPath.TrimEnd("\"c), "user")
        Dim bets = {"nya,,137,0.46,1.09,2", "chn,,-162,0.54,0.88,600"}.Select(Function(b) "2017-02-24-nyamlb-chnmlb-1,42790,nya,chn,ML," & b & ",yes,").ToArray()
        Dim listener = StartHost()
        Dim answer = AnswerBoxes(True)
        Try
            pinUserId = "thuser"
            pinPassword = "thpass"
            pinnacleLogin()
            pinLastUpdate = 0
            Click(main.LabelRefresh)
            File.WriteAllLines(Path.Combine(user, "betSlip.txt"), bets)
            Dim slip = TheHandicapper.My.MyProject.Forms.FormBetSlip
            slip.Show()
            Click(slip.LabelPlaceBets)
        Finally
            answer.Stop()
            listener.Close()
            Environment.SetEnvironmentVariable("TH_API_PROXY", Nothing)
        End Try
        Dim shown = TheHandicapper.My.MyProject.Forms.FormBetSlip
        Dim panels = {shown.PanelBet01.Visible, shown.PanelBet02.Visible}
        shown.Close()
        Dim games = Path.Combine(user, "game_data")
        Assert.NotEqual(File.ReadAllText(Path.Combine(games, "2017-02-24-nyamlb-chnmlb-1", "pinEventId.txt")),
                        File.ReadAllText(Path.Combine(games, "2017-02-24-nyamlb-chnmlb-2", "pinEventId.txt")))
        Assert.Single(File.ReadAllLines(Path.Combine(games, "2017-02-24-nyamlb-chnmlb-1", "pinMl.txt")))
        Assert.NotEqual("-", main.LabelMlOddsAway.Text)
        Assert.NotEqual("-", main.LabelMlOddsHome.Text)

        Assert.Contains(BoxTexts, Function(t) t.Contains("BET AMOUNT TOO HIGH"))
        Assert.StartsWith(bets(0).TrimEnd(","c), File.ReadAllLines(Path.Combine(user, "betHistory.txt")).Single())
        Assert.Equal({bets(1)}, File.ReadAllLines(Path.Combine(user, "betSlip.txt")))
        Assert.Equal({True, False}, panels)
    End Sub

    ''' <summary>
    ''' A bet's delete box drops that bet from user\betSlip.txt and shows the slip again from the
    ''' shorter file; the last bet's removes the file. The slip's width follows its scaled controls.
    ''' </summary>
    <Fact>
    Public Sub RemovingABetKeepsTheOthersOnTheSlip()
        OpenMainForm()
        ' Set by the start dialog, which the slip takes its place from.
        screenSize = Windows.Forms.Screen.PrimaryScreen.Bounds
        Dim slipFile = Path.Combine(thPath.TrimEnd("\"c), "user", "betSlip.txt")
        Dim bets = {"ML,nya,,-120", "ML,chn,,110", "TOT,Over,8.5,-105"}.Select(Function(b) "2017-02-24-nyamlb-chnmlb-1,42790,nya,chn," & b & ",0.55,1.02,2,no,").ToArray()
        File.WriteAllLines(slipFile, bets)
        Dim slip = TheHandicapper.My.MyProject.Forms.FormBetSlip
        slip.Show()
        Assert.InRange(slip.PictureBoxDelBet02.RectangleToScreen(slip.PictureBoxDelBet02.ClientRectangle).Right, 0, slip.RectangleToScreen(slip.ClientRectangle).Right)
        Click(slip.PictureBoxDelBet02)
        Assert.Equal({bets(0), bets(2)}, File.ReadAllLines(slipFile))
        Dim shown = TheHandicapper.My.MyProject.Forms.FormBetSlip
        Assert.True(shown.Visible)
        Assert.Equal({True, True, False}, {shown.PanelBet01.Visible, shown.PanelBet02.Visible, shown.PanelBet03.Visible})
        Click(shown.PictureBoxDelBet02)
        Click(TheHandicapper.My.MyProject.Forms.FormBetSlip.PictureBoxDelBet01)
        Assert.False(File.Exists(slipFile))
    End Sub

    ''' <summary>
    ''' New odds typed for a bet are saved with the value that follows from them (column 9, the
    ''' odds times the probability in column 8); a refused entry gets the earlier US odds back and
    ''' leaves the file as it was.
    ''' </summary>
    <Fact>
    Public Sub EditedOddsAreSavedWithTheirValueOrRefusedWhole()
        OpenMainForm()
        screenSize = Windows.Forms.Screen.PrimaryScreen.Bounds
        Dim slipFile = Path.Combine(thPath.TrimEnd("\"c), "user", "betSlip.txt")
        File.WriteAllLines(slipFile, Enumerable.Repeat("2017-02-24-nyamlb-chnmlb-1,42790,nya,chn,ML,nya,,-120,0.55,1.02,2,no,", 4))
        Dim slip = TheHandicapper.My.MyProject.Forms.FormBetSlip
        slip.Show()
        Dim raise = Sub(control As Windows.Forms.Control, name As String) GetType(Windows.Forms.Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
        raise(slip.TextBoxOddsBet04, "OnMouseEnter")
        slip.TextBoxOddsBet04.Text = "160"
        raise(slip.TextBoxOddsBet04, "OnMouseLeave")
        Assert.Equal("+160", slip.TextBoxOddsBet04.Text)
        Assert.Equal({"160", "0.55", "1.43"}, File.ReadAllLines(slipFile)(3).Split(","c).Skip(7).Take(3))

        Dim saved = File.ReadAllLines(slipFile)
        slip.TextBoxBetSizeBet02.Text = ""
        slip.TextBoxBetSizeBet04.Text = ""
        For Each box In {slip.TextBoxOddsBet02, slip.TextBoxOddsBet04}
            raise(box, "OnMouseEnter")
            box.Text = "-150"
            raise(box, "OnMouseLeave")
        Next
        Assert.Equal({"-120", "+160"}, {slip.TextBoxOddsBet02.Text, slip.TextBoxOddsBet04.Text})
        Assert.Equal(saved, File.ReadAllLines(slipFile))
    End Sub

End Class
