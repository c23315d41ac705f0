''' <summary>
''' Simulates the regular-season games in the schedule and writes each game's results to disk, and
''' also gives buttons that start other season routines or cancel a run. For each qualifying
''' schedule row, the simulate handler picks each team's next starter from a five-slot rotation and
''' loads both teams' lineups and bullpens from text files. It turns these into per-side
''' probabilities with simProb, runs simAlgo, and saves the five result arrays into a folder named
''' after the game id. The shared globals gameType and homeTeamRow are overwritten for each game and
''' restored at the end. cancelSim, set by the cancel button, is checked at the start of each
''' schedule row and cleared when it is seen.
''' </summary>
Public Class FormBackEnd
    Private Sub ButtonSimulate_Click(sender As Object, e As EventArgs) Handles ButtonSimulate.Click

        Dim prob As Object
        Dim probPitAway As Object
        Dim simPitAway(8) As Object
        Dim simPitHome(8) As Object

        FormMain.ToolStripStatusLabel1.Text = "Simulating Regular Season"
        ' Lets the status label repaint before the long loop below takes over the UI thread.
        Application.DoEvents()

        Dim resultArrT As Object
        Dim awayTeam As String
        Dim homeTeam As String
        Dim awayPitcherSlot As Integer = 0
        Dim homePitcherSlot As Integer = 0
        Dim gameId As String
        Dim x As Integer
        Dim awayStarter As Integer
        Dim homeStarter As Integer

        ' Lineup and bullpen storage arrays
        Dim storeAwayLineup(8, 0) As Object
        Dim storeHomeLineup(8, 0) As Object
        Dim storeAwayBullpen(8, 0) As Object
        Dim storeHomeBullpen(8, 0) As Object

        Dim numGamesSimmed As Integer = 0
        Dim i1 As Integer
        Dim i2 As Integer

        ' One row per team (desTeams rows 1-30, below the header): team code, then that team's
        ' rotation index. It restarts at 0 on every run.
        Dim teamArray(29, 1) As Object
        ' simProb reads the globals gameType and homeTeamRow, so the main form's are kept here and
        ' restored after the run.
        Dim gameTypeHold As String = gameType
        Dim homeTeamRowHold As Integer = homeTeamRow
        For pitCol As Integer = 0 To 29

            teamArray(pitCol, 0) = desTeams(pitCol + 1, 0)
            teamArray(pitCol, 1) = 0
        Next pitCol

        ' Schedule columns used per row: 0 game id, 1 the numeric value passed to simAlgo as x, 4
        ' game type, 6 away team and 7 home team.
        For i As Integer = 0 To UBound(schedule, 1)
            ' The flag is cleared before leaving, so the next run starts uncancelled.
            If cancelSim = True Then
                cancelSim = False
                Exit For
            End If

            awayPitcherSlot = 0
            homePitcherSlot = 0

            ' Only rows of type "R" whose column 1 exceeds 42790 are simulated and counted; all
            ' other rows are skipped.
            If schedule(i, 4) = "R" AndAlso CInt(schedule(i, 1)) > 42790 Then
                ' ****************
                ' DO SEASON START
                ' ****************
                numGamesSimmed = numGamesSimmed + 1
                LabelProgress.Text = numGamesSimmed & "/2430"

                gameId = schedule(i, 0)
                x = CInt(schedule(i, 1))
                gameType = schedule(i, 4)
                awayTeam = schedule(i, 6)
                homeTeam = schedule(i, 7)
                ' homeTeamRow selects the desTeams row whose column 3 holds the league, which sets
                ' the pitcher-batting rule and is passed to simProb and simAlgo.
                homeTeamRow = findMatchArr(desTeams, homeTeam, 0, 0, False)

                ' Grab away starter
                i1 = findMatchArr(teamArray, awayTeam, 0, 0, False)
                ' The team's rotation index picks the row of its starters file and then advances,
                ' wrapping after 4. A team's sixth game therefore reads row 0 again.
                i2 = teamArray(i1, 1)
                ' importTextFile fills the global dataArray, so each value has to be read before
                ' the next import replaces it.
                importTextFile(thPath & "data\starters\" & awayTeam & "_fullSeason.txt", False)
                awayStarter = dataArray(i2, 0)
                If i2 = 4 Then
                    teamArray(i1, 1) = 0
                Else
                    teamArray(i1, 1) = teamArray(i1, 1) + 1
                End If


                ' Grab home starter
                i1 = findMatchArr(teamArray, homeTeam, 0, 0, False)
                i2 = teamArray(i1, 1)
                importTextFile(thPath & "data\starters\" & homeTeam & "_fullSeason.txt", False)
                homeStarter = dataArray(i2, 0)
                If i2 = 4 Then
                    teamArray(i1, 1) = 0
                Else
                    teamArray(i1, 1) = teamArray(i1, 1) + 1
                End If


                ' Only the first nine rows of column 0 are copied, because the next import
                ' overwrites dataArray.
                importTextFile(thPath & "data\lineups\" & awayTeam & "_fullSeason.txt", False)
                For i1 = 0 To 8
                    storeAwayLineup(i1, 0) = dataArray(i1, 0)
                Next
                importTextFile(thPath & "data\lineups\" & homeTeam & "_fullSeason.txt", False)
                For i1 = 0 To 8
                    storeHomeLineup(i1, 0) = dataArray(i1, 0)
                Next
                importTextFile(thPath & "data\bullpens\" & awayTeam & ".txt", False)
                For i1 = 0 To 8
                    storeAwayBullpen(i1, 0) = dataArray(i1, 0)
                Next
                importTextFile(thPath & "data\bullpens\" & homeTeam & ".txt", False)
                For i1 = 0 To 8
                    storeHomeBullpen(i1, 0) = dataArray(i1, 0)
                Next

                ' For NL team, check to see if they are starting the pitcher that day
                If desTeams(homeTeamRow, 3) = "NL" AndAlso gameType <> "S" Then
                    If awayStarter = "999999" Then
                        awayPitcherSlot = 8
                    Else
                        awayPitcherSlot = findMatchArr(storeAwayLineup, awayStarter, 0, 0, False)
                    End If
                    ' A lookup result of 0 is handled the same way as the 999999 marker, so the
                    ' pitcher bats in slot 8, the last of the nine.
                    If awayPitcherSlot = 0 Then
                        awayPitcherSlot = 8
                    End If
                    If homeStarter = "999999" Then
                        homePitcherSlot = 8
                    Else
                        homePitcherSlot = findMatchArr(storeHomeLineup, homeStarter, 0, 0, False)
                    End If
                    If homePitcherSlot = 0 Then
                        homePitcherSlot = 8
                    End If

                End If

                ' Each call pairs one side's starter and bullpen with the opposing lineup. The
                ' home pitching side gets -0.016 and the away side +0.016, and each call receives
                ' the batting lineup's pitcher slot.
                prob = simProb(gameId, homeStarter, storeHomeBullpen, storeAwayLineup, desTeams(homeTeamRow, 3), -0.016, pf, platoonSplits, False, False, awayPitcherSlot)
                probPitAway = simProb(gameId, awayStarter, storeAwayBullpen, storeHomeLineup, desTeams(homeTeamRow, 3), 0.016, pf, platoonSplits, False, False, homePitcherSlot)

                ' Elements of the two probability arrays are passed interleaved, and the first
                ' five entries of the result are written out below.
                resultArrT = simAlgo(prob(0), probPitAway(0), prob(1), probPitAway(1), probPitAway(2), prob(2), probPitAway(3), prob(3), probPitAway(4), prob(4), prob(5), probPitAway(5), x, desTeams(homeTeamRow, 3), True, 100, False, 0.5, 0.5, True, gameType)

                ' Write into user folder
                On Error Resume Next
                MkDir(thPath & "user\season_sim\game_data\" & gameId)
                On Error GoTo 0

                writeArrayToFile(thPath & "user\season_sim\game_data\" & gameId & "\scoreMatrix.txt", resultArrT(0), False)
                writeArrayToFile(thPath & "user\season_sim\game_data\" & gameId & "\simBatAway.txt", resultArrT(1), False)
                writeArrayToFile(thPath & "user\season_sim\game_data\" & gameId & "\simBatHome.txt", resultArrT(2), False)
                writeArrayToFile(thPath & "user\season_sim\game_data\" & gameId & "\simPitAway.txt", resultArrT(3), False)
                writeArrayToFile(thPath & "user\season_sim\game_data\" & gameId & "\simPitHome.txt", resultArrT(4), False)

            End If
        Next

        ' Puts back the values saved before the loop, so the main form sees its own game type and
        ' home row again.
        gameType = gameTypeHold
        homeTeamRow = homeTeamRowHold
        FormMain.ToolStripStatusLabel1.Text = "Ready"
        Application.DoEvents()

    End Sub

    Private Sub ButtonProjectedWins_Click(sender As Object, e As EventArgs) Handles ButtonProjectedWins.Click
        Call projectedWins()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        ' Only raises the flag; the simulate loop acts on it when it reaches the next schedule
        ' row.
        cancelSim = True
    End Sub

    Private Sub ButtonNlStartersFix_Click(sender As Object, e As EventArgs) Handles ButtonNlStartersFix.Click
        Call nlStarters()
    End Sub

    Private Sub ButtonCustLineupsDel_Click(sender As Object, e As EventArgs) Handles ButtonCustLineupsDel.Click
        Call custLineupsDel()
    End Sub

End Class
