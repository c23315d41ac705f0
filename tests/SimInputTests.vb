''' <summary>What the simulation and the game panels read for the selected game.</summary>
Public Class SimInputTests

    Private Shared Function GameFolder() As String
        Dim folder = Path.Combine(thPath.TrimEnd("\"c), "user", "game_data", gameID)
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>The outcome table of the away lineup against the home staff.</summary>
    Private Shared Function AwayTable(weather As Boolean, umpire As Boolean) As Double(,)
        Return simProb(gameID, homePitcher, homeBullpen, awayLineup, "NL", -0.016, True, True, weather, umpire, 8)(0)
    End Function

    <Fact>
    Public Sub SimulationUsesTheUmpireTheScreenShows()
        OpenMainForm()
        File.WriteAllText(Path.Combine(GameFolder(), "umpire.txt"), "Pat Nolan")
        Dim confirmed = AwayTable(False, True)
        ' An umpire picked on the screen (saved by id) comes before the confirmed one.
        File.WriteAllText(Path.Combine(GameFolder(), "customUmpire.txt"), "900002")
        Dim picked = AwayTable(False, True)
        File.Delete(Path.Combine(GameFolder(), "umpire.txt"))
        Assert.Equal(AwayTable(False, True)(0, 7), picked(0, 7), 12)
        Assert.NotEqual(confirmed(0, 7), picked(0, 7), 6)
        ' Strikeouts and walks scale with the umpire's own rates against the neutral ones.
        Dim neutral = AwayTable(False, False)
        Assert.Equal(neutral(0, 7) * umpires(findMatchArr(umpires, "900002", 0, 0), 6), picked(0, 7), 12)

        ' On the screen: an umpire picked from the list is shown, and DEL goes back to the MLB umpire.
        Dim main = TheHandicapper.My.MyProject.Forms.FormMain
        File.Delete(Path.Combine(GameFolder(), "customUmpire.txt"))
        main.ComboBoxUmpires.SelectedIndex = findMatchArr(umpires, "900001", 0, 0)
        Assert.StartsWith("Pat Nolan,", main.LabelUmpire2.Text)
        Click(main.LabelUmpireStatusDel)
        Assert.StartsWith("MLB Umpire,", main.LabelUmpire2.Text)
    End Sub

    <Fact>
    Public Sub WindScalesEachHitTypeByItsOwnTable()
        OpenMainForm()
        ' From the south at Wrigley (orientation O1) the wind blows out to centre; 5 mph uses the
        ' 4-6 mph column of each table.
        File.WriteAllText(Path.Combine(GameFolder(), "weather.txt"), "75,0.65,Clear,S,5")
        Dim still = AwayTable(False, False)
        Dim windy = AwayTable(True, False)
        Assert.Equal(1.004, windy(0, 0) / still(0, 0), 9)
        Assert.Equal(1.008, windy(0, 1) / still(0, 1), 9)
        Assert.Equal(CDbl(weatherWindHR(1, 3)), windy(0, 3) / still(0, 3), 9)
    End Sub

    <Fact>
    Public Sub TrendCountsOnlyGamesFromItsDateOn()
        LoadDataSet()
        ' Batter 100001 has games on 42640, 42788 and 42789, four plate appearances each.
        Assert.Equal(12.0, CDbl(gameStats(100001, "bat", {"PA"}, {"colNames"}, gDate:=42790)(0, 0)))
        Assert.Equal(4.0, CDbl(gameStats(100001, "bat", {"PA"}, {"colNames"}, gDate:=42790, trend:=42789)(0, 0)))
    End Sub

    <Fact>
    Public Sub InjuredAwayCloserIsReported()
        Dim main = OpenMainForm()
        Dim closer = awayBullpen(7, 0)
        injuries = New Object(,) {{"PLAYER_ID", "STATUS", "DATE", "DESCRIPTION"}, {closer, "15-day DL", "Feb 21", "elbow"}}
        gcPlayerInfo()
        Assert.Contains(allPitchers(findMatchArr(allPitchers, closer, 0, 0), 2) & " (" & UCase(awayTeamShort) & "): 15-day DL, elbow", main.LabelPlayerInfo2.Text)
    End Sub

End Class
