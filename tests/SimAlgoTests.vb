''' <summary>simAlgo, the Monte Carlo that plays a simulated game.</summary>
Public Class SimAlgoTests

    ''' <summary>
    ''' An outcome table as simProb lays it out, every batter-pitcher row at the league average:
    ''' 1B, 2B, 3B, HR, BB, IBB, HBP, SO, out in play, then steal and caught-stealing chances.
    ''' </summary>
    Private Shared Function LeagueTable() As Double(,)
        Dim rates() As Double = {0.152, 0.045, 0.005, 0.03, 0.077, 0.006, 0.01, 0.215, 0.46, 0.0573, 0.0226}
        Dim table(99, 10) As Double
        For r = 0 To 99
            For c = 0 To 10
                table(r, c) = rates(c)
            Next
        Next
        Return table
    End Function

    ''' <summary>Player rows as simProb returns them: ids in column 0, rows 10-19 the second split.</summary>
    Private Shared Function Players(ids() As Integer) As Object(,)
        Dim rows(19, 14) As Object
        For r = 0 To 9
            rows(r, 0) = ids(r)
            rows(r + 10, 0) = ids(r)
        Next
        Return rows
    End Function

    Private Shared Function Play(games As Integer, extraInnings As Boolean) As Object
        allBatters = New Object(,) {{"999999", "MLB batter", "MLB batter", "MLB batter"}, {"100001", "Nash| Thomas", "Thomas Nash", "T. Nash"}}
        allPitchers = New Object(,) {{"999999", "MLB pitcher", "MLB pitcher", "MLB pitcher"}, {"110001", "Noble| Carl", "Carl Noble", "C. Noble"}}
        ' Expected batters faced per appearance (pitProb column 10): starter, then bullpen rows.
        Dim work() As Object = {25.0, 4.5, 4.5, 4.5, 4.5, 4.5, 4.5, 4.5, 4.5, 4.5}
        ' Share of outs in play that are double plays (pitProb column 11), per pitcher and split.
        Dim dp(19) As Object
        For r = 0 To 19
            dp(r) = 0.044
        Next
        Dim awayStaff = Players({110001, 999999, 110002, 110003, 110004, 110005, 110006, 110007, 110008, 999999})
        Dim homeStaff = Players({210001, 999999, 210002, 210003, 210004, 210005, 210006, 210007, 210008, 999999})
        Dim awayBatters = Players({100001, 100002, 100003, 100004, 100005, 100006, 100007, 100008, 100009, 999999})
        Dim homeBatters = Players({200001, 200002, 200003, 200004, 200005, 200006, 200007, 200008, 200009, 999999})
        Return simAlgo(LeagueTable(), LeagueTable(), New Object(9) {}, New Object(9) {}, work, work, dp, dp,
                       awayStaff, homeStaff, awayBatters, homeBatters, 42790, "AL", extraInnings, games, False, 0.5, 0.5, False, "R")
    End Function

    ''' <summary>Writes one result array as the callers do and reads it back as the box score does.</summary>
    Private Shared Function RoundTrip(folder As String, name As String, arr As Object) As Object
        writeArrayToFile(Path.Combine(folder, name), arr, False)
        importTextFile(Path.Combine(folder, name), False)
        Return dataArray
    End Function

    <Fact>
    Public Sub GamesGoIntoAScoreMatrixAndBoxScoreFiles()
        Dim folder = Path.Combine(Path.GetTempPath(), "th-sim-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim result = Play(400, True)

        Dim matrix = RoundTrip(folder, "scoreMatrix.txt", result(0))
        Assert.Equal(20, UBound(matrix, 1))
        Assert.Equal(20, UBound(matrix, 2))
        Dim runs = rpg(matrix)
        Assert.Equal(400, CInt(runs(2)))
        ' League-average sides score about four and a half runs a game.
        Assert.InRange(CDbl(runs(0) / runs(2)), 3.5, 5.5)
        Assert.InRange(CDbl(runs(1) / runs(2)), 3.5, 5.5)

        ' Batting: header and nine slots, numbers read back as Doubles, PA in 11 and OPS in 14.
        Dim bat = RoundTrip(folder, "simBatAway.txt", result(1))
        Assert.Equal(9, UBound(bat, 1))
        Assert.Equal("PA", bat(0, 11))
        Assert.Equal("T. Nash", bat(1, 0))
        Assert.Equal("MLB batter", bat(2, 0))
        Dim awayPA As Double = 0
        For s = 1 To 9
            Assert.IsType(Of Double)(bat(s, 11))
            Assert.InRange(CDbl(bat(s, 14)), 0.5, 1.0)
            awayPA += bat(s, 11)
        Next

        ' Pitching: starter in row 1, then relievers; the home staff faced every away batter.
        Dim pit = RoundTrip(folder, "simPitHome.txt", result(4))
        Assert.Equal("FIP", pit(0, 14))
        Assert.True(UBound(pit, 1) >= 3)
        Dim bf As Double = 0, ip As Double = 0
        For r = 1 To UBound(pit, 1)
            Assert.IsType(Of Double)(pit(r, 14))
            bf += pit(r, 11)
            ip += pit(r, 10)
        Next
        Assert.Equal(awayPA, bf, 1)
        Assert.InRange(CDbl(pit(1, 10)), 4.0, 7.5)
        Assert.InRange(ip, 8.5, 9.5)
        Assert.Equal("C. Noble", RoundTrip(folder, "simPitAway.txt", result(3))(1, 0))
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub ExtraInningsLeaveNoTieWhereTheGameTypeCallsForThem()
        Dim tiesWith = 0, tiesWithout = 0
        Dim withExtras = Play(300, True)(0), without = Play(300, False)(0)
        For i = 0 To 20
            tiesWith += withExtras(i, i)
            tiesWithout += without(i, i)
        Next
        Assert.Equal(0, tiesWith)
        Assert.True(tiesWithout > 0)
    End Sub

End Class
