' Back-end jobs run from FormBackEnd.
Public Class BackEndTests

    ''' <summary>
    ''' Projected wins walks user\season_sim\game_data (through the FileSystemObject stand-in off
    ''' Windows), cuts the team codes out of each game folder's name and gives the home team pHome of
    ''' the game's score matrix and the away team the rest; the sums go to temp.txt, one row per team.
    ''' </summary>
    <Fact>
    Public Sub ProjectedWinsCreditsEachSimulatedGameToItsTwoTeams()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "th-backend-" & Guid.NewGuid().ToString("N"))
        Try
            thPath = folder & "\"
            Dim teams(30, 0)
            For r = 1 To 30
                teams(r, 0) = "T" & r
            Next
            teams(4, 0) = "NYY"
            teams(7, 0) = "BOS"
            teams(12, 0) = "TBA"
            desTeams = teams
            WriteSimulatedGame(folder, "2017-04-02-NYYmlb-BOSmlb-1", 0.75)
            WriteSimulatedGame(folder, "2017-04-03-BOSmlb-TBAmlb-1", 0.5)

            projectedWins()

            Dim rows = IO.File.ReadAllLines(IO.Path.Combine(folder, "temp.txt")).Select(Function(line) Split(line, ",")).ToArray()
            Assert.Equal(30, rows.Length)
            Assert.Equal({"NYY", "0.25"}, {rows(3)(0), rows(3)(1)})
            Assert.Equal({"BOS", "1.25"}, {rows(6)(0), rows(6)(1)})
            Assert.Equal({"TBA", "0.5"}, {rows(11)(0), rows(11)(1)})
            Assert.Equal(2, rows.Sum(Function(row) Val(row(1))))
        Finally
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>A game folder as the season simulation leaves it: a 21 by 21 score matrix where the home side wins with pHome.</summary>
    Private Sub WriteSimulatedGame(folder As String, gameId As String, pHome As Double)
        Dim gameFolder As String = IO.Path.Combine(folder, "user", "season_sim", "game_data", gameId)
        IO.Directory.CreateDirectory(gameFolder)
        Dim matrix(20, 20) As Double
        matrix(0, 1) = pHome
        matrix(1, 0) = 1 - pHome
        writeArrayToFile(IO.Path.Combine(gameFolder, "scoreMatrix.txt"), matrix, False)
    End Sub

End Class
