''' <summary>
''' A popup form that lists the schedule and simulates the selected games in one batch, writing each
''' game's results to files under the user game_data folder. On load it fills the list from the
''' shared schedule and desTeams arrays. The play click walks the selected rows, loads each as the
''' current game, gets per-side probabilities from simProb, runs simAlgo and saves the outputs.
''' Pause only sets cancelSim, which the loop checks between games. The shared multiSim flag keeps
''' the form open while the main form takes focus during a run, and the game shown before the run is
''' put back at the end.
''' </summary>
Public Class FormMultiGameSim

    Private Sub FormMultiGameSim_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        ' Clicking elsewhere closes the popup, except during a run, when main-form updates can
        ' move focus away from it.
        If multiSim = False Then Me.Close()
    End Sub

    Private Sub FormMultiGameSim_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Schedule rows are read from 1 to UBound, so list row d-1 holds schedule row d. For
        ' example, UBound 15 gives rows 0 to 14. The five columns match the five headers below.
        Dim schedArr(UBound(schedule) - 1, 4) As Object
        ' Places the form under LabelMultiGameSim by adding the label's offsets to the main form's
        ' position, plus a 48-pixel gap.
        Me.Left = FormMain.Left + FormMain.LabelMultiGameSim.Left
        Me.Top = FormMain.Top + FormMain.LabelMultiGameSim.Top + FormMain.LabelMultiGameSim.Height + 48
        For d = 1 To UBound(schedule)
            schedArr(d - 1, 0) = xlDateToDate(CDbl(schedule(d, 1)), "shortDate")
            ' In Format, ":" is a placeholder for the culture's time separator, so a dot is turned
            ' back into a colon.
            schedArr(d - 1, 1) = Replace(Format(TimeValue(CStr(schedule(d, 2))), "h:mm"), ".", ":")
            ' Columns 6 and 7 hold the away and home team keys, which are matched against column 0
            ' of desTeams. Column 2 of the matched row is displayed.
            schedArr(d - 1, 2) = desTeams(General.findMatchArr(desTeams, CStr(schedule(d, 6)), 0, 0, False), 2)
            schedArr(d - 1, 3) = "at"
            schedArr(d - 1, 4) = desTeams(General.findMatchArr(desTeams, CStr(schedule(d, 7)), 0, 0, False), 2)
        Next
        lvAddElements(ListViewMultiGame, {"Date", "Time", "Away", "at", "Home"}, schedArr, False, 0, True, {72, 48, 96, 24, 96})
        ' gameRow is a 1-based schedule row, so gameRow - 1 is the list index of the game
        ' currently shown.
        ListViewMultiGame.EnsureVisible(gameRow - 1)
    End Sub

    Private Sub PictureBoxSim_Click(sender As Object, e As EventArgs) Handles PictureBoxSim.Click
        ' Both counts feed the progress text, such as "Simulating game 2/5".
        Dim selectedGames As Integer = 0
        Dim simmedGames As Integer = 0
        Dim awayProb As Object, homeProb As Object
        ' The loop overwrites gameID, gameRow and gameDate, so the current game is kept here and
        ' restored after the run.
        Dim gameIDhold As String = gameID
        Dim gameRowhold As Integer = gameRow
        Dim gameDateHold As Integer = gameDate

        Dim probArrAway(8) As Object
        Dim probArrHome(8) As Object

        ' While this is True, Deactivate does not close the form during the run.
        multiSim = True
        ' The play box still holds the mouse from this click; released, the next click (pause)
        ' reaches the control under the pointer instead of starting a run inside this one.
        PictureBoxSim.Capture = False
        ' Locks game selection on the main form so the user cannot change the current game
        ' mid-run.
        FormMain.ComboBoxSchedule.Enabled = False
        FormMain.LabelDate.ForeColor = Color.Silver
        PanelSim2.Visible = True
        PanelSim3.Width = 0
        ' Lets the progress panel paint before the loop starts blocking the UI thread.
        Application.DoEvents()
        ' Selected rows are counted first so the progress text has its total from the first game.
        For d = 0 To ListViewMultiGame.Items.Count - 1
            If ListViewMultiGame.Items(d).Selected = True Then selectedGames += 1
        Next
        For d = 0 To ListViewMultiGame.Items.Count - 1
            ' Pause is seen only here, before the next game, so a game already started still
            ' finishes and is saved; the shown game is then restored below.
            If cancelSim = True Then
                ' Clearing the flag keeps the next run from stopping at once. The shown game is
                ' still restored after Exit For, because the code after the loop runs either way.
                cancelSim = False
                multiSim = False
                FormMain.ComboBoxSchedule.Enabled = True
                FormMain.LabelDate.ForeColor = Color.White
                LabelSimGames.Text = "Ready"
                PanelSim2.Visible = False
                PanelSim3.Width = 0
                Exit For
            End If
            If ListViewMultiGame.Items(d).Selected = True Then
                simmedGames += 1
                FormMain.ToolStripStatusLabel1.Text = "Simulating game " & simmedGames & "/" & selectedGames
                LabelSimGames.Text = "Simulating game " & simmedGames & "/" & selectedGames
                ' Inverse of the mapping in Load: list index d is schedule row d + 1.
                gameRow = d + 1
                gameID = schedule(gameRow, 0)
                gameDate = CInt(schedule(gameRow, 1))
                ' This is the same sequence that runs after the loop to restore the shown game.
                ' Here it makes row d the current game before its probabilities are computed.
                startMacroOn = True
                startMacro()
                gameChange = True
                gcSelectedGame()
                'Update main form pitchers
                gcStartingPitchers("")
                'Update main form lineups
                gcLineups("")
                'Update main form bullpen
                gcBullpens("")
                gameChange = False
                startMacroOn = False
                endMacro()
                Application.DoEvents()

                Dim awayPosHand As Integer = 0
                Dim homePosHand As Integer = 0
                ' A lineup position for the pitcher is only looked up for non-"S" games in a home
                ' park whose desTeams column 3 is "NL"; otherwise both stay 0. A pitcher of
                ' "999999", or one not found (0), falls back to 8. A pitcher found at index 9
                ' gives 9.
                If desTeams(homeTeamRow, 3) = "NL" AndAlso gameType <> "S" Then
                    If awayPitcher <> "999999" Then awayPosHand = General.findMatchArr(awayLineup, awayPitcher, 0, 0, False) Else awayPosHand = 8
                    If awayPosHand = 0 Then awayPosHand = 8
                    If homePitcher <> "999999" Then homePosHand = General.findMatchArr(homeLineup, homePitcher, 0, 0, False) Else homePosHand = 8
                    If homePosHand = 0 Then homePosHand = 8
                End If
                ' "S" games ignore the user's pf, platoon, weather and umpire settings, passing
                ' fixed flags and ±0.012 instead of ±0.016. The away side always gets the negative
                ' value.
                If gameType = "S" Then
                    awayProb = simProb(gameID, homePitcher, homeBullpen, awayLineup, desTeams(homeTeamRow, 3), -0.012, False, True, False, False, awayPosHand)
                    homeProb = simProb(gameID, awayPitcher, awayBullpen, homeLineup, desTeams(homeTeamRow, 3), 0.012, False, True, False, False, homePosHand)
                Else
                    awayProb = simProb(gameID, homePitcher, homeBullpen, awayLineup, desTeams(homeTeamRow, 3), -0.016, pf, platoonSplits, weatherImpact, umpireImpact, awayPosHand)
                    homeProb = simProb(gameID, awayPitcher, awayBullpen, homeLineup, desTeams(homeTeamRow, 3), 0.016, pf, platoonSplits, weatherImpact, umpireImpact, homePosHand)
                End If

                Dim matrix

                ' The two calls differ only in the fifteenth argument, which is False for "S"
                ' games and True otherwise.
                If gameType = "S" Then
                    matrix = simAlgo(awayProb(0), homeProb(0), awayProb(1), homeProb(1), homeProb(2), awayProb(2), homeProb(3), awayProb(3), homeProb(4), awayProb(4), awayProb(5), homeProb(5), gameDate, desTeams(homeTeamRow, 3), False, simulations, False, 0.5, 0.5, False, gameType)
                Else
                    matrix = simAlgo(awayProb(0), homeProb(0), awayProb(1), homeProb(1), homeProb(2), awayProb(2), homeProb(3), awayProb(3), homeProb(4), awayProb(4), awayProb(5), homeProb(5), gameDate, desTeams(homeTeamRow, 3), True, simulations, False, 0.5, 0.5, False, gameType)
                End If
                ' The time is stored as an OLE date with the local decimal separator ds swapped
                ' for ".", so the file reads the same under any culture.
                My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\simTime.txt", Replace(Now.ToOADate, ds, "."), False, System.Text.Encoding.ASCII)

                ' The shared lineup file marks both sides as confirmed. The per-team user lineup
                ' files below mark each side on its own.
                If ModuleFile.fExists(thPath & "data\game_data\lineups\" & gameID & ".txt") = True Then
                    My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\simConfLineupsAway.txt", Replace(Now.ToOADate, ds, "."), False, System.Text.Encoding.ASCII)
                    My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\simConfLineupsHome.txt", Replace(Now.ToOADate, ds, "."), False, System.Text.Encoding.ASCII)
                End If

                If ModuleFile.fExists(thPath & "user\lineups\" & awayTeamShort & "_" & gameDate & ".txt") = True Then
                    My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\simConfLineupsAway.txt", Replace(Now.ToOADate, ds, "."), False, System.Text.Encoding.ASCII)
                End If

                If ModuleFile.fExists(thPath & "user\lineups\" & homeTeamShort & "_" & gameDate & ".txt") = True Then
                    My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\simConfLineupsHome.txt", Replace(Now.ToOADate, ds, "."), False, System.Text.Encoding.ASCII)
                End If

                My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\simSpAway.txt", awayPitcher, False, System.Text.Encoding.ASCII)
                My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\simSpHome.txt", homePitcher, False, System.Text.Encoding.ASCII)
                ' matrix carries five parts in order: the score matrix, away and home batting,
                ' then away and home pitching.
                writeArrayToFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", matrix(0), False)
                writeArrayToFile(thPath & "user\game_data\" & gameID & "\simBatAway.txt", matrix(1), False)
                writeArrayToFile(thPath & "user\game_data\" & gameID & "\simBatHome.txt", matrix(2), False)
                writeArrayToFile(thPath & "user\game_data\" & gameID & "\simPitAway.txt", matrix(3), False)
                writeArrayToFile(thPath & "user\game_data\" & gameID & "\simPitHome.txt", matrix(4), False)
                PanelSim3.Width = 0
            End If
        Next
        ' Reached both after the last game and after a pause's Exit For. It unlocks the main form
        ' and restores the game that was shown before the run.
        multiSim = False
        FormMain.ComboBoxSchedule.Enabled = True
        FormMain.LabelDate.ForeColor = Color.White
        FormMain.ToolStripStatusLabel1.Text = "Ready"
        LabelSimGames.Text = "Ready"
        PanelSim2.Visible = False
        PanelSim3.Width = 0
        gameID = gameIDhold
        gameRow = gameRowhold
        gameDate = gameDateHold
        startMacroOn = True
        startMacro()
        gameChange = True
        gcSelectedGame()
        'Update main form pitchers
        gcStartingPitchers("")
        'Update main form lineups
        gcLineups("")
        'Update main form bullpen
        gcBullpens("")
        gameChange = False
        startMacroOn = False
        endMacro()
        Application.DoEvents()
    End Sub

    Private Sub PictureBoxSim_MouseHover(sender As Object, e As EventArgs) Handles PictureBoxSim.MouseHover
        ' Hover and leave swap the button between its highlighted and gray images.
        showPicture(PictureBoxSim, thPath & "pictures\general\play_green.png")
    End Sub

    Private Sub PictureBoxSim_MouseLeave(sender As Object, e As EventArgs) Handles PictureBoxSim.MouseLeave
        showPicture(PictureBoxSim, thPath & "pictures\general\play_gray.png")
    End Sub

    Private Sub PictureBoxPause_MouseHover(sender As Object, e As EventArgs) Handles PictureBoxPause.MouseHover
        showPicture(PictureBoxPause, thPath & "pictures\general\pause_lightgray.png")
    End Sub

    Private Sub PictureBoxPause_MouseLeave(sender As Object, e As EventArgs) Handles PictureBoxPause.MouseLeave
        showPicture(PictureBoxPause, thPath & "pictures\general\pause_gray.png")
    End Sub

    Private Sub PictureBoxPause_Click(sender As Object, e As EventArgs) Handles PictureBoxPause.Click
        ' Only sets the flag. The running loop sees it at the next game boundary; this click can
        ' run mid-loop because the loop calls DoEvents.
        cancelSim = True
    End Sub
End Class
