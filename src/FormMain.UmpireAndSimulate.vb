' Partial FormMain handlers for the game screen: choosing or clearing a custom home bullpen
' pitcher or umpire, the help pop-ups, running a simulation and reading run-line odds from its
' result. Choices are saved as text files in the game's folder under thPath + "user\game_data\" +
' gameID, and the screen is then refreshed by calling the gc routines. The Sim click builds
' per-side probabilities with simProb, runs simAlgo, and writes the starters, timestamps and five
' result arrays to that folder. The spread trackbar reads scoreMatrix.txt back into dataArray, so
' it does nothing until a simulation has written simTime.txt.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaving the list without choosing hides it and runs the same three refresh calls as a
    ''' completed selection, so the bullpen display is redrawn either way.
    ''' </summary>
    Private Sub ComboBoxBullpensHome_MouseLeave(sender As Object, e As EventArgs) Handles ComboBoxBullpensHome.MouseLeave
        ComboBoxBullpensHome.Visible = False

        Call gcBullpens("home")
        Call gcPlayerInfo()
        Call gcMatchupInfo()
    End Sub

    ''' <summary>
    ''' Replaces the pitcher in the focused bullpen row with the chosen pitcher and saves the whole
    ''' seven-row bullpen as customBullpenHome.txt.
    ''' </summary>
    Private Sub ComboBoxBullpensHome_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBullpensHome.SelectedIndexChanged
        Dim pID As String

        ComboBoxBullpensHome.Visible = False
        ' Lets the hidden combo box repaint before the file work below runs.
        Application.DoEvents()

        ' While gameChange is True, selection events are ignored and nothing is written.
        If gameChange = True Then
            Exit Sub
        End If

        pID = allPitchers(ComboBoxBullpensHome.SelectedIndex, 0)

        ' The IDs are compared as numbers. If the chosen pitcher already fills the focused slot,
        ' the file is left as it is.
        If CInt(pID) = CInt(homeBullpen(ListViewBullpensHomeStats.FocusedItem.Index + 1, 0)) Then
            Exit Sub
        End If

        Dim row As String

        ' Writing with append False starts a new file that holds only the "999999" header, so the
        ' appends below never stack onto an earlier custom bullpen. Moving this write after the
        ' loop would lose the rows.
        My.Computer.FileSystem.WriteAllText(thPath + "user\game_data\" + gameID + "\customBullpenHome.txt", "999999" + Environment.NewLine, False, System.Text.Encoding.ASCII)

        ' The list view rows are 0-based and homeBullpen is 1-based, hence i + 1. For example,
        ' with the focused index at 2, row 2 becomes pID and rows 0, 1 and 3 to 6 are copied from
        ' homeBullpen(1..7 except 3, 0).
        For i = 0 To 6
            If i = ListViewBullpensHomeStats.FocusedItem.Index Then
                row = pID + Environment.NewLine
            Else
                row = homeBullpen(i + 1, 0) + Environment.NewLine
            End If

            My.Computer.FileSystem.WriteAllText(thPath + "user\game_data\" + gameID + "\customBullpenHome.txt", row, True, System.Text.Encoding.ASCII)
        Next i

        ' A closing "999999" marker follows the seven rows, with no trailing newline.
        My.Computer.FileSystem.WriteAllText(thPath + "user\game_data\" + gameID + "\customBullpenHome.txt", "999999", True, System.Text.Encoding.ASCII)

        Call gcBullpens("home")
        Call gcPlayerInfo()
        Call gcMatchupInfo()
    End Sub

    Private Sub LabelBullpensHomeStatusDel_MouseHover(sender As Object, e As EventArgs) Handles LabelBullpensHomeStatusDel.MouseHover
        LabelBullpensHomeStatusDel.ForeColor = Color.Red
    End Sub

    Private Sub LabelBullpensHomeStatusDel_MouseLeave(sender As Object, e As EventArgs) Handles LabelBullpensHomeStatusDel.MouseLeave
        LabelBullpensHomeStatusDel.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Deleting the custom file reverts to the bullpen used without it. The refresh runs only if a
    ''' file was actually removed.
    ''' </summary>
    Private Sub LabelBullpensHomeStatusDel_Click(sender As Object, e As EventArgs) Handles LabelBullpensHomeStatusDel.Click
        If fExists(thPath + "user\game_data\" + gameID + "\customBullpenHome.txt") = True Then
            My.Computer.FileSystem.DeleteFile(thPath + "user\game_data\" + gameID + "\customBullpenHome.txt")
            Call gcBullpens("home")
            Call gcPlayerInfo()
            Call gcMatchupInfo()
        End If
    End Sub

    ''' <summary>
    ''' Sizes the explanation label and places it just right of the question mark before showing it.
    ''' </summary>
    Private Sub LabelBallparkQuestion_MouseHover(sender As Object, e As EventArgs) Handles LabelBallparkQuestion.MouseHover
        LabelBallparkQuestion2.Width = 327
        LabelBallparkQuestion2.Height = 77
        LabelBallparkQuestion2.Left = LabelBallparkQuestion.Left + LabelBallparkQuestion.Width
        LabelBallparkQuestion2.Visible = True
    End Sub

    Private Sub LabelBallparkQuestion_MouseExit(sender As Object, e As EventArgs) Handles LabelBallparkQuestion.MouseLeave
        LabelBallparkQuestion2.Visible = False
    End Sub

    Private Sub LabelUmpireQuestion_MouseHover(sender As Object, e As EventArgs) Handles LabelUmpireQuestion.MouseHover
        LabelUmpireQuestion2.Width = 202
        LabelUmpireQuestion2.Height = 54
        LabelUmpireQuestion2.Left = LabelUmpireQuestion.Left + LabelUmpireQuestion.Width
        LabelUmpireQuestion2.Visible = True
    End Sub

    Private Sub LabelUmpireQuestion_MouseExit(sender As Object, e As EventArgs) Handles LabelUmpireQuestion.MouseLeave
        LabelUmpireQuestion2.Visible = False
    End Sub

    Private Sub PictureBoxSim_MouseHover(sender As Object, e As EventArgs) Handles PictureBoxSim.MouseHover
        showPicture(PictureBoxSim, thPath + "pictures\general\play_green.png")
    End Sub

    Private Sub PictureBoxSim_MouseLeave(sender As Object, e As EventArgs) Handles PictureBoxSim.MouseLeave
        showPicture(PictureBoxSim, thPath + "pictures\general\play_gray.png")
    End Sub

    Private Sub PictureBoxSim_Click(sender As Object, e As EventArgs) Handles PictureBoxSim.Click
        ' projAway and projHome receive simProb's return value, and array receives simAlgo's
        ' return value. These are indexed below, positions 0 to 5 and 0 to 4.
        Dim projAway, projHome, array

        LabelSimulate2.Visible = False
        LabelSimTime.Visible = False
        LabelSimulating.Visible = True
        LabelSimulating.Left = 41
        PanelSim2.Visible = True
        PanelSim2.Left = 42
        PanelSim3.Width = 0
        Application.DoEvents()
        ToolStripStatusLabel1.Text = "Creating sim probabilities"
        Application.DoEvents()

        Dim pitcherIndexAway = 0
        Dim pitcherIndexHome = 0

        ' For NL games that are not type "S", the pitcher's position in the opposing lineup is
        ' looked up. A "999999" pitcher, or a lookup result of 0, falls back to 8. In every other
        ' case both indexes stay 0.
        If desTeams(homeTeamRow, 3) = "NL" AndAlso gameType <> "S" Then
            If awayPitcher = "999999" Then
                pitcherIndexAway = 8
            Else
                pitcherIndexAway = findMatchArr(awayLineup, awayPitcher, 0, 0, False)
            End If

            If pitcherIndexAway = 0 Then pitcherIndexAway = 8
            If homePitcher = "999999" Then
                pitcherIndexHome = 8
            Else
                pitcherIndexHome = findMatchArr(homeLineup, homePitcher, 0, 0, False)
            End If

            If pitcherIndexHome = 0 Then pitcherIndexHome = 8
        End If

        ' Each offense is matched against the other team's starter and bullpen. The away side gets
        ' the negative constant and the home side the positive one. Type "S" uses ±0.012 and
        ' forces the park, weather and umpire flags off with platoon on. Other games use ±0.016
        ' and the current pf, platoonSplits, weatherImpact and umpireImpact settings.
        If gameType = "S" Then
            projAway = simProb(gameID, homePitcher, homeBullpen, awayLineup, desTeams(homeTeamRow, 3), -0.012, False, True, False, False, pitcherIndexAway)
            projHome = simProb(gameID, awayPitcher, awayBullpen, homeLineup, desTeams(homeTeamRow, 3), 0.012, False, True, False, False, pitcherIndexHome)
        Else
            projAway = simProb(gameID, homePitcher, homeBullpen, awayLineup, desTeams(homeTeamRow, 3), -0.016, pf, platoonSplits, weatherImpact, umpireImpact, pitcherIndexAway)
            projHome = simProb(gameID, awayPitcher, awayBullpen, homeLineup, desTeams(homeTeamRow, 3), 0.016, pf, platoonSplits, weatherImpact, umpireImpact, pitcherIndexHome)
        End If

        ToolStripStatusLabel1.Text = "Simulating"
        Application.DoEvents()

        If gameType = "S" Then
            ' The argument order alternates: away/home for indices 0 and 1, home/away for 2 to 4,
            ' and away/home again for 5. It must match simAlgo's parameter list. The two calls
            ' differ only in the fifth-from-first flag after the league, False for type "S".
            array = simAlgo(projAway(0), projHome(0), projAway(1), projHome(1), projHome(2), projAway(2), projHome(3), projAway(3), projHome(4), projAway(4), projAway(5), projHome(5), gameDate, desTeams(homeTeamRow, 3), False, simulations, False, 0.5, 0.5, True, gameType)
        Else
            array = simAlgo(projAway(0), projHome(0), projAway(1), projHome(1), projHome(2), projAway(2), projHome(3), projAway(3), projHome(4), projAway(4), projAway(5), projHome(5), gameDate, desTeams(homeTeamRow, 3), True, simulations, False, 0.5, 0.5, True, gameType)
        End If


        ' The timestamp is stored as an OLE Automation date, with ds replaced by "." so the text
        ' has a fixed decimal point. Other handlers, such as the spread trackbar, check for this
        ' file to tell whether a simulation exists.
        My.Computer.FileSystem.WriteAllText(thPath + "user\game_data\" + gameID + "\simTime.txt", Replace(Now.ToOADate(), ds, "."), False, System.Text.Encoding.ASCII)

        ' Both sides are stamped when the game lineup file exists. A user lineup file for one team
        ' named teamShort_gameDate re-stamps just that side.
        If fExists(thPath + "data\game_data\lineups\" + gameID + ".txt") = True Then
            My.Computer.FileSystem.WriteAllText(thPath + "user\game_data\" + gameID + "\simConfLineupsAway.txt", Replace(Now.ToOADate(), ds, "."), False, System.Text.Encoding.ASCII)
            My.Computer.FileSystem.WriteAllText(thPath + "user\game_data\" + gameID + "\simConfLineupsHome.txt", Replace(Now.ToOADate(), ds, "."), False, System.Text.Encoding.ASCII)
        End If

        If fExists(thPath + "user\lineups\" + awayTeamShort + "_" & gameDate & ".txt") = True Then
            My.Computer.FileSystem.WriteAllText(thPath + "user\game_data\" + gameID + "\simConfLineupsAway.txt", Replace(Now.ToOADate(), ds, "."), False, System.Text.Encoding.ASCII)
        End If

        If fExists(thPath + "user\lineups\" + homeTeamShort + "_" & gameDate & ".txt") = True Then
            My.Computer.FileSystem.WriteAllText(thPath + "user\game_data\" + gameID + "\simConfLineupsHome.txt", Replace(Now.ToOADate(), ds, "."), False, System.Text.Encoding.ASCII)
        End If

        ' Saves the starters used, then the five simAlgo result arrays in order: score matrix,
        ' away and home batting, away and home pitching. After that, gcSelectedGame refreshes the
        ' screen from the new files.
        My.Computer.FileSystem.WriteAllText(thPath + "user\game_data\" + gameID + "\simSpAway.txt", awayPitcher, False, System.Text.Encoding.ASCII)
        My.Computer.FileSystem.WriteAllText(thPath + "user\game_data\" + gameID + "\simSpHome.txt", homePitcher, False, System.Text.Encoding.ASCII)
        Call writeArrayToFile(thPath + "user\game_data\" + gameID + "\scoreMatrix.txt", array(0), False)
        Call writeArrayToFile(thPath + "user\game_data\" + gameID + "\simBatAway.txt", array(1), False)
        Call writeArrayToFile(thPath + "user\game_data\" + gameID + "\simBatHome.txt", array(2), False)
        Call writeArrayToFile(thPath + "user\game_data\" + gameID + "\simPitAway.txt", array(3), False)
        Call writeArrayToFile(thPath + "user\game_data\" + gameID + "\simPitHome.txt", array(4), False)
        Call gcSelectedGame()
        LabelSimulate2.Visible = True
        LabelSimTime.Visible = True
        LabelSimulating.Visible = False
        PanelSim2.Visible = False
        PanelSim3.Width = 0
        Application.DoEvents()
        ToolStripStatusLabel1.Text = "Ready"
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Puts the umpire picker at a fixed spot over the picture and shows it. Leaving it hides it
    ''' again.
    ''' </summary>
    Private Sub PictureBoxUmpire_MouseHover(sender As Object, e As EventArgs) Handles PictureBoxUmpire.MouseHover
        ComboBoxUmpires.Top = 91
        ComboBoxUmpires.Left = 98
        ComboBoxUmpires.Visible = True
    End Sub

    Private Sub ComboBoxUmpires_MouseLeave(sender As Object, e As EventArgs) Handles ComboBoxUmpires.MouseLeave
        ComboBoxUmpires.Visible = False
    End Sub

    ''' <summary>
    ''' Works like the bullpen picker: ignored while gameChange is True or when the chosen ID equals
    ''' the current umpire. Otherwise customUmpire.txt is overwritten with the single ID and the
    ''' game is refreshed.
    ''' </summary>
    Private Sub ComboBoxUmpires_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxUmpires.SelectedIndexChanged
        Dim umpireID As String

        ComboBoxUmpires.Visible = False
        Application.DoEvents()

        If gameChange = True Then
            Exit Sub
        End If

        umpireID = umpires(ComboBoxUmpires.SelectedIndex, 0)

        If CInt(umpireID) = umpire Then
            Exit Sub
        End If

        My.Computer.FileSystem.WriteAllText(thPath + "user\game_data\" + gameID + "\customUmpire.txt", umpireID, False, System.Text.Encoding.ASCII)

        Call gcSelectedGame()
    End Sub

    Private Sub LabelUmpireStatusDel_MouseHover(sender As Object, e As EventArgs) Handles LabelUmpireStatusDel.MouseHover
        LabelUmpireStatusDel.ForeColor = Color.Red
    End Sub

    Private Sub LabelUmpireStatusDel_MouseLeave(sender As Object, e As EventArgs) Handles LabelUmpireStatusDel.MouseLeave
        LabelUmpireStatusDel.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Removing customUmpire.txt drops the override. The refresh runs only if the file existed.
    ''' </summary>
    Private Sub LabelUmpireStatusDel_Click(sender As Object, e As EventArgs) Handles LabelUmpireStatusDel.Click
        If fExists(thPath + "user\game_data\" + gameID + "\customUmpire.txt") = True Then
            My.Computer.FileSystem.DeleteFile(thPath + "user\game_data\" + gameID + "\customUmpire.txt")
            Call gcSelectedGame()
        End If
    End Sub

    ''' <summary>
    ''' Converts the trackbar position into a pair of run lines and shows each side's probability of
    ''' covering, computed by pHcpHome from the saved score matrix.
    ''' </summary>
    Private Sub TrackBarSpread_MouseUp(sender As Object, e As EventArgs) Handles TrackBarSpread.MouseUp
        Dim awayRunline, homeRunline As String
        Dim runlineProbHome, runlineProbAway As Double

        If fExists(thPath + "user\game_data\" + gameID + "\simTime.txt") = False Then
            Exit Sub
        End If

        ' importTextFile fills the shared dataArray that pHcpHome reads, so it must run first.
        Call importTextFile(thPath + "user\game_data\" + gameID + "\scoreMatrix.txt", False)

        ' Positive positions give the home side a negative line of (v + 1) / 2, for example v = 2
        ' gives away +1.5 and home -1.5. Positions of 0 or below use (v - 2) / 2, so v = 0 gives
        ' away -1 and home +1, and v = -1 gives away -1.5 and home +1.5. Only the side with a
        ' positive number gets a written "+".
        If TrackBarSpread.Value > 0 Then
            awayRunline = "+" + ((TrackBarSpread.Value + 1) * 0.5).ToString
            homeRunline = ((TrackBarSpread.Value + 1) * -0.5).ToString
            runlineProbHome = pHcpHome(dataArray, (TrackBarSpread.Value + 1) * -0.5)
        Else
            awayRunline = ((TrackBarSpread.Value - 2) * 0.5).ToString
            homeRunline = "+" + ((TrackBarSpread.Value - 2) * -0.5).ToString
            runlineProbHome = pHcpHome(dataArray, (TrackBarSpread.Value - 2) * -0.5)
        End If

        LabelRlAway.Text = awayRunline
        LabelRlHome.Text = homeRunline

        ' The away probability is the complement of the home one, for example home 0.62 gives away
        ' 0.38. The "0 %" format multiplies by 100, so these show as "38 %" and "62 %".
        runlineProbAway = 1 - runlineProbHome

        LabelRlProbAway.Text = Format(runlineProbAway, "0 %")
        LabelRlProbHome.Text = Format(runlineProbHome, "0 %")
    End Sub
End Class
