''' <summary>A pitcher's outcome profile, what the simulation and the Projection tab read.</summary>
Public Class PitProbTests

    <Fact>
    Public Sub PitcherRowsSumToOneAndTheGenericPitcherIsLeagueAverage()
        Dim root = Path.Combine(Path.GetTempPath(), "th-pitprob-" & Guid.NewGuid().ToString("N"))
        Dim statsDir = Path.Combine(root, "data", "players", "pitchers", "game_stats")
        Directory.CreateDirectory(statsDir)
        ' One start last season and one this season; all, vs right-handed and vs left-handed
        ' batters: 1B, 2B, 3B, HR, BB, IBB, HBP, SO, PA.
        Dim outs = "h1B,h2B,h3B,HR,BB,IBB,HBP,SO,PA"
        File.WriteAllLines(Path.Combine(statsDir, "110001.txt"), {
            "PLAYER_ID,GAME_ID,SEASON,GAME_DATE,GAME_TYPE,PITCHER_TYPE,THROWS,OPP,TEAM,IP," & outs & ",vsR_" & outs.Replace(",", ",vsR_") & ",vsL_" & outs.Replace(",", ",vsL_"),
            "110001,g1,2016,42640,R,SP,R,chn,nya,6.0,5,1,0,1,2,0,0,7,25,3,1,0,1,1,0,0,4,14,2,0,0,0,1,0,0,3,11",
            "110001,g2,2017,42785,R,SP,R,chn,nya,6.0,4,2,0,0,1,0,1,6,23,1,2,0,0,0,0,1,5,13,3,0,0,0,1,0,0,1,10"})
        thPath = root & "\"
        gameDate = 42790
        desTeams = New Object(,) {{"CODE", "NAME", "NICKNAME", "LEAGUE"}, {"nya", "New York Yankees", "Yankees", "AL"}}
        ' Rows SP, RP and all: 1B, 2B, 3B, HR, BB, IBB, HBP, SO, out in play, batters faced per
        ' appearance, double plays per out in play.
        leagueAvgProb = New Object(,) {
            {0.15, 0.046, 0.005, 0.031, 0.078, 0.006, 0.01, 0.2, 0.474, 24.0, 0.044},
            {0.148, 0.044, 0.004, 0.028, 0.088, 0.008, 0.01, 0.235, 0.435, 4.3, 0.046},
            {0.152, 0.045, 0.005, 0.03, 0.077, 0.006, 0.01, 0.215, 0.46, 0, 0}}
        simSettingsW = New Object(,) {{"SOURCE", "SP", "RP", "BAT"}, {"season", 0.3, 0.3, 0.3}, {"history", 0.2, 0.2, 0.2},
            {"trend", 0.1, 0.1, 0.1}, {"projection", 0.3, 0.3, 0.3}, {"average", 0.1, 0.1, 0.1}}
        simSettingsL = New Object(,) {{"SOURCE", "SP", "RP", "BAT"}, {"season", 150, 60, 300}, {"history", 300, 100, 900},
            {"trend", 15, 5, 50}, {"projection", 9, 9, 58}, {"average", 1, 1, 1}}

        Dim p = ModuleTH.pitProb(110001, "SP", False, True, simSettingsW, simSettingsL)
        For r = 0 To 1
            Dim sum As Double = 0
            For c = 1 To 9
                sum += CDbl(p(r, c))
            Next
            Assert.Equal(1.0, sum, 9)
        Next
        ' The two rows take his own record against each side.
        Assert.NotEqual(CDbl(p(0, 8)), CDbl(p(1, 8)))

        Dim g = ModuleTH.pitProb(999999, "SP", False, True, simSettingsW, simSettingsL)
        For r = 0 To 1
            For c = 1 To 8
                ' IBB is left out of the blend, so its share goes to the out in play.
                Assert.Equal(If(c = 6, 0.0, CDbl(leagueAvgProb(0, c - 1))), CDbl(g(r, c)), 9)
            Next
            Assert.Equal(0.474 + 0.006, CDbl(g(r, 9)), 9)
            Assert.Equal(24.0, CDbl(g(r, 10)), 9)
            Assert.Equal(0.044, CDbl(g(r, 11)), 9)
            Assert.Equal("R", g(r, 14))
        Next
        Directory.Delete(root, True)
    End Sub

End Class
