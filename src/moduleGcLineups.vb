''' <summary>
''' Refreshes the main form's starting-pitcher, lineup and bullpen panels for the current game. For
''' each side it reads a per-game user override first, then falls back to confirmed data, probables,
''' saved lineups or team defaults. Each of the three Subs has an away half and a home half, and
''' arg1 chooses between them: "home" runs only the home half, "away" only the away half, anything
''' else both. Each half fills shared module variables such as awayPitcher, awayLineup or
''' homeBullpen, then builds a ListView grid through General.lvAddElements. Every file read goes
''' through importTextFile, which leaves its rows in the shared dataArray, so each result must be
''' used before the next read replaces it. gcLineups reads awayPitcher and homePitcher to pick
''' default lineups, so it shows matching data only after gcStartingPitchers has run for the same
''' game, and 999999 marks an unknown player throughout.
''' </summary>
Module ModuleGcLineups

    ''' <summary>
    ''' Picks each side's starter in a fixed order: the per-game custom file, then the confirmed
    ''' startingPitchers table, then the probables table. It then fills the name, hand, photo, team
    ''' banner, combo box, recent-stats grid and projection grid. The default empty arg1 refreshes
    ''' away then home.
    ''' </summary>
    Public Sub gcStartingPitchers(Optional arg1 As String = "")
        ' The macro is started here only when startMacroOn is False, and the same flag gates
        ' General.endMacro at every exit of this Sub.
        If startMacroOn = False Then General.startMacro()
        Dim FormM As FormMain = FormMain
        Dim d, r, a, u As Integer
        If arg1 = "home" Then GoTo Home
Away:
        ' Resetting to the sentinel first means a game with no source at all shows the generic
        ' placeholder rather than the pitcher of the previously viewed game.
        awayPitcher = 999999
        ' All source labels are greyed, and the branch that supplies the pitcher lights only its
        ' own label, so the panel shows where the value came from.
        For Each ctr As Control In FormM.PanelSpAwayStatus.Controls
            ctr.ForeColor = Color.Gray
        Next
        FormM.LabelSpAwayStatusDel.ForeColor = Color.White
        FormM.LabelSpAwayStatusDel.Visible = False

        ' A result above zero is treated as a hit in startingPitchers; the same test is applied to
        ' every findMatchArr result in this module.
        d = General.findMatchArr(startingPitchers, gameID, 0, 0, False)

        ' A user override wins over everything: the first cell of customSpAway.txt is taken as the
        ' pitcher id, and only in this case is the Del label made visible.
        If fExists(thPath & "user\game_data\" & gameID & "\customSpAway.txt") Then
            importTextFile(thPath & "user\game_data\" & gameID & "\customSpAway.txt", False)
            awayPitcher = dataArray(0, 0)
            FormM.LabelSpAwayStatusCust.ForeColor = Color.LightGray
            FormM.LabelSpAwayStatusDel.Visible = True

        ElseIf d > 0 Then
            ' startingPitchers holds two consecutive rows for a game. Comparing columns 2 and 3 of
            ' the matched row decides which row belongs to the away side, and the home half
            ' applies the same test with the rows swapped, so the two halves always take different
            ' rows.
            If startingPitchers(d, 2) <> startingPitchers(d, 3) Then
                'away starter is not already switched to away normal
                awayPitcher = startingPitchers(d, 1)
            Else
                awayPitcher = startingPitchers(d + 1, 1)
            End If
            FormM.LabelSpAwayStatusConf.ForeColor = Color.LightGray

        ElseIf General.findMatchArr(probables, gameID, 0, 0, False) > 0 Then
            d = General.findMatchArr(probables, gameID, 0, 0, False)
            If probables(d, 1) = awayTeamShort Then
                awayPitcher = probables(d, 2)
            ElseIf d <> UBound(probables) AndAlso probables(d + 1, 1) = awayTeamShort Then
                awayPitcher = probables(d + 1, 2)
            End If
            FormM.LabelSpAwayStatusProb.ForeColor = Color.LightGray
        End If

        ' The description array is emptied before the lookup so a pitcher without a des file never
        ' keeps the previous pitcher's data.
        awayPitcherDes = New Object(0, 0) {}
        ' In the des file, row 1 holds the player: columns 5 and 4 form the displayed name, and
        ' column 10 is a hand letter, so "L" becomes "LHP".
        If awayPitcher <> 999999 AndAlso fExists(thPath & "data\players\pitchers\des\" & awayPitcher & ".txt") Then
            importTextFile(thPath & "data\players\pitchers\des\" & awayPitcher & ".txt", False)
            awayPitcherDes = dataArray
            FormM.LabelSpAwayName.Text = awayPitcherDes(1, 5) & " " & awayPitcherDes(1, 4)
            FormM.LabelSpAwayHand.Text = dataArray(1, 10) & "HP"
            If fExists(thPath & "pictures\players\small\" & awayPitcher & ".png") Then
                FormM.PictureBoxSpAway.Visible = True
                ' The file is loaded inside Using and copied into a new Bitmap, so the file handle
                ' is released when img is disposed. The previous image is disposed only after the
                ' new one is assigned, so the PictureBox never shows a disposed image.
                Dim oldImg As System.Drawing.Image = FormM.PictureBoxSpAway.Image
                Using img As System.Drawing.Image = Image.FromFile(thPath & "pictures\players\small\" & awayPitcher & ".png")
                    FormM.PictureBoxSpAway.Image = New Bitmap(img)
                End Using
                If oldImg IsNot Nothing Then oldImg.Dispose()
            Else
                FormM.PictureBoxSpAway.Visible = False
            End If

        Else
            ' With no known pitcher or no des file the panel shows a generic right-hander and
            ' hides the photo.
            awayPitcherDes = New Object(0, 0) {}
            FormM.LabelSpAwayName.Text = "MLB pitcher"
            FormM.LabelSpAwayHand.Text = "RHP"
            FormM.PictureBoxSpAway.Visible = False
        End If

        FormM.LabelSpAwayTeam.Text = UCase(desTeams(awayTeamRow, 1))
        ' Columns 1 to 3 of the team's teamColors row are used as red, green and blue with full
        ' opacity.
        FormM.LabelSpAwayBorder.BackColor = Color.FromArgb(255, teamColors(awayTeamRow, 1), teamColors(awayTeamRow, 2), teamColors(awayTeamRow, 3))

        ' The combo box index is the row index found in allPitchers, so the combo's items must be
        ' in the same order as allPitchers rows.
        r = General.findMatchArr(allPitchers, awayPitcher, 0, 0, False)
        FormM.ComboBoxSpAway.SelectedIndex = r

        ' awayPitcherStats is only reset here; the grid below is built from local arrays instead.
        awayPitcherStats = New Object(0, 0) {}
        If awayPitcher <> 999999 AndAlso fExists(thPath & "data\players\pitchers\game_stats\" & awayPitcher & ".txt") Then

            'first do 'last game', 'last 3 games' and 'curr season'; need PCOUNT & AVG_FB_VELO to find out if a sp is a starting pitcher last game and most likely tonight...
            Dim statCols() As String = {"IP", "ER", "SO", "BB", "H", "HR", "PCOUNT", "AVG_FB_VELO", "PA"}
            ' statCols names the nine raw columns read from the stats file, and statColsConv names
            ' the seven derived columns gameStats returns. The formatting loop depends on that
            ' order by index: 0 IP, 1 ERA, 2 SO, 3 WHIP, 4 HR, 5 Pit, 6 FBvelo.
            Dim statColsConv() As String = {"IP", "ERA", "SO", "WHIP", "HR", "Pit", "FBvelo"}
            Dim pitcherS1, pitcherS2, pitcherS3 As Object
            ' The three calls differ only in the fifth argument (1, 3 and 0, matching the row
            ' labels Last game, L3 games and Curr season) and the last argument, which is True
            ' only for the first call. The sixth argument is False only for game type "S", and
            ' Left(gameID, 4) passes the first four characters of the game id.
            If gameType = "S" Then
                pitcherS1 = gameStats(awayPitcher, "pit", statCols, statColsConv, 1, False, False, Left(gameID, 4), "", 0, False, False, 0, True)
                pitcherS2 = gameStats(awayPitcher, "pit", statCols, statColsConv, 3, False, False, Left(gameID, 4), "", 0, False, False, 0, False)
                pitcherS3 = gameStats(awayPitcher, "pit", statCols, statColsConv, 0, False, False, Left(gameID, 4), "", 0, False, False, 0, False)
            Else
                pitcherS1 = gameStats(awayPitcher, "pit", statCols, statColsConv, 1, True, False, Left(gameID, 4), "", 0, False, False, 0, True)
                pitcherS2 = gameStats(awayPitcher, "pit", statCols, statColsConv, 3, True, False, Left(gameID, 4), "", 0, False, False, 0, False)
                pitcherS3 = gameStats(awayPitcher, "pit", statCols, statColsConv, 0, True, False, Left(gameID, 4), "", 0, False, False, 0, False)
            End If

            ' Three display rows, one per call. Columns 0 and 1 hold a blank cell and the row
            ' label, so stat index a lands in column a + 2. The width is taken from pitcherS1
            ' alone, so the other two results must have the same number of columns.
            Dim lvStats(2, UBound(pitcherS1, 2) + 2) As Object
            lvStats(0, 0) = ""
            lvStats(1, 0) = ""
            lvStats(2, 0) = ""

            lvStats(0, 1) = "Last game"
            lvStats(1, 1) = "L3 games"
            lvStats(2, 1) = "Curr season"

            ' Only row 0 of each result is shown. Indices outside 0 to 6 match no branch and stay
            ' Nothing.
            For a = 0 To UBound(pitcherS1, 2)
                If a = 0 Then
                    lvStats(0, a + 2) = Format(pitcherS1(0, a), "0.0")
                    lvStats(1, a + 2) = Format(pitcherS2(0, a), "0.0")
                    lvStats(2, a + 2) = Format(pitcherS3(0, a), "0.0")
                ElseIf a = 5 Or a = 6 Then
                    If IsNumeric(pitcherS1(0, a)) AndAlso pitcherS1(0, a) > 0 Then
                        lvStats(0, a + 2) = Format(pitcherS1(0, a), "0.0")
                    Else
                        lvStats(0, a + 2) = "-"
                    End If
                    If IsNumeric(pitcherS2(0, a)) AndAlso pitcherS2(0, a) > 0 Then
                        lvStats(1, a + 2) = Format(pitcherS2(0, a), "0.0")
                    Else
                        lvStats(1, a + 2) = "-"
                    End If
                    If IsNumeric(pitcherS3(0, a)) AndAlso pitcherS3(0, a) > 0 Then
                        lvStats(2, a + 2) = Format(pitcherS3(0, a), "0.0")
                    Else
                        lvStats(2, a + 2) = "-"
                    End If
                ElseIf a = 1 Or a = 3 Then
                    lvStats(0, a + 2) = Format(pitcherS1(0, a), "0.00")
                    lvStats(1, a + 2) = Format(pitcherS2(0, a), "0.00")
                    lvStats(2, a + 2) = Format(pitcherS3(0, a), "0.00")
                ElseIf a = 2 Or a = 4 Then
                    lvStats(0, a + 2) = Format(pitcherS1(0, a), "0")
                    lvStats(1, a + 2) = Format(pitcherS2(0, a), "0")
                    lvStats(2, a + 2) = Format(pitcherS3(0, a), "0")
                End If
            Next
            ' After the gameStats calls the two arrays are reused as header captions and column
            ' widths. The widths are stored as strings because statColsConv is a String array, and
            ' the width of 3 keeps the blank first column almost hidden.
            statCols = {"", "Stats", "IP", "ERA", "SO", "WHIP", "HR", "Pit", "FBvelo"}
            statColsConv = {3, 90, 69, 48, 48, 48, 36, 48, 54}
            General.lvAddElements(FormMain.ListViewSpAwayStats, statCols, lvStats, False, 0, True, statColsConv)

        Else
            ' Without a stats file both grids for this side are emptied, so no stale rows from
            ' another game remain.
            FormM.ListViewSpAwayStats.Clear()
        End If

        If awayPitcher <> 999999 AndAlso fExists(thPath & "data\players\pitchers\game_stats\" & awayPitcher & ".txt") Then
            ' startTimer and endTimer bracket only the projection work done by pitProb.
            General.startTimer()

            ' pitProb returns one row per batter side: row 0 fills the RHB line and row 1 the LHB
            ' line.
            Dim abProf = pitProb(awayPitcher, "SP", True, True, simSettingsW, simSettingsL)
            Dim lvA(1, 8) As Object
            lvA(0, 0) = ""
            lvA(1, 0) = ""
            lvA(0, 1) = "RHB"
            lvA(1, 1) = "LHB"
            ' Columns 2 to 6 take abProf columns 1 to 5 as percentages. "0.0 %" multiplies by 100,
            ' so 0.0523 shows as "5.2 %".
            For u = 0 To 1
                For a = 0 To 9
                    If a < 5 Then
                        lvA(u, a + 2) = Format(abProf(u, a + 1), "0.0 %")
                    ElseIf a < 8 Then
                        lvA(u, 7) = Format(abProf(u, a + 1), "0.0 %")
                    ElseIf a = 9 Then
                        ' xERA comes from abProf column 13 with two decimals; the pass with a = 8
                        ' writes nothing.
                        lvA(u, 8) = Format(abProf(u, 13), "0.00")
                    End If
                Next
            Next
            Dim statLab() As String = {"", "vs", "1B", "2B", "3B", "HR", "BB", "SO", "xERA"}
            Dim statCol() As Integer = {3, 51, 51, 51, 51, 51, 51, 51, 51}
            General.lvAddElements(FormMain.ListViewSpAwayProj, statLab, lvA, False, 0, True, statCol)

            General.endTimer()
        Else
            FormM.ListViewSpAwayProj.Clear()
        End If

        ' With "away" the home half is skipped, and the macro is closed here because the normal
        ' exit is never reached.
        If arg1 = "away" Then
            If startMacroOn = False Then General.endMacro()
            Exit Sub

        End If
Home:
        ' The home half repeats the away steps against the home controls and variables, and its
        ' Del label starts red rather than white.
        homePitcher = 999999
        For Each ctr As Control In FormM.PanelSpHomeStatus.Controls
            ctr.ForeColor = Color.Gray
        Next
        FormM.LabelSpHomeStatusDel.ForeColor = Color.Red
        FormM.LabelSpHomeStatusDel.Visible = False

        d = General.findMatchArr(startingPitchers, gameID, 0, 0, False)

        If fExists(thPath & "user\game_data\" & gameID & "\customSpHome.txt") Then
            importTextFile(thPath & "user\game_data\" & gameID & "\customSpHome.txt", False)
            homePitcher = dataArray(0, 0)
            FormM.LabelSpHomeStatusCust.ForeColor = Color.LightGray
            FormM.LabelSpHomeStatusDel.Visible = True
        ElseIf d > 0 Then
            ' Same test as the away half with the rows swapped: when columns 2 and 3 differ the
            ' home starter is on row d + 1, otherwise on row d.
            If startingPitchers(d, 2) <> startingPitchers(d, 3) Then
                'home starter is not already switched to away normal
                homePitcher = startingPitchers(d + 1, 1)
            Else
                homePitcher = startingPitchers(d, 1)
            End If
            FormM.LabelSpHomeStatusConf.ForeColor = Color.LightGray

        ElseIf General.findMatchArr(probables, gameID, 0, 0, False) > 0 Then
            d = General.findMatchArr(probables, gameID, 0, 0, False)
            ' Same two-row probables lookup as the away half, matched on homeTeamShort.
            If probables(d, 1) = homeTeamShort Then
                homePitcher = probables(d, 2)
            ElseIf d <> UBound(probables) AndAlso probables(d + 1, 1) = homeTeamShort Then
                homePitcher = probables(d + 1, 2)
            End If
            FormM.LabelSpHomeStatusProb.ForeColor = Color.LightGray
        End If

        homePitcherDes = New Object(0, 0) {}
        ' The home pitcher's des file fills the home name, hand and photo exactly as for the away
        ' side.
        If homePitcher <> 999999 AndAlso fExists(thPath & "data\players\pitchers\des\" & homePitcher & ".txt") Then
            importTextFile(thPath & "data\players\pitchers\des\" & homePitcher & ".txt", False)
            homePitcherDes = dataArray
            FormM.LabelSpHomeName.Text = homePitcherDes(1, 5) & " " & homePitcherDes(1, 4)
            FormM.LabelSpHomeHand.Text = dataArray(1, 10) & "HP"
            If fExists(thPath & "pictures\players\small\" & homePitcher & ".png") Then
                FormM.PictureBoxSpHome.Visible = True
                Dim oldImg As System.Drawing.Image = FormM.PictureBoxSpHome.Image
                Using img As System.Drawing.Image = Image.FromFile(thPath & "pictures\players\small\" & homePitcher & ".png")
                    FormM.PictureBoxSpHome.Image = New Bitmap(img)
                End Using
                If oldImg IsNot Nothing Then oldImg.Dispose()
            Else
                FormM.PictureBoxSpHome.Visible = False
            End If
        Else
            homePitcherDes = New Object(0, 0) {}
            FormM.LabelSpHomeName.Text = "MLB pitcher"
            FormM.LabelSpHomeHand.Text = "RHP"
            FormM.PictureBoxSpHome.Visible = False
        End If

        FormM.LabelSpHomeTeam.Text = UCase(desTeams(homeTeamRow, 1))
        FormM.LabelSpHomeBorder.BackColor = Color.FromArgb(255, teamColors(homeTeamRow, 1), teamColors(homeTeamRow, 2), teamColors(homeTeamRow, 3))

        ' d is reused here to hold the home pitcher's row in allPitchers for the combo box.
        d = General.findMatchArr(allPitchers, homePitcher, 0, 0, False)
        FormM.ComboBoxSpHome.SelectedIndex = d

        homePitcherStats = New Object(0, 0) {}
        If homePitcher <> 999999 AndAlso fExists(thPath & "data\players\pitchers\game_stats\" & homePitcher & ".txt") Then
            'first do 'last game', 'last 3 games' and 'curr season'; need PCOUNT & AVG_FB_VELO to find out if a sp is a starting pitcher last game and most likely tonight...
            Dim statCols() As String = {"IP", "ER", "SO", "BB", "H", "HR", "PCOUNT", "AVG_FB_VELO", "PA"}
            Dim statColsConv() As String = {"IP", "ERA", "SO", "WHIP", "HR", "Pit", "FBvelo"}
            Dim pitcherS1, pitcherS2, pitcherS3 As Object
            ' Unlike the away half, the home half has three cases: "S" passes False, False for
            ' arguments six and seven; "R" passes True, False; any other type passes True, True.
            If gameType = "S" Then
                pitcherS1 = gameStats(homePitcher, "pit", statCols, statColsConv, 1, False, False, Left(gameID, 4), "", 0, False, False, 0, True)
                pitcherS2 = gameStats(homePitcher, "pit", statCols, statColsConv, 3, False, False, Left(gameID, 4), "", 0, False, False, 0, False)
                pitcherS3 = gameStats(homePitcher, "pit", statCols, statColsConv, 0, False, False, Left(gameID, 4), "", 0, False, False, 0, False)
            ElseIf gameType = "R" Then
                pitcherS1 = gameStats(homePitcher, "pit", statCols, statColsConv, 1, True, False, Left(gameID, 4), "", 0, False, False, 0, True)
                pitcherS2 = gameStats(homePitcher, "pit", statCols, statColsConv, 3, True, False, Left(gameID, 4), "", 0, False, False, 0, False)
                pitcherS3 = gameStats(homePitcher, "pit", statCols, statColsConv, 0, True, False, Left(gameID, 4), "", 0, False, False, 0, False)
            ElseIf gameType <> "S" AndAlso gameType <> "R" Then
                pitcherS1 = gameStats(homePitcher, "pit", statCols, statColsConv, 1, True, True, Left(gameID, 4), "", 0, False, False, 0, True)
                pitcherS2 = gameStats(homePitcher, "pit", statCols, statColsConv, 3, True, True, Left(gameID, 4), "", 0, False, False, 0, False)
                pitcherS3 = gameStats(homePitcher, "pit", statCols, statColsConv, 0, True, True, Left(gameID, 4), "", 0, False, False, 0, False)
            End If

            ' The grid has the same layout as the away grid: blank column, row label, then stats
            ' at index + 2.
            Dim lvStats(2, UBound(pitcherS1, 2) + 2) As Object
            lvStats(0, 0) = ""
            lvStats(1, 0) = ""
            lvStats(2, 0) = ""

            lvStats(0, 1) = "Last game"
            lvStats(1, 1) = "L3 games"
            lvStats(2, 1) = "Curr season"

            For a = 0 To UBound(pitcherS1, 2)
                If a = 0 Then
                    lvStats(0, a + 2) = Format(pitcherS1(0, a), "0.0")
                    lvStats(1, a + 2) = Format(pitcherS2(0, a), "0.0")
                    lvStats(2, a + 2) = Format(pitcherS3(0, a), "0.0")
                ElseIf a = 5 Or a = 6 Then
                    If IsNumeric(pitcherS1(0, a)) AndAlso pitcherS1(0, a) > 0 Then
                        lvStats(0, a + 2) = Format(pitcherS1(0, a), "0.0")
                    Else
                        lvStats(0, a + 2) = "-"
                    End If
                    If IsNumeric(pitcherS2(0, a)) AndAlso pitcherS2(0, a) > 0 Then
                        lvStats(1, a + 2) = Format(pitcherS2(0, a), "0.0")
                    Else
                        lvStats(1, a + 2) = "-"
                    End If
                    If IsNumeric(pitcherS3(0, a)) AndAlso pitcherS3(0, a) > 0 Then
                        lvStats(2, a + 2) = Format(pitcherS3(0, a), "0.0")
                    Else
                        lvStats(2, a + 2) = "-"
                    End If
                ElseIf a = 1 Or a = 3 Then
                    lvStats(0, a + 2) = Format(pitcherS1(0, a), "0.00")
                    lvStats(1, a + 2) = Format(pitcherS2(0, a), "0.00")
                    lvStats(2, a + 2) = Format(pitcherS3(0, a), "0.00")
                ElseIf a = 2 Or a = 4 Then
                    lvStats(0, a + 2) = Format(pitcherS1(0, a), "0")
                    lvStats(1, a + 2) = Format(pitcherS2(0, a), "0")
                    lvStats(2, a + 2) = Format(pitcherS3(0, a), "0")
                End If
            Next
            ' Captions and widths are reassigned only after the three gameStats calls, because
            ' those calls still need the raw and derived column names.
            statCols = {"", "Stats", "IP", "ERA", "SO", "WHIP", "HR", "Pit", "FBvelo"}
            statColsConv = {3, 90, 69, 48, 48, 48, 36, 48, 54}
            General.lvAddElements(FormMain.ListViewSpHomeStats, statCols, lvStats, False, 0, True, statColsConv)
        Else
            FormM.ListViewSpHomeStats.Clear()
        End If

        ' The home projection uses the same column mapping as the away one, fed by pitProb for
        ' homePitcher.
        If homePitcher <> 999999 AndAlso fExists(thPath & "data\players\pitchers\game_stats\" & homePitcher & ".txt") Then
            General.startTimer()

            Dim abProf = pitProb(homePitcher, "SP", True, True, simSettingsW, simSettingsL)
            Dim lvA(1, 8) As Object
            lvA(0, 0) = ""
            lvA(1, 0) = ""
            lvA(0, 1) = "RHB"
            lvA(1, 1) = "LHB"
            For u = 0 To 1
                For a = 0 To 9
                    If a < 5 Then
                        lvA(u, a + 2) = Format(abProf(u, a + 1), "0.0 %")
                    ElseIf a < 8 Then
                        lvA(u, 7) = Format(abProf(u, a + 1), "0.0 %")
                    ElseIf a = 9 Then
                        lvA(u, 8) = Format(abProf(u, 13), "0.00")
                    End If
                Next
            Next
            Dim statLab() As String = {"", "vs", "1B", "2B", "3B", "HR", "BB", "SO", "xERA"}
            Dim statCol() As Integer = {3, 51, 51, 51, 51, 51, 51, 51, 51}
            General.lvAddElements(FormMain.ListViewSpHomeProj, statLab, lvA, False, 0, True, statCol)

            General.endTimer()
        Else
            FormM.ListViewSpHomeProj.Clear()
        End If

        ' Both branches close the macro under the same flag; setting FormM to Nothing only clears
        ' the local reference and leaves the form open.
        If arg1 = "home" Then
            If startMacroOn = False Then General.endMacro()
        Else
            FormM = Nothing
            If startMacroOn = False Then General.endMacro()
        End If

    End Sub

    ''' <summary>
    ''' Builds the nine-man batting order for each side. Sources are tried in order: the per-game
    ''' custom file, the confirmed lineup file for the game, the user's saved lineup for the team
    ''' and date, and finally a default lineup chosen by the opposing starter's hand. It then shows
    ''' each batter's season line with wOBA.
    ''' </summary>
    Public Sub gcLineups(Optional arg1 As String = "")
        If startMacroOn = False Then General.startMacro()
        Dim FormM As FormMain = FormMain
        Dim d, r, a, u As Integer
        If arg1 = "home" Then GoTo Home
Away:
        ' All lineup source labels are greyed, and the chosen source lights its own label below.
        For Each ctr As Control In FormM.PanelLineupsAwayStatus.Controls
            ctr.ForeColor = Color.Gray
        Next
        FormM.LabelLineupsAwayStatusDel.ForeColor = Color.White
        FormM.LabelLineupsAwayStatusDel.Visible = False

        ' Nine rows, one per batting slot, each holding a player id in column 0.
        awayLineup = New Object(8, 0) {}
        ' The custom file lists the nine ids in rows 0 to 8.
        If fExists(thPath & "user\game_data\" & gameID & "\customLineupAway.txt") Then
            importTextFile(thPath & "user\game_data\" & gameID & "\customLineupAway.txt", False)
            For d = 0 To 8
                awayLineup(d, 0) = dataArray(d, 0)
            Next
            FormM.LabelLineupsAwayStatusCust.ForeColor = Color.LightGray
            FormM.LabelLineupsAwayStatusDel.Visible = True

        ElseIf fExists(thPath & "data\game_data\lineups\" & gameID & ".txt") Then
            importTextFile(thPath & "data\game_data\lineups\" & gameID & ".txt", False)
            If dataArray(1, 1) = awayTeamShort Then
                For d = 0 To 8
                    awayLineup(d, 0) = dataArray(d + 1, 2)
                Next
            Else
                For d = 0 To 8
                    awayLineup(d, 0) = dataArray(d + 10, 2)
                Next
            End If
            FormM.LabelLineupsAwayStatusConf.ForeColor = Color.LightGray

        Else
            ' The user's saved lineup is read bottom-up. All slots are first set to the sentinel
            ' so any slot that is not filled reads as unknown.
            If fExists(thPath & "user\lineups\" & awayTeamShort & "_" & gameDate & ".txt") Then
                importTextFile(thPath & "user\lineups\" & awayTeamShort & "_" & gameDate & ".txt", False)
                For d = 0 To 8
                    awayLineup(d, 0) = "999999"
                Next
                ' Any error while indexing, such as a file with fewer than ten rows giving a
                ' negative row, falls back to the default lineup, which overwrites all nine slots.
                Try
                    ' When the last two rows hold the same id, the last row is ignored and the
                    ' nine rows before it are used in order. With UBound 20, rows 11 to 19 fill
                    ' slots 0 to 8 through the index d - 11.
                    If dataArray(UBound(dataArray, 1), 0) = dataArray(UBound(dataArray, 1) - 1, 0) Then
                        For d = UBound(dataArray, 1) - 1 To UBound(dataArray, 1) - 9 Step -1
                            awayLineup(d - (UBound(dataArray, 1) - 9), 0) = dataArray(d, 0)
                        Next

                    ElseIf dataArray(UBound(dataArray, 1), 0) = awayPitcher AndAlso
                        desTeams(homeTeamRow, 3) = "AL" Then
                        ' This window also skips the last row when that row is the away starter
                        ' and the home team's desTeams column 3 reads "AL".
                        For d = UBound(dataArray, 1) - 1 To UBound(dataArray, 1) - 9 Step -1 'idiotic AL team has pitcher batting last
                            awayLineup(d - (UBound(dataArray, 1) - 9), 0) = dataArray(d, 0)
                        Next

                    ElseIf awayPitcher = 999999 AndAlso desTeams(homeTeamRow, 3) = "AL" Then
                        ' With no known away starter and an "AL" home team, the last row is also
                        ' treated as the pitcher and skipped.
                        For d = UBound(dataArray, 1) - 1 To UBound(dataArray, 1) - 9 Step -1 'idiotic AL team has no IL with pitcher batting last
                            awayLineup(d - (UBound(dataArray, 1) - 9), 0) = dataArray(d, 0)
                        Next

                    Else
                        ' Otherwise the last nine rows are the lineup. With UBound 20, rows 12 to
                        ' 20 fill slots 0 to 8 through d - 12.
                        For d = UBound(dataArray, 1) To UBound(dataArray, 1) - 8 Step -1 'intended lineup selection without ordering by MLB
                            awayLineup(d - (UBound(dataArray, 1) - 8), 0) = dataArray(d, 0)
                        Next
                    End If
                Catch
                    ' The jump leaves the Catch block straight for the default lineup code, so the
                    ' Conf label is not lit.
                    GoTo FillDefLa
                End Try
                ' A saved user lineup lights the same Conf label as a confirmed lineup.
                FormM.LabelLineupsAwayStatusConf.ForeColor = Color.LightGray
                GoTo FillLa
            End If

' This point is reached either by falling through when no saved lineup exists or from the Catch
' block. The away lineup depends on the home starter's hand. dataArray(1, 10) is read from the des
' file before the second import replaces dataArray, so the file name becomes, for example,
' "_vsL.txt".
FillDefLa:
            If homePitcher <> 999999 AndAlso fExists(thPath & "data\players\pitchers\des\" & homePitcher & ".txt") _
            Then 'need this to know the pitchers 'handedness' for the lineup
                importTextFile(thPath & "data\players\pitchers\des\" & homePitcher & ".txt", False)
                importTextFile(thPath & "data\lineups\" & awayTeamShort & "_vs" & dataArray(1, 10) & ".txt", False)
            Else
                importTextFile(thPath & "data\lineups\" & awayTeamShort & "_vsR.txt", False)
            End If
            ' Default lineup files keep the ids in column 1 of rows 1 to 9.
            For d = 0 To 8
                awayLineup(d, 0) = dataArray(d + 1, 1)
            Next
            FormM.LabelLineupsAwayStatusPrev.ForeColor = Color.LightGray

        End If

' Every source ends here, so the banner and grid below are built once whatever path supplied the
' ids.
FillLa:
        FormM.LabelLineupsAwayTeam.Text = UCase(desTeams(awayTeamRow, 1))
        FormM.LabelLineupsAwayBorder.BackColor = Color.FromArgb(255, teamColors(awayTeamRow, 1), teamColors(awayTeamRow, 2), teamColors(awayTeamRow, 3))

        Dim statLab() As String = {"Nr", "Batter", "PA", "H", "HR", "SO", "wOBA"}
        Dim statCol() As Integer = {24, 120, 42, 42, 42, 42, 48}
        ' Nine rows and seven columns: slot number, name, PA, H, HR, SO, wOBA.
        Dim lvA(8, 6) As Object
        For d = 0 To 8
            lvA(d, 0) = d + 1
            ' A batter missing from allBatters shows as the team abbreviation plus "batter", which
            ' also covers sentinel ids.
            r = General.findMatchArr(allBatters, awayLineup(d, 0), 0, 0, False)
            If r > 0 Then
                lvA(d, 1) = allBatters(r, 3)
            Else
                lvA(d, 1) = UCase(awayTeamShort) & " batter"
            End If
            ' allBattersSeasonStats may hold two adjacent rows for one batter with different game
            ' types in column 1. The branches try the matched row, then the next row with the same
            ' id, for the current game type. For any type other than "S" they then accept an "R"
            ' row the same way; if nothing fits, the stats stay at zero.
            r = General.findMatchArr(allBattersSeasonStats, awayLineup(d, 0), 0, 0, False)
            ' The first two branches fill identical values; the first just covers the match on the
            ' last row.
            If r = UBound(allBattersSeasonStats) AndAlso r > 0 AndAlso gameType = allBattersSeasonStats(r, 1) Then
                lvA(d, 2) = CInt(allBattersSeasonStats(r, 2))
                lvA(d, 3) = CInt(allBattersSeasonStats(r, 3))
                lvA(d, 4) = CInt(allBattersSeasonStats(r, 7))
                lvA(d, 5) = CInt(allBattersSeasonStats(r, 11))
                ' wOBA is computed from columns 4, 5, 6, 7, 8 and 10 with PA from column 2, and
                ' shown with three decimals, so 0.3456 becomes "0.346".
                lvA(d, 6) = Format(wOBA(allBattersSeasonStats(r, 4), allBattersSeasonStats(r, 5), allBattersSeasonStats(r, 6),
                                        allBattersSeasonStats(r, 7), allBattersSeasonStats(r, 8), allBattersSeasonStats(r, 10),
                                        allBattersSeasonStats(r, 2)), "0.000")
            ElseIf r > 0 AndAlso gameType = allBattersSeasonStats(r, 1) Then
                lvA(d, 2) = CInt(allBattersSeasonStats(r, 2))
                lvA(d, 3) = CInt(allBattersSeasonStats(r, 3))
                lvA(d, 4) = CInt(allBattersSeasonStats(r, 7))
                lvA(d, 5) = CInt(allBattersSeasonStats(r, 11))
                lvA(d, 6) = Format(wOBA(allBattersSeasonStats(r, 4), allBattersSeasonStats(r, 5), allBattersSeasonStats(r, 6),
                                        allBattersSeasonStats(r, 7), allBattersSeasonStats(r, 8), allBattersSeasonStats(r, 10),
                                        allBattersSeasonStats(r, 2)), "0.000")
            ElseIf r > 0 AndAlso r < UBound(allBattersSeasonStats) AndAlso gameType = allBattersSeasonStats(r + 1, 1) AndAlso allBattersSeasonStats(r + 1, 0) _
                = awayLineup(d, 0) Then
                ' The next row is used only when it carries the same id, so a different batter's
                ' row is never read by mistake.
                lvA(d, 2) = CInt(allBattersSeasonStats(r + 1, 2))
                lvA(d, 3) = CInt(allBattersSeasonStats(r + 1, 3))
                lvA(d, 4) = CInt(allBattersSeasonStats(r + 1, 7))
                lvA(d, 5) = CInt(allBattersSeasonStats(r + 1, 11))
                lvA(d, 6) = Format(wOBA(allBattersSeasonStats(r + 1, 4), allBattersSeasonStats(r + 1, 5), allBattersSeasonStats(r + 1, 6),
                                        allBattersSeasonStats(r + 1, 7), allBattersSeasonStats(r + 1, 8), allBattersSeasonStats(r + 1, 10),
                                        allBattersSeasonStats(r + 1, 2)), "0.000")
            ElseIf r > 0 AndAlso gameType <> "S" And allBattersSeasonStats(r, 1) = "R" Then
                ' Fallback for non-spring games: the batter's "R" row is shown when no row matches
                ' the current game type.
                lvA(d, 2) = CInt(allBattersSeasonStats(r, 2))
                lvA(d, 3) = CInt(allBattersSeasonStats(r, 3))
                lvA(d, 4) = CInt(allBattersSeasonStats(r, 7))
                lvA(d, 5) = CInt(allBattersSeasonStats(r, 11))
                lvA(d, 6) = Format(wOBA(allBattersSeasonStats(r, 4), allBattersSeasonStats(r, 5), allBattersSeasonStats(r, 6),
                                        allBattersSeasonStats(r, 7), allBattersSeasonStats(r, 8), allBattersSeasonStats(r, 10),
                                        allBattersSeasonStats(r, 2)), "0.000")
            ElseIf r > 0 AndAlso r < UBound(allBattersSeasonStats) AndAlso gameType <> "S" And allBattersSeasonStats(r + 1, 1) = "R" _
                AndAlso allBattersSeasonStats(r + 1, 0) = awayLineup(d, 0) Then
                ' Same fallback for the adjacent row, again checking that its id matches this
                ' slot.
                lvA(d, 2) = CInt(allBattersSeasonStats(r + 1, 2))
                lvA(d, 3) = CInt(allBattersSeasonStats(r + 1, 3))
                lvA(d, 4) = CInt(allBattersSeasonStats(r + 1, 7))
                lvA(d, 5) = CInt(allBattersSeasonStats(r + 1, 11))
                lvA(d, 6) = Format(wOBA(allBattersSeasonStats(r + 1, 4), allBattersSeasonStats(r + 1, 5), allBattersSeasonStats(r + 1, 6),
                                        allBattersSeasonStats(r + 1, 7), allBattersSeasonStats(r + 1, 8), allBattersSeasonStats(r + 1, 10),
                                        allBattersSeasonStats(r + 1, 2)), "0.000")
            Else
                ' A batter with no usable row shows zeros rather than blanks in every stat column.
                For a = 2 To 6
                    lvA(d, a) = 0
                Next
            End If

        Next

        ' The grid is handed to General.lvAddElements with the captions and widths declared above.
        General.lvAddElements(FormMain.ListViewLineupsAwayStats, statLab, lvA, False, 0, True, statCol)

        ' With "away" the home half is skipped, and the macro is closed here because the normal
        ' exit is never reached.
        If arg1 = "away" Then
            If startMacroOn = False Then General.endMacro()
            Exit Sub

        End If
Home:
        For Each ctr As Control In FormM.PanelLineupsHomeStatus.Controls
            ctr.ForeColor = Color.Gray
        Next
        FormM.LabelLineupsHomeStatusDel.ForeColor = Color.White
        FormM.LabelLineupsHomeStatusDel.Visible = False

        ' The home half repeats the away source order against the home files, labels and
        ' homeLineup.
        homeLineup = New Object(8, 0) {}
        If fExists(thPath & "user\game_data\" & gameID & "\customLineupHome.txt") Then
            importTextFile(thPath & "user\game_data\" & gameID & "\customLineupHome.txt", False)
            For d = 0 To 8
                homeLineup(d, 0) = dataArray(d, 0)
            Next
            FormM.LabelLineupsHomeStatusCust.ForeColor = Color.LightGray
            FormM.LabelLineupsHomeStatusDel.Visible = True

        ElseIf fExists(thPath & "data\game_data\lineups\" & gameID & ".txt") Then
            importTextFile(thPath & "data\game_data\lineups\" & gameID & ".txt", False)
            ' Same two-block confirmed file; the home team takes the block whose row 1 column 1
            ' check points to it.
            If dataArray(1, 1) = homeTeamShort Then
                For d = 0 To 8
                    homeLineup(d, 0) = dataArray(d + 1, 2)
                Next
            Else
                For d = 0 To 8
                    homeLineup(d, 0) = dataArray(d + 10, 2)
                Next
            End If
            FormM.LabelLineupsHomeStatusConf.ForeColor = Color.LightGray

        Else
            ' The saved home lineup is read with the same bottom-up windows, but the second test
            ' differs from the away half.
            If fExists(thPath & "user\lineups\" & homeTeamShort & "_" & gameDate & ".txt") Then
                importTextFile(thPath & "user\lineups\" & homeTeamShort & "_" & gameDate & ".txt", False)
                For d = 0 To 8
                    homeLineup(d, 0) = "999999"
                Next
                Try
                    If dataArray(UBound(dataArray, 1), 0) = dataArray(UBound(dataArray, 1) - 1, 0) Then
                        For d = UBound(dataArray, 1) - 1 To UBound(dataArray, 1) - 9 Step -1
                            homeLineup(d - (UBound(dataArray, 1) - 9), 0) = dataArray(d, 0)
                        Next

                    ElseIf UBound(dataArray, 1) <> General.findMatchArr(dataArray, dataArray(UBound(dataArray, 1), 0), 0, 0, False) AndAlso
                        desTeams(homeTeamRow, 3) = "AL" Then 'for double headers when home team is designated 'away in dataArray
                        ' Here the last row is skipped when its id also occurs at another row of
                        ' the file and the home team is "AL".
                        For d = UBound(dataArray, 1) - 1 To UBound(dataArray, 1) - 9 Step -1 'idiotic AL team has pitcher batting last
                            homeLineup(d - (UBound(dataArray, 1) - 9), 0) = dataArray(d, 0)
                        Next

                    ElseIf homePitcher = 999999 AndAlso desTeams(homeTeamRow, 3) = "AL" Then
                        ' With no known home starter and an "AL" home team, the last row is
                        ' skipped as for the away side.
                        For d = UBound(dataArray, 1) - 1 To UBound(dataArray, 1) - 9 Step -1 'idiotic AL team has no IL with pitcher batting last
                            homeLineup(d - (UBound(dataArray, 1) - 9), 0) = dataArray(d, 0)
                        Next

                    Else
                        ' Otherwise the last nine rows fill slots 0 to 8, with UBound 20 giving
                        ' rows 12 to 20.
                        For d = UBound(dataArray, 1) To UBound(dataArray, 1) - 8 Step -1 'intended lineup selection
                            homeLineup(d - (UBound(dataArray, 1) - 8), 0) = dataArray(d, 0)
                        Next
                    End If
                    ' The Conf label is lit inside the Try, so an error in any window above skips
                    ' it and the Prev label is lit instead.
                    FormM.LabelLineupsHomeStatusConf.ForeColor = Color.LightGray
                Catch
                    GoTo FillDefH
                End Try
                GoTo FillH
            End If

FillDefH:
            ' The home default lineup depends on the away starter's hand, read from the des file
            ' before the lineup import replaces dataArray.
            If awayPitcher <> 999999 AndAlso fExists(thPath & "data\players\pitchers\des\" & awayPitcher & ".txt") _
            Then 'need this to know the pitchers 'handedness' for the lineup
                importTextFile(thPath & "data\players\pitchers\des\" & awayPitcher & ".txt", False)
                importTextFile(thPath & "data\lineups\" & homeTeamShort & "_vs" & dataArray(1, 10) & ".txt", False)
            Else
                importTextFile(thPath & "data\lineups\" & homeTeamShort & "_vsR.txt", False)
            End If
            For d = 0 To 8
                homeLineup(d, 0) = dataArray(d + 1, 1)
            Next
            FormM.LabelLineupsHomeStatusPrev.ForeColor = Color.LightGray

        End If

FillH:
        FormM.LabelLineupsHomeTeam.Text = UCase(desTeams(homeTeamRow, 1))
        FormM.LabelLineupsHomeBorder.BackColor = Color.FromArgb(255, teamColors(homeTeamRow, 1), teamColors(homeTeamRow, 2), teamColors(homeTeamRow, 3))

        statLab = {"Nr", "Batter", "PA", "H", "HR", "SO", "wOBA"}
        statCol = {24, 120, 42, 42, 42, 42, 48}
        ' A fresh array is created so no away values remain in the home grid.
        lvA = New Object(8, 6) {}
        For d = 0 To 8
            lvA(d, 0) = d + 1
            r = General.findMatchArr(allBatters, homeLineup(d, 0), 0, 0, False)
            If r > 0 Then
                lvA(d, 1) = allBatters(r, 3)
            Else
                lvA(d, 1) = UCase(homeTeamShort) & " batter"
            End If
            r = General.findMatchArr(allBattersSeasonStats, homeLineup(d, 0), 0, 0, False)
            ' Same type-matching chain as the away grid, keyed on homeLineup ids.
            If r = UBound(allBattersSeasonStats) AndAlso r > 0 AndAlso gameType = allBattersSeasonStats(r, 1) Then
                lvA(d, 2) = CInt(allBattersSeasonStats(r, 2))
                lvA(d, 3) = CInt(allBattersSeasonStats(r, 3))
                lvA(d, 4) = CInt(allBattersSeasonStats(r, 7))
                lvA(d, 5) = CInt(allBattersSeasonStats(r, 11))
                lvA(d, 6) = Format(wOBA(allBattersSeasonStats(r, 4), allBattersSeasonStats(r, 5), allBattersSeasonStats(r, 6),
                                        allBattersSeasonStats(r, 7), allBattersSeasonStats(r, 8), allBattersSeasonStats(r, 10),
                                        allBattersSeasonStats(r, 2)), "0.000")
            ElseIf r > 0 AndAlso gameType = allBattersSeasonStats(r, 1) Then
                lvA(d, 2) = CInt(allBattersSeasonStats(r, 2))
                lvA(d, 3) = CInt(allBattersSeasonStats(r, 3))
                lvA(d, 4) = CInt(allBattersSeasonStats(r, 7))
                lvA(d, 5) = CInt(allBattersSeasonStats(r, 11))
                lvA(d, 6) = Format(wOBA(allBattersSeasonStats(r, 4), allBattersSeasonStats(r, 5), allBattersSeasonStats(r, 6),
                                        allBattersSeasonStats(r, 7), allBattersSeasonStats(r, 8), allBattersSeasonStats(r, 10),
                                        allBattersSeasonStats(r, 2)), "0.000")
            ElseIf r > 0 AndAlso r < UBound(allBattersSeasonStats) AndAlso gameType = allBattersSeasonStats(r + 1, 1) AndAlso allBattersSeasonStats(r + 1, 0) =
                homeLineup(d, 0) Then
                lvA(d, 2) = CInt(allBattersSeasonStats(r + 1, 2))
                lvA(d, 3) = CInt(allBattersSeasonStats(r + 1, 3))
                lvA(d, 4) = CInt(allBattersSeasonStats(r + 1, 7))
                lvA(d, 5) = CInt(allBattersSeasonStats(r + 1, 11))
                lvA(d, 6) = Format(wOBA(allBattersSeasonStats(r + 1, 4), allBattersSeasonStats(r + 1, 5), allBattersSeasonStats(r + 1, 6),
                                        allBattersSeasonStats(r + 1, 7), allBattersSeasonStats(r + 1, 8), allBattersSeasonStats(r + 1, 10),
                                        allBattersSeasonStats(r + 1, 2)), "0.000")
            ElseIf r > 0 AndAlso gameType <> "S" And allBattersSeasonStats(r, 1) = "R" Then
                lvA(d, 2) = CInt(allBattersSeasonStats(r, 2))
                lvA(d, 3) = CInt(allBattersSeasonStats(r, 3))
                lvA(d, 4) = CInt(allBattersSeasonStats(r, 7))
                lvA(d, 5) = CInt(allBattersSeasonStats(r, 11))
                lvA(d, 6) = Format(wOBA(allBattersSeasonStats(r, 4), allBattersSeasonStats(r, 5), allBattersSeasonStats(r, 6),
                                        allBattersSeasonStats(r, 7), allBattersSeasonStats(r, 8), allBattersSeasonStats(r, 10),
                                        allBattersSeasonStats(r, 2)), "0.000")
            ElseIf r > 0 AndAlso r < UBound(allBattersSeasonStats) AndAlso gameType <> "S" And allBattersSeasonStats(r + 1, 1) = "R" _
                AndAlso allBattersSeasonStats(r + 1, 0) = homeLineup(d, 0) Then
                lvA(d, 2) = CInt(allBattersSeasonStats(r + 1, 2))
                lvA(d, 3) = CInt(allBattersSeasonStats(r + 1, 3))
                lvA(d, 4) = CInt(allBattersSeasonStats(r + 1, 7))
                lvA(d, 5) = CInt(allBattersSeasonStats(r + 1, 11))
                lvA(d, 6) = Format(wOBA(allBattersSeasonStats(r + 1, 4), allBattersSeasonStats(r + 1, 5), allBattersSeasonStats(r + 1, 6),
                                        allBattersSeasonStats(r + 1, 7), allBattersSeasonStats(r + 1, 8), allBattersSeasonStats(r + 1, 10),
                                        allBattersSeasonStats(r + 1, 2)), "0.000")
            Else
                ' Unmatched home batters also show zeros in every stat column.
                For a = 2 To 6
                    lvA(d, a) = 0
                Next
            End If

        Next

        General.lvAddElements(FormMain.ListViewLineupsHomeStats, statLab, lvA, False, 0, True, statCol)

        ' Both branches close the macro under the same flag; clearing FormM only drops the local
        ' reference.
        If arg1 = "home" Then
            If startMacroOn = False Then General.endMacro()
        Else
            FormM = Nothing
            If startMacroOn = False Then General.endMacro()
        End If

    End Sub

    ''' <summary>
    ''' Loads each side's nine bullpen ids from the per-game custom file, from sentinels for spring
    ''' games, or from the team's bullpen file. It then shows seven of them with role, IP, SO, WHIP
    ''' and HR taken from allPitchersSeasonStats.
    ''' </summary>
    Public Sub gcBullpens(Optional arg1 As String = "")
        If startMacroOn = False Then General.startMacro()
        Dim FormM As FormMain = FormMain
        Dim d, r, t, a, u As Integer
        If arg1 = "home" Then GoTo Home
Away:
        For Each ctr As Control In FormM.PanelBullpensAwayStatus.Controls
            ctr.ForeColor = Color.Gray
        Next
        ' All bullpen source labels are greyed, and the chosen source lights its own label below.
        FormM.LabelBullpensAwayStatusDel.ForeColor = Color.White
        FormM.LabelBullpensAwayStatusDel.Visible = False

        ' Nine slots. If no source matches, for example a non-spring game without a team file, the
        ' slots stay Nothing.
        awayBullpen = New Object(8, 0) {}

        ' The custom file lists the nine ids in rows 0 to 8 and shows the Del label.
        If fExists(thPath & "user\game_data\" & gameID & "\customBullpenAway.txt") Then
            importTextFile(thPath & "user\game_data\" & gameID & "\customBullpenAway.txt", False)
            For d = 0 To 8
                awayBullpen(d, 0) = dataArray(d, 0)
            Next
            FormM.LabelBullpensAwayStatusCust.ForeColor = Color.LightGray
            FormM.LabelBullpensAwayStatusDel.Visible = True

        ElseIf gameType = "S" Then
            ' Spring games never read the team file; every slot becomes the sentinel and the Def
            ' label is lit.
            For d = 0 To 8
                awayBullpen(d, 0) = "999999"
            Next
            FormM.LabelBullpensAwayStatusDef.ForeColor = Color.LightGray

        ElseIf fExists(thPath & "data\bullpens\" & awayTeamShort & ".txt") Then
            ' The team bullpen file also keeps the ids in rows 0 to 8.
            importTextFile(thPath & "data\bullpens\" & awayTeamShort & ".txt", False)
            For d = 0 To 8
                awayBullpen(d, 0) = dataArray(d, 0)
            Next
            FormM.LabelBullpensAwayStatusDef.ForeColor = Color.LightGray
        End If

FillBu:
        ' The team banner and colours are set the same way as in the other panels.
        FormM.LabelBullpensAwayTeam.Text = UCase(desTeams(awayTeamRow, 1))
        FormM.LabelBullpensAwayBorder.BackColor = Color.FromArgb(255, teamColors(awayTeamRow, 1), teamColors(awayTeamRow, 2), teamColors(awayTeamRow, 3))

        Dim statLab() As String = {"Pos", "Pitcher", "IP", "SO", "WHIP", "HR"}
        Dim statCol() As Integer = {27, 120, 42, 42, 48, 42}
        ' Seven display rows take bullpen slots 1 to 7, so slots 0 and 8 are loaded but not shown.
        Dim lvA(6, 5) As Object

        For d = 0 To 6
            ' Display rows 0 to 3 are labelled RP, rows 4 and 5 SU, and row 6 CL.
            If d < 4 Then
                lvA(d, 0) = "RP"
            ElseIf d > 3 AndAlso d < 6 Then
                lvA(d, 0) = "SU"
            Else
                lvA(d, 0) = "CL"
            End If

            ' Unknown pitchers show as the team abbreviation plus "pitcher".
            r = General.findMatchArr(allPitchers, awayBullpen(d + 1, 0), 0, 0, False)
            If r > 0 Then
                lvA(d, 1) = allPitchers(r, 3)
            Else
                lvA(d, 1) = UCase(awayTeamShort) & " pitcher"
            End If
            ' The same row-matching chain as the lineup grid is used: the matched row or the
            ' adjacent row with the same id for the current game type, then an "R" row for
            ' non-spring types, else zeros.
            r = General.findMatchArr(allPitchersSeasonStats, awayBullpen(d + 1, 0), 0, 0, False)
            If r = UBound(allPitchersSeasonStats) AndAlso allPitchersSeasonStats(r, 1) = gameType Then
                ' IP comes from column 53 with one decimal. WHIP is columns 3 plus 8 divided by
                ' IP, so 30 and 10 over 40.0 give 1.00. Because CInt rounds, an IP under 0.5
                ' counts as zero and WHIP shows 0.
                lvA(d, 2) = Math.Round(CDbl(allPitchersSeasonStats(r, 53)), 1)
                lvA(d, 3) = CInt(allPitchersSeasonStats(r, 11))
                If CInt(allPitchersSeasonStats(r, 53)) > 0 Then
                    lvA(d, 4) = Math.Round((CInt(allPitchersSeasonStats(r, 3)) + CInt(allPitchersSeasonStats(r, 8))) / CDbl(allPitchersSeasonStats(r, 53)), 2)
                Else
                    lvA(d, 4) = 0
                End If
                lvA(d, 5) = CInt(allPitchersSeasonStats(r, 7))

            ElseIf r > 0 AndAlso allPitchersSeasonStats(r, 1) = gameType Then
                lvA(d, 2) = Math.Round(CDbl(allPitchersSeasonStats(r, 53)), 1)
                lvA(d, 3) = CInt(allPitchersSeasonStats(r, 11))
                If CInt(allPitchersSeasonStats(r, 53)) > 0 Then
                    lvA(d, 4) = Math.Round((CInt(allPitchersSeasonStats(r, 3)) + CInt(allPitchersSeasonStats(r, 8))) / CDbl(allPitchersSeasonStats(r, 53)), 2)
                Else
                    lvA(d, 4) = 0
                End If
                lvA(d, 5) = CInt(allPitchersSeasonStats(r, 7))

            ElseIf r > 0 AndAlso r < UBound(allPitchersSeasonStats) AndAlso allPitchersSeasonStats(r + 1, 1) = gameType AndAlso allPitchersSeasonStats(r + 1, 0) =
                    awayBullpen(d + 1, 0) Then
                ' The adjacent row is used only when its game type matches and its id equals this
                ' slot's id.
                lvA(d, 2) = Math.Round(CDbl(allPitchersSeasonStats(r + 1, 53)), 1)
                lvA(d, 3) = CInt(allPitchersSeasonStats(r + 1, 11))
                If CInt(allPitchersSeasonStats(r + 1, 53)) > 0 Then
                    lvA(d, 4) = Math.Round((CInt(allPitchersSeasonStats(r + 1, 3)) + CInt(allPitchersSeasonStats(r + 1, 8))) / CDbl(allPitchersSeasonStats(r + 1, 53)), 2)
                Else
                    lvA(d, 4) = 0
                End If
                lvA(d, 5) = CInt(allPitchersSeasonStats(r + 1, 7))

            ElseIf r > 0 AndAlso gameType <> "S" And allPitchersSeasonStats(r, 1) = "R" Then
                ' For non-spring games a pitcher's "R" row stands in when no row matches the
                ' current type.
                lvA(d, 2) = Math.Round(CDbl(allPitchersSeasonStats(r, 53)), 1)
                lvA(d, 3) = CInt(allPitchersSeasonStats(r, 11))
                If CInt(allPitchersSeasonStats(r, 53)) > 0 Then
                    lvA(d, 4) = Math.Round((CInt(allPitchersSeasonStats(r, 3)) + CInt(allPitchersSeasonStats(r, 8))) / CDbl(allPitchersSeasonStats(r, 53)), 2)
                Else
                    lvA(d, 4) = 0
                End If
                lvA(d, 5) = CInt(allPitchersSeasonStats(r, 7))

            ElseIf r > 0 AndAlso r < UBound(allPitchersSeasonStats) AndAlso gameType <> "S" And allPitchersSeasonStats(r + 1, 1) = "R" _
                AndAlso allPitchersSeasonStats(r + 1, 0) = awayBullpen(d + 1, 0) Then
                ' Same "R" fallback for the adjacent row, with the id check.
                lvA(d, 2) = Math.Round(CDbl(allPitchersSeasonStats(r + 1, 53)), 1)
                lvA(d, 3) = CInt(allPitchersSeasonStats(r + 1, 11))
                If CInt(allPitchersSeasonStats(r + 1, 53)) > 0 Then
                    lvA(d, 4) = Math.Round((CInt(allPitchersSeasonStats(r + 1, 3)) + CInt(allPitchersSeasonStats(r + 1, 8))) / CDbl(allPitchersSeasonStats(r + 1, 53)), 2)
                Else
                    lvA(d, 4) = 0
                End If
                lvA(d, 5) = CInt(allPitchersSeasonStats(r + 1, 7))

            Else
                ' A pitcher with no usable stats row shows zeros in IP, SO, WHIP and HR.
                For t = 2 To 5
                    lvA(d, t) = 0
                Next
            End If
        Next

        ' The grid is handed to General.lvAddElements with the bullpen captions and widths.
        General.lvAddElements(FormMain.ListViewBullpensAwayStats, statLab, lvA, False, 0, True, statCol)

        ' With "away" the home half is skipped, and the macro is closed here because the normal
        ' exit is never reached.
        If arg1 = "away" Then
            If startMacroOn = False Then General.endMacro()
            Exit Sub

        End If
Home:
        For Each ctr As Control In FormM.PanelBullpensHomeStatus.Controls
            ctr.ForeColor = Color.Gray
        Next
        FormM.LabelBullpensHomeStatusDel.ForeColor = Color.White
        FormM.LabelBullpensHomeStatusDel.Visible = False

        ' The home half repeats the away source order against the home files, labels and
        ' homeBullpen.
        homeBullpen = New Object(8, 0) {}

        If fExists(thPath & "user\game_data\" & gameID & "\customBullpenHome.txt") Then
            importTextFile(thPath & "user\game_data\" & gameID & "\customBullpenHome.txt", False)
            For d = 0 To 8
                homeBullpen(d, 0) = dataArray(d, 0)
            Next
            FormM.LabelBullpensHomeStatusCust.ForeColor = Color.LightGray
            FormM.LabelBullpensHomeStatusDel.Visible = True

        ElseIf gameType = "S" Then
            ' As for the away side, spring games fill every home slot with the sentinel.
            For d = 0 To 8
                homeBullpen(d, 0) = "999999"
            Next
            FormM.LabelBullpensHomeStatusDef.ForeColor = Color.LightGray

        ElseIf fExists(thPath & "data\bullpens\" & homeTeamShort & ".txt") Then
            ' The home team's bullpen file supplies slots 0 to 8 from rows 0 to 8.
            importTextFile(thPath & "data\bullpens\" & homeTeamShort & ".txt", False)
            For d = 0 To 8
                homeBullpen(d, 0) = dataArray(d, 0)
            Next
            FormM.LabelBullpensHomeStatusDef.ForeColor = Color.LightGray
        End If

FillBuH:
        FormM.LabelBullpensHomeTeam.Text = UCase(desTeams(homeTeamRow, 1))
        FormM.LabelBullpensHomeBorder.BackColor = Color.FromArgb(255, teamColors(homeTeamRow, 1), teamColors(homeTeamRow, 2), teamColors(homeTeamRow, 3))

        statLab = {"Pos", "Pitcher", "IP", "SO", "WHIP", "HR"}
        statCol = {27, 120, 42, 42, 48, 42}
        ' A fresh array keeps away values out of the home grid.
        lvA = New Object(6, 5) {}

        For d = 0 To 6
            If d < 4 Then
                lvA(d, 0) = "RP"
            ElseIf d > 3 AndAlso d < 6 Then
                lvA(d, 0) = "SU"
            Else
                lvA(d, 0) = "CL"
            End If

            r = General.findMatchArr(allPitchers, homeBullpen(d + 1, 0), 0, 0, False)
            If r > 0 Then
                lvA(d, 1) = allPitchers(r, 3)
            Else
                lvA(d, 1) = UCase(homeTeamShort) & " pitcher"
            End If
            r = General.findMatchArr(allPitchersSeasonStats, homeBullpen(d + 1, 0), 0, 0, False)
            ' Same type-matching chain and WHIP rule as the away grid, keyed on homeBullpen slots
            ' 1 to 7.
            If r = UBound(allPitchersSeasonStats) AndAlso allPitchersSeasonStats(r, 1) = gameType Then
                lvA(d, 2) = Math.Round(CDbl(allPitchersSeasonStats(r, 53)), 1)
                lvA(d, 3) = CInt(allPitchersSeasonStats(r, 11))
                If CInt(allPitchersSeasonStats(r, 53)) > 0 Then
                    lvA(d, 4) = Math.Round((CInt(allPitchersSeasonStats(r, 3)) + CInt(allPitchersSeasonStats(r, 8))) / CDbl(allPitchersSeasonStats(r, 53)), 2)
                Else
                    lvA(d, 4) = 0
                End If
                lvA(d, 5) = CInt(allPitchersSeasonStats(r, 7))

            ElseIf r > 0 AndAlso allPitchersSeasonStats(r, 1) = gameType Then
                lvA(d, 2) = Math.Round(CDbl(allPitchersSeasonStats(r, 53)), 1)
                lvA(d, 3) = CInt(allPitchersSeasonStats(r, 11))
                If CInt(allPitchersSeasonStats(r, 53)) > 0 Then
                    lvA(d, 4) = Math.Round((CInt(allPitchersSeasonStats(r, 3)) + CInt(allPitchersSeasonStats(r, 8))) / CDbl(allPitchersSeasonStats(r, 53)), 2)
                Else
                    lvA(d, 4) = 0
                End If
                lvA(d, 5) = CInt(allPitchersSeasonStats(r, 7))

            ElseIf r > 0 AndAlso r < UBound(allPitchersSeasonStats) AndAlso allPitchersSeasonStats(r + 1, 1) = gameType AndAlso allPitchersSeasonStats(r + 1, 0) =
                    homeBullpen(d + 1, 0) Then
                lvA(d, 2) = Math.Round(CDbl(allPitchersSeasonStats(r + 1, 53)), 1)
                lvA(d, 3) = CInt(allPitchersSeasonStats(r + 1, 11))
                If CInt(allPitchersSeasonStats(r + 1, 53)) > 0 Then
                    lvA(d, 4) = Math.Round((CInt(allPitchersSeasonStats(r + 1, 3)) + CInt(allPitchersSeasonStats(r + 1, 8))) / CDbl(allPitchersSeasonStats(r + 1, 53)), 2)
                Else
                    lvA(d, 4) = 0
                End If
                lvA(d, 5) = CInt(allPitchersSeasonStats(r + 1, 7))

            ElseIf r > 0 AndAlso gameType <> "S" And allPitchersSeasonStats(r, 1) = "R" Then
                lvA(d, 2) = Math.Round(CDbl(allPitchersSeasonStats(r, 53)), 1)
                lvA(d, 3) = CInt(allPitchersSeasonStats(r, 11))
                If CInt(allPitchersSeasonStats(r, 53)) > 0 Then
                    lvA(d, 4) = Math.Round((CInt(allPitchersSeasonStats(r, 3)) + CInt(allPitchersSeasonStats(r, 8))) / CDbl(allPitchersSeasonStats(r, 53)), 2)
                Else
                    lvA(d, 4) = 0
                End If
                lvA(d, 5) = CInt(allPitchersSeasonStats(r, 7))

            ElseIf r > 0 AndAlso r < UBound(allPitchersSeasonStats) AndAlso gameType <> "S" And allPitchersSeasonStats(r + 1, 1) = "R" _
                AndAlso allPitchersSeasonStats(r + 1, 0) = homeBullpen(d + 1, 0) Then
                lvA(d, 2) = Math.Round(CDbl(allPitchersSeasonStats(r + 1, 53)), 1)
                lvA(d, 3) = CInt(allPitchersSeasonStats(r + 1, 11))
                If CInt(allPitchersSeasonStats(r + 1, 53)) > 0 Then
                    lvA(d, 4) = Math.Round((CInt(allPitchersSeasonStats(r + 1, 3)) + CInt(allPitchersSeasonStats(r + 1, 8))) / CDbl(allPitchersSeasonStats(r + 1, 53)), 2)
                Else
                    lvA(d, 4) = 0
                End If
                lvA(d, 5) = CInt(allPitchersSeasonStats(r + 1, 7))

            Else
                For t = 2 To 5
                    lvA(d, t) = 0
                Next
            End If
        Next

        General.lvAddElements(FormMain.ListViewBullpensHomeStats, statLab, lvA, False, 0, True, statCol)

        ' Both branches close the macro under the same flag; clearing FormM only drops the local
        ' reference.
        If arg1 = "home" Then
            If startMacroOn = False Then General.endMacro()
        Else
            FormM = Nothing
            If startMacroOn = False Then General.endMacro()
        End If

    End Sub


End Module
