''' <summary>
''' Refreshes the main form's game panels for whichever schedule row the date and the game combo box
''' point at. gameChangeEvents finds that row and, only when the game ID differs from the previous
''' one, runs the refresh routines inside a startMacro/endMacro bracket with gameChange set.
''' gcSelectedGame reads schedule, desTeams, umpires and per-game files under
''' user\game_data\&lt;gameID&gt;, and fills the header, weather, umpire, team,
''' simulation-probability, market-odds, expected-value and last-ten panels. It also sets the
''' globals awayTeamRow, homeTeamRow, awayTeamShort, homeTeamShort and gameType, which gcPlayerInfo
''' and gcMatchupInfo read, so the call order matters. Every file read goes through importTextFile
''' into the shared global dataArray, which each read replaces, so each value must be used before
''' the next import.
''' </summary>
Module ModuleGcGeneral

    ''' <summary>
    ''' Picks the selected game and refreshes the display. The row is the first schedule row whose
    ''' column 1 matches gameDate, plus the combo box index. That relies on one date's games sitting
    ''' in consecutive rows, in combo box order: a date found at row 120 with index 2 selects row
    ''' 122.
    ''' </summary>
    Public Sub gameChangeEvents()
        ' The previous ID is kept so that reselecting the game already shown does no refresh at
        ' all.
        Dim gameIDtemp = gameID
        gameRow = General.findMatchArr(schedule, gameDate, 1, 0, False) + FormMain.ComboBoxSchedule.SelectedIndex
        gameID = schedule(gameRow, 0)
        ' Without a change of ID nothing below runs, so per-game files that changed on disk are
        ' only read again through another path or another game.
        If gameID <> gameIDtemp Then
            ' startMacroOn is raised before startMacro and lowered only after endMacro, so every
            ' refresh call below runs inside one bracket.
            startMacroOn = True
            General.startMacro()

            ' gameChange stays True for the whole refresh sequence and is reset to False right
            ' after it, so code reached from these calls can tell a game switch from other
            ' updates.
            gameChange = True

            ' gcSelectedGame must run first because it sets the team rows and short names used by
            ' the later calls. gcPlayerInfo and gcMatchupInfo then read the pitcher, lineup and
            ' bullpen globals that the three calls before them receive an empty string for.
            gcSelectedGame()
            gcStartingPitchers("")
            gcLineups("")
            gcBullpens("")
            gcPlayerInfo()
            gcMatchupInfo()

            gameChange = False

            startMacroOn = False
            General.endMacro()
        End If
    End Sub


    ''' <summary>
    ''' Fills every game-specific panel of FormMain for the row in gameRow. It assumes gameRow and
    ''' gameID were already set, as gameChangeEvents does. The sections run top to bottom, and many
    ''' of them re-import a file just before use because dataArray is shared.
    ''' </summary>
    Public Sub gcSelectedGame()
        Dim row As Integer
        Dim tempHcap As Double, ouLine As Double

        ' Creates the game's data folder. Any error, for example a folder that already exists, is
        ' ignored only for this one call, and error handling returns to normal right after.
        On Error Resume Next
        MkDir(thPath & "user\game_data\" & schedule(gameRow, 0))
        On Error GoTo 0

        ' Column 6 of the schedule holds the away team and column 7 the home team. Both are
        ' matched against desTeams column 0, so awayTeamShort ends up equal to the schedule value
        ' itself.
        awayTeamRow = General.findMatchArr(desTeams, schedule(gameRow, 6), 0, 0, False)
        homeTeamRow = General.findMatchArr(desTeams, schedule(gameRow, 7), 0, 0, False)
        awayTeamShort = desTeams(awayTeamRow, 0)
        homeTeamShort = desTeams(homeTeamRow, 0)
        ' gameType "S" and "R" get their own labels. Any other value is shown as playoffs.
        gameType = schedule(gameRow, 4)

        With FormMain
            .LabelMatchup.Text = desTeams(awayTeamRow, 1) & " at " & desTeams(homeTeamRow, 1)
            ' The time is formatted h:mm and any "." is turned into ":", so locales that use a dot
            ' as time separator still show a colon. The date comes from an Excel-style serial in
            ' column 1.
            .LabelMatchupDateTime.Text = Replace(Format(TimeValue(schedule(gameRow, 2)), "h:mm"), ".", ":") & ", " & General.xlDateToDate(schedule(gameRow, 1), "d MMMM, yyyy")

            Dim tempHcapStr As String
            ' The park value is stored around 100. For example, 108 gives 0.08 and "+8%", 95 gives
            ' -0.05 and "-5%", and exactly 100 falls to the plain "0%" branch.
            If desTeams(homeTeamRow, 8) > 100 Then
                tempHcapStr = Format((desTeams(homeTeamRow, 8) - 100) / 100, "+0%")
            Else
                tempHcapStr = Format((desTeams(homeTeamRow, 8) - 100) / 100, "0%")
            End If

            ' Spring games hide the park factor. The other types keep a "Weather: N/A" placeholder
            ' that the weather branch may replace further down.
            If gameType = "S" Then
                .LabelBallpark.Text = "Spring Training Ballpark"
                .LabelSeries.Text = "Spring Training"
            Else
                If gameType = "R" Then
                    .LabelBallpark.Text = desTeams(homeTeamRow, 6) & ", Park Factor: " & tempHcapStr & ", Weather: " & "N/A"
                    .LabelSeries.Text = "Regular Season"
                Else
                    .LabelBallpark.Text = desTeams(homeTeamRow, 6) & ", Park Factor: " & tempHcapStr & ", Weather: " & "N/A"
                    .LabelSeries.Text = "Playoffs"
                End If
            End If

            ' The weather entry for this game is indexed by position. Index 0 is the roof text, 1
            ' the forecast, 2 and 3 the two temperature texts, 4 the wind, 5 and 6 picture paths,
            ' and 7 the text that replaces "N/A" in the ballpark line.
            Dim tempWx = weather(gameID)

            ' The roof label is shown only when the entry has roof text, so an empty value hides
            ' it.
            If tempWx(0) <> "" Then
                .LabelRoof.Text = tempWx(0)
                .LabelRoof.Visible = True
            Else
                .LabelRoof.Visible = False
            End If

            'If weather is available
            If tempWx(1) <> "" Then
                ' A non-empty forecast is the sign that weather data exists. All weather controls
                ' are then filled from the entry.
                .PanelWeather.Visible = True
                .LabelForecast.Text = tempWx(1)
                .PictureBoxWeather1.Visible = True
                General.showPicture(.PictureBoxWeather1, tempWx(5))
                .LabelTemp1.Text = tempWx(2)
                .LabelTemp2.Text = tempWx(3)
                ' LabelTemp2 is placed at LabelTemp1's current right edge, so this must follow the
                ' assignment of LabelTemp1's text.
                .LabelTemp2.Left = .LabelTemp1.Left + .LabelTemp1.Width

                ' The second picture is loaded only when a path exists. Its visibility, though,
                ' follows the wind text checked next.
                If tempWx(6) <> "" Then
                    General.showPicture(.PictureBoxWeather2, tempWx(6))
                End If

                If tempWx(4) <> "" Then
                    .LabelWind.Text = tempWx(4)
                    .PictureBoxWeather2.Visible = True
                Else
                    .LabelWind.Text = "wind N/A"
                    .PictureBoxWeather2.Visible = False
                End If

                If gameType = "S" Then
                    .LabelBallpark.Text = "Spring Training Ballpark"
                Else
                    ' "N/A" becomes the weather text, then "+0" becomes "0". A park value such as
                    ' 100.4 formats as "+0%", and this makes it show as "0%".
                    .LabelBallpark.Text = Replace(Replace(.LabelBallpark.Text, "N/A", tempWx(7)), "+0", "0")
                End If
            Else
                ' Without weather, the panel is hidden and every text falls back to "N/A".
                ' Non-spring games show desTeams column 7 of the home team as a rounded Fahrenheit
                ' figure, for example 72.4 shows "(72 F)".
                .PanelWeather.Visible = False
                .LabelForecast.Text = "forecast N/A"
                .PictureBoxWeather1.Visible = False
                .LabelTemp1.Text = "N/A"
                If gameType = "S" Then
                    .LabelTemp2.Text = "(N/A)"
                Else
                    .LabelTemp2.Text = "(" & Format(desTeams(homeTeamRow, 7), "0") & " F)"
                End If
                .LabelTemp2.Left = .LabelTemp1.Left + .LabelTemp1.Width
                .LabelWind.Text = "wind N/A"
                .PictureBoxWeather2.Visible = False
            End If

            ' The help label follows the ballpark text at a 6-pixel gap, so it moves whenever that
            ' text changes length.
            .LabelBallparkQuestion.Left = .LabelBallpark.Left + .LabelBallpark.Width + 6

            ' Every status label starts gray. The branches below re-colour only the label or
            ' labels that apply to this game.
            For Each cntrl As Control In .PanelUmpireStatus.Controls
                cntrl.ForeColor = Color.Gray
            Next

            ' umpirePick and umpireOverUnderLine end up as the strikeout and walk figures written
            ' into LabelUmpire2. umpirePickIndex stays 0 unless a lookup changes it.
            Dim umpirePick As Double, umpirePickIndex As Integer = 0, umpireOverUnderLine As Double = 0

            ' The presence of umpire.txt alone decides the CONFIRMED text. The custom label's left
            ' position moves with the length of that text.
            If fExists(thPath & "user\game_data\" & gameID & "\umpire.txt") Then
                .LabelUmpireStatusConf.Text = "CONFIRMED"
                .LabelUmpireStatusCust.Left = 72
            Else
                .LabelUmpireStatusConf.Text = "NOT CONFIRMED"
                .LabelUmpireStatusCust.Left = 96
            End If
            .LabelUmpireStatusDel.ForeColor = Color.White
            .LabelUmpireStatusDel.Visible = False
            ' The sources are taken in order of precedence: customUmpire.txt first, then
            ' umpire.txt, then the default row keyed "888888".
            If fExists(thPath & "user\game_data\" & gameID & "\customUmpire.txt") Then
                ' The custom file's first cell is matched against umpires column 0. The umpire.txt
                ' path below matches column 1 instead.
                importTextFile(thPath & "user\game_data\" & gameID & "\customUmpire.txt", False)
                umpirePickIndex = General.findMatchArr(umpires, dataArray(0, 0), 0, 0, False)
                umpire = umpires(umpirePickIndex, 0)

                ' Only an index above 0 fills the umpire text here, so a custom entry that
                ' resolves to row 0 leaves LabelUmpire2 as it was.
                If umpirePickIndex > 0 Then
                    umpirePick = umpires(umpirePickIndex, 6)
                    ' Column 6 is rescaled around 1. For example, 1.05 gives (0.05 × 76.02 +
                    ' 16.06) / 16.06 − 1 ≈ 0.237, shown as "24%". A value of 1 gives "0%", and
                    ' 0.98 gives about "-9%".
                    umpirePick = ((umpirePick - 1) * 38.01 * 2 + 16.06) / 16.06 - 1
                    umpireOverUnderLine = umpires(umpirePickIndex, 7)
                    ' The same rescaling with 6.2 in place of 16.06 applies to column 7. For
                    ' example, 1.02 gives (1.5204 + 6.2) / 6.2 − 1 ≈ 0.245, shown as "25%".
                    umpireOverUnderLine = ((umpireOverUnderLine - 1) * 38.01 * 2 + 6.2) / 6.2 - 1
                    .LabelUmpire2.Text = umpires(umpirePickIndex, 1) & ", Strikeouts: " & Format(umpirePick, "0%") & ", Walks: " & Format(umpireOverUnderLine, "0%")
                End If
                ' A custom pick highlights the custom status and shows the delete label, which was
                ' hidden and reset to white just above.
                .LabelUmpireStatusCust.ForeColor = Color.LightGray
                .LabelUmpireStatusDel.Visible = True
            Else
                If fExists(thPath & "user\game_data\" & gameID & "\umpire.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\umpire.txt", False)
                    ' The confirmed file holds a name matched against column 1. An index of 0 is
                    ' accepted only when the name really equals row 0's name, because 0 also comes
                    ' back when nothing matches.
                    umpirePickIndex = General.findMatchArr(umpires, dataArray(0, 0), 1, 0, False)
                    If umpirePickIndex > 0 Or dataArray(0, 0) = umpires(0, 1) Then
                        umpire = umpires(umpirePickIndex, 0)
                        umpirePick = umpires(umpirePickIndex, 6)
                        umpirePick = ((umpirePick - 1) * 38.01 * 2 + 16.06) / 16.06 - 1
                        umpireOverUnderLine = umpires(umpirePickIndex, 7)
                        umpireOverUnderLine = ((umpireOverUnderLine - 1) * 38.01 * 2 + 6.2) / 6.2 - 1
                        .LabelUmpire2.Text = umpires(umpirePickIndex, 1) & ", Strikeouts: " & Format(umpirePick, "0%") & ", Walks: " & Format(umpireOverUnderLine, "0%")
                    Else
                        ' A name that cannot be found jumps to the default lookup at cont, so the
                        ' display falls back as if no file existed. The CONFIRMED text set earlier
                        ' stays.
                        GoTo cont
                    End If
                    .LabelUmpireStatusConf.Text = "CONFIRMED"
                    .LabelUmpireStatusConf.ForeColor = Color.LightGray
                    .LabelUmpireStatusCust.Left = 72
                Else
cont:
                    ' The fallback row is the one whose column 0 equals "888888". umpire is set
                    ' even when the index is 0, but the text is only refreshed for an index above
                    ' 0.
                    umpirePickIndex = General.findMatchArr(umpires, "888888", 0, 0, False)
                    umpire = umpires(umpirePickIndex, 0)
                    If umpirePickIndex > 0 Then
                        umpirePick = umpires(umpirePickIndex, 6)
                        umpirePick = ((umpirePick - 1) * 38.01 * 2 + 16.06) / 16.06 - 1
                        umpireOverUnderLine = umpires(umpirePickIndex, 7)
                        umpireOverUnderLine = ((umpireOverUnderLine - 1) * 38.01 * 2 + 6.2) / 6.2 - 1
                        .LabelUmpire2.Text = umpires(umpirePickIndex, 1) & ", Strikeouts: " & Format(umpirePick, "0%") & ", Walks: " & Format(umpireOverUnderLine, "0%")
                    End If
                    .LabelUmpireStatusConf.ForeColor = Color.LightGray
                End If

            End If


            ' The combo box index is the row of umpire in umpires column 0, so the combo box items
            ' must be in the same order as the umpires rows.
            Dim temp5 As Integer = General.findMatchArr(umpires, umpire, 0, 0, False)
            .ComboBoxUmpires.SelectedIndex = temp5

            ' Like the ballpark help label, this one follows the umpire text with a 6-pixel gap.
            .LabelUmpireQuestion.Left = .LabelUmpire2.Left + .LabelUmpire2.Width + 6

            ' simTime.txt marks a finished simulation. The team sections and the probability
            ' section below each repeat this same check before reading sim files.
            If fExists(thPath & "user\game_data\" & gameID & "\simTime.txt") Then

                importTextFile(thPath & "user\game_data\" & gameID & "\simTime.txt", False)

                ' The first cell is an Excel-style serial: the integer part becomes the date and
                ' the fraction the time. For example, a fraction of 0.75 is 18:00.
                .LabelSimTime.Text = "Matchup simulated " & General.xlDateToDate(Math.Floor(dataArray(0, 0)), "shortDate") & " " & Format(General.xlDateToDate(dataArray(0, 0) - Math.Floor(dataArray(0, 0)), "shortTime"), "")
                .PanelSpAway2.Visible = True
                .PanelSpHome2.Visible = True
            Else
                .LabelSimTime.Text = "Matchup not simulated"
                .PanelSpAway2.Visible = False
                .PanelSpHome2.Visible = False
            End If


            'AWAY TEAM
            General.showPicture(.PictureBoxAway, thPath & "pictures\logos\" & awayTeamShort & ".png")
            .LabelTeamAway.Text = desTeams(awayTeamRow, 1)
            .LabelTeamAway2.Text = UCase(desTeams(awayTeamRow, 2))
            .LabelSpTeamAway.Text = UCase(awayTeamShort)

            ' teamColors is indexed by the same row as desTeams, with columns 1 to 3 as red, green
            ' and blue, so the two arrays must stay row-aligned.
            .LabelTeamColorAway.BackColor = Color.FromArgb(255, teamColors(awayTeamRow, 1), teamColors(awayTeamRow, 2), teamColors(awayTeamRow, 3))

            ' The existence of the away lineup file alone decides YES or NO. Its content is not
            ' read here.
            If fExists(thPath & "user\game_data\" & gameID & "\simConfLineupsAway.txt") Then
                .LabelConfLineupAway2.Text = "YES"
            Else
                .LabelConfLineupAway2.Text = "NO"
            End If

            Dim sumOPS As Double

            If fExists(thPath & "user\game_data\" & gameID & "\simTime.txt") Then
                ' In simPitAway.txt, row 1 is the starting pitcher (name in column 0, with columns
                ' 10, 14 and 8 shown as IP, FIP and K). Rows from 2 onward feed the bullpen
                ' average.
                importTextFile(thPath & "user\game_data\" & gameID & "\simPitAway.txt", False)
                .LabelSpAway2.Text = dataArray(1, 0)
                ' Errors are ignored only for this statement. If CDbl cannot convert a cell, the
                ' label keeps its old text. Commas are turned into dots so decimal-comma locales
                ' show a dot.
                On Error Resume Next
                .LabelSpSimStatsAway.Text = Replace(Format(CDbl(dataArray(1, 10)), "0.0"), ",", ".") & " IP, " & Replace(Format(CDbl(dataArray(1, 14)), "0.00"), ",", ".") & " FIP, " & Replace(Format(CDbl(dataArray(1, 8)), "0.0"), ",", ".") & " K"
                On Error GoTo 0

                ' The reliever figure is an average of column 14 weighted by column 11. For
                ' example, 3.00 with weight 2 and 4.50 with weight 1 give 3.00 × 2/3 + 4.50 × 1/3
                ' = 3.50.
                Dim tempTotalIP As Double = 0

                For row = 2 To UBound(dataArray)
                    tempTotalIP = tempTotalIP + dataArray(row, 11)
                Next

                Dim tempFip As Double = 0

                For row = 2 To UBound(dataArray)
                    tempFip = tempFip + (dataArray(row, 14) * dataArray(row, 11)) / tempTotalIP
                Next

                .LabelRpEraAway2.Text = Format(tempFip, "0.00")

                ' simSpAway.txt's first cell is used as the picture file name. The picture box is
                ' hidden when no such file exists.
                importTextFile(thPath & "user\game_data\" & gameID & "\simSpAway.txt", False)

                If fExists(thPath & "pictures\players\small\" & dataArray(0, 0) & ".png") Then
                    .PictureBoxSpAway2.Visible = True
                    General.showPicture(.PictureBoxSpAway2, thPath & "pictures\players\small\" & dataArray(0, 0) & ".png")
                Else
                    .PictureBoxSpAway2.Visible = False
                End If

                ' sumOPS and tempTotalIP are reused for the batters, so they must be zeroed before
                ' the new sums.
                sumOPS = 0
                tempTotalIP = 0

                importTextFile(thPath & "user\game_data\" & gameID & "\simBatAway.txt", False)

                ' Batter rows start at 1 and use the same weighting: column 14 by column 11. For
                ' example, 0.800 with weight 4 and 0.700 with weight 1 give 0.780.
                For row = 1 To UBound(dataArray)
                    tempTotalIP = tempTotalIP + dataArray(row, 11)
                Next

                For row = 1 To UBound(dataArray)
                    sumOPS = sumOPS + (dataArray(row, 14) * dataArray(row, 11)) / tempTotalIP
                Next

                .LabelOpsAway2.Text = Format(sumOPS, "0.000")
            Else
                ' Without a simulation, every sim figure shows "-" and the starter picture is
                ' hidden.
                .LabelSpAway2.Text = "-"
                .LabelSpSimStatsAway.Text = "-"
                .LabelRpEraAway2.Text = "-"
                .LabelOpsAway2.Text = "-"
                .PictureBoxSpAway2.Visible = False
            End If

            'HOME TEAM
            General.showPicture(.PictureBoxHome, thPath & "pictures\logos\" & homeTeamShort & ".png")
            .LabelTeamHome.Text = desTeams(homeTeamRow, 1)
            .LabelTeamHome2.Text = UCase(desTeams(homeTeamRow, 2))
            .LabelSpTeamHome.Text = UCase(homeTeamShort)

            .LabelTeamColorHome.BackColor = Color.FromArgb(255, teamColors(homeTeamRow, 1), teamColors(homeTeamRow, 2), teamColors(homeTeamRow, 3))

            If fExists(thPath & "user\game_data\" & gameID & "\simConfLineupsHome.txt") Then
                .LabelConfLineupHome2.Text = "YES"
            Else
                .LabelConfLineupHome2.Text = "NO"
            End If

            ' The home side repeats the away steps with the Home files: the starter from row 1 of
            ' simPitHome.txt, relievers from row 2, and batters from row 1 of simBatHome.txt.
            If fExists(thPath & "user\game_data\" & gameID & "\simTime.txt") Then

                importTextFile(thPath & "user\game_data\" & gameID & "\simPitHome.txt", False)
                .LabelSpHome2.Text = dataArray(1, 0)
                On Error Resume Next
                .LabelSpSimStatsHome.Text = Replace(Format(CDbl(dataArray(1, 10)), "0.0"), ",", ".") & " IP, " & Replace(Format(CDbl(dataArray(1, 14)), "0.00"), ",", ".") & " FIP, " & Replace(Format(CDbl(dataArray(1, 8)), "0.0"), ",", ".") & " K"
                On Error GoTo 0

                sumOPS = 0

                Dim tempFip As Double = 0
                Dim tempTotalIP As Double = 0

                For row = 2 To UBound(dataArray)
                    tempTotalIP = tempTotalIP + dataArray(row, 11)
                Next

                For row = 2 To UBound(dataArray)
                    tempFip = tempFip + (dataArray(row, 14) * dataArray(row, 11)) / tempTotalIP
                Next

                .LabelRpEraHome2.Text = Format(tempFip, "0.00")

                importTextFile(thPath & "user\game_data\" & gameID & "\simSpHome.txt", False)

                If fExists(thPath & "pictures\players\small\" & dataArray(0, 0) & ".png") Then
                    .PictureBoxSpHome2.Visible = True
                    General.showPicture(.PictureBoxSpHome2, thPath & "pictures\players\small\" & dataArray(0, 0) & ".png")
                Else
                    .PictureBoxSpHome2.Visible = False
                End If

                sumOPS = 0

                ' sumIp plays the part tempTotalIP plays on the away side, namely the total of
                ' column 11 over the batter rows.
                Dim sumIp As Double = 0

                importTextFile(thPath & "user\game_data\" & gameID & "\simBatHome.txt", False)

                For row = 1 To UBound(dataArray)
                    sumIp = sumIp + dataArray(row, 11)
                Next

                For row = 1 To UBound(dataArray)
                    sumOPS = sumOPS + (dataArray(row, 14) * dataArray(row, 11)) / sumIp
                Next

                .LabelOpsHome2.Text = Format(sumOPS, "0.000")
            Else
                .LabelSpHome2.Text = "-"
                .LabelSpSimStatsHome.Text = "-"
                .LabelRpEraHome2.Text = "-"
                .LabelOpsHome2.Text = "-"
                .PictureBoxSpHome2.Visible = False
            End If

            ' All six probabilities start at 0, and every expected-value block below runs only for
            ' a probability above 0. So without a simulation, only the market odds and lines are
            ' filled in.
            Dim pAway As Double = 0, pHome As Double = 0, pHcpAway As Double = 0, pHcpHome As Double = 0, pUnder As Double = 0, pOver As Double = 0

            If fExists(thPath & "user\game_data\" & gameID & "\simTime.txt") Then

                'ML PROBS
                importTextFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", False)

                ' pHome is computed from the score matrix now held in dataArray. pAway is its
                ' complement, so whatever pHome leaves out counts toward the away side.
                pHome = ModuleTH.pHome(dataArray)
                pAway = 1 - pHome
                FormMain.LabelMlProbAway.Text = Format(pAway, "0 %")
                FormMain.LabelMlProbHome.Text = Format(pHome, "0 %")

                'RL PROBS
                If fExists(thPath & "user\game_data\" & gameID & "\pinRl.txt") Then
                    ' The last row of pinRl.txt gives the home handicap in column 3. When that
                    ' cell is empty, or the file is missing, the favourite gets −1.5: for example,
                    ' pHome 0.58 gives −1.5 and pHome 0.45 gives +1.5.
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinRl.txt", False)
                    If CStr(dataArray(UBound(dataArray), 3)) <> "" Then
                        tempHcap = dataArray(UBound(dataArray), 3)
                    Else
                        If pHome > 0.5 Then
                            tempHcap = -1.5
                        Else
                            tempHcap = 1.5
                        End If
                    End If
                    ' The pinRl import replaced the score matrix in dataArray, and pHcpHome needs
                    ' the matrix, so it is read again here. The else branch never imported pinRl,
                    ' so the matrix is still loaded there.
                    importTextFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", False)
                Else
                    If pHome > 0.5 Then
                        tempHcap = -1.5
                    Else
                        tempHcap = 1.5
                    End If
                End If

                ' The home run-line chance for tempHcap comes from the matrix. The away side again
                ' takes the complement.
                pHcpHome = ModuleTH.pHcpHome(dataArray, tempHcap)
                pHcpAway = 1 - pHcpHome

                .TrackBarSpread.Enabled = True
                ' A home handicap of +1.5 shows away "-1.5", home "+1.5" and puts the spread track
                ' bar at −1. A negative handicap mirrors the signs and puts it at 2.
                If tempHcap > 0 Then
                    .LabelRlAway.Text = -1 * tempHcap
                    .LabelRlHome.Text = "+" & tempHcap
                    .TrackBarSpread.Value = -1
                Else
                    .LabelRlAway.Text = "+" & -1 * tempHcap
                    .LabelRlHome.Text = tempHcap
                    .TrackBarSpread.Value = 2
                End If

                .LabelRlProbAway.Text = Format(pHcpAway, "0 %")
                .LabelRlProbHome.Text = Format(pHcpHome, "0 %")

                'TOT PROBS
                Dim r = rpg(dataArray)

                ' The last row of pinTot.txt holds the total line in column 1. The derived line is
                ' rounded to the nearest half run: an expected 8.7 gives 17.4, then 17, then 8.5,
                ' while 8.75 gives 17.5, which rounds away from zero to 18, then 9.0.
                If fExists(thPath & "user\game_data\" & gameID & "\pinTot.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinTot.txt", False)
                    If CStr(dataArray(UBound(dataArray), 1)) <> "" Then
                        ouLine = dataArray(UBound(dataArray), 1)
                    Else
                        ouLine = 2 * ((r(0) + r(1)) / r(2))
                        ouLine = Math.Round(ouLine, MidpointRounding.AwayFromZero) / 2
                    End If
                    ' The score matrix is read again because the pinTot import replaced it and
                    ' pOver needs it.
                    importTextFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", False)
                Else
                    ouLine = 2 * ((r(0) + r(1)) / r(2))
                    ouLine = Math.Round(ouLine, MidpointRounding.AwayFromZero) / 2
                End If
                pOver = ModuleTH.pOver(dataArray, ouLine)
                pUnder = 1 - pOver

                ' Both total labels show the same line, rounded to one decimal.
                .LabelTotUnder.Text = "U" & Math.Round(ouLine, 1)
                .LabelTotOver.Text = "O" & Math.Round(ouLine, 1)

                .TrackBarTotals.Enabled = True
                .TrackBarTotals.Value = 0

                .LabelTotProbUnder.Text = Format(pUnder, "0 %")
                .LabelTotProbOver.Text = Format(pOver, "0 %")

                ' r(0) and r(1) divided by r(2) give each side's runs per game, for example 45
                ' over 10 gives "4.5".
                .LabelRPGAway2.Text = Format(r(0) / r(2), "0.0")
                .LabelRPGHome2.Text = Format(r(1) / r(2), "0.0")
            Else
                ' Without a simulation, the probabilities show "-". Both track bars are reset
                ' (spread to 3, totals to 0) and disabled.
                .LabelMlProbAway.Text = "-"
                .LabelMlProbHome.Text = "-"
                .LabelRlAway.Text = "-"
                .LabelRlHome.Text = "-"
                .TrackBarSpread.Value = 3
                .TrackBarSpread.Enabled = False
                .LabelRlProbAway.Text = "-"
                .LabelRlProbHome.Text = "-"
                .LabelTotUnder.Text = "-"
                .LabelTotOver.Text = "-"
                .TrackBarTotals.Value = 0
                .TrackBarTotals.Enabled = False
                .LabelTotProbUnder.Text = "-"
                .LabelTotProbOver.Text = "-"
                .LabelRPGAway2.Text = "-"
                .LabelRPGHome2.Text = "-"
            End If

            ' Before the market section, every label in PanelMl whose name holds "Label" and
            ' "Away" or "Home" is set to "-". That way values left from the previous game do not
            ' survive where the blocks below have nothing to write.
            For Each cntrl As Control In .PanelMl.Controls
                If InStr(1, cntrl.Name, "Label") > 0 Then
                    If InStr(1, cntrl.Name, "Away") > 0 Or InStr(1, cntrl.Name, "Home") > 0 Then
                        cntrl.Text = "-"
                    End If
                End If
            Next

            ' The expected-value bars go back to silver and 30 pixels, the width the bar formula
            ' below gives for an expected value of exactly 1.
            .PanelMlEvAway3.BackColor = Color.Silver
            .PanelMlEvAway3.Width = 30
            .LabelMlEvAway.Text = ""
            .PanelMlEvHome3.BackColor = Color.Silver
            .PanelMlEvHome3.Width = 30
            .LabelMlEvHome.Text = ""

            'setting RL labels =  "-" before new event values are calculated
            For Each cntrl As Control In .PanelRl.Controls
                If InStr(1, cntrl.Name, "Label") > 0 Then
                    If InStr(1, cntrl.Name, "Away") > 0 Or InStr(1, cntrl.Name, "Home") > 0 Then
                        cntrl.Text = "-"
                    End If
                End If
            Next

            .PanelRlEvAway3.BackColor = Color.Silver
            .PanelRlEvAway3.Width = 30
            .LabelRlEvAway.Text = ""
            .PanelRlEvHome3.BackColor = Color.Silver
            .PanelRlEvHome3.Width = 30
            .LabelRlEvHome.Text = ""

            For Each cntrl As Control In .PanelTot.Controls
                If InStr(1, cntrl.Name, "Label") > 0 Then
                    If InStr(1, cntrl.Name, "Under") > 0 Or InStr(1, cntrl.Name, "Over") > 0 Then
                        cntrl.Text = "-"
                    End If
                End If
            Next

            .PanelTotEvUnder3.BackColor = Color.Silver
            .PanelTotEvUnder3.Width = 30
            .LabelTotEvUnder.Text = ""
            .PanelTotEvOver3.BackColor = Color.Silver
            .PanelTotEvOver3.Width = 30
            .LabelTotEvOver.Text = ""

            'Event away
            'ML

            Dim mlEventAway As Double = 0
            Dim rlEventAway As Double = 0
            Dim totEventUnder As Double = 0

            .LabelMlTeamAway.Text = UCase(awayTeamShort)

            ' The percentage is written only when a simulation supplied a probability, so
            ' otherwise the reset "-" stays.
            If pAway > 0 Then
                .LabelMlProbAway2.Text = Format(pAway, "0%")
            End If

            ' Moneyline odds come from the last row of pinMl.txt. An empty cell leaves the odds
            ' label at its reset value.
            If fExists(thPath & "user\game_data\" & gameID & "\pinMl.txt") Then
                importTextFile(thPath & "user\game_data\" & gameID & "\pinMl.txt", False)
                If CStr(dataArray(UBound(dataArray), 1)) <> "" Then
                    ' pinMl column 1 holds away odds and column 2 home odds, in US format. A
                    ' positive US number gets an explicit "+"; in the other format the UsToEur
                    ' value is shown to three decimals.
                    If oddsFormat = "US" Then
                        If dataArray(UBound(dataArray), 1) > 0 Then
                            .LabelMlOddsAway.Text = "+" & dataArray(UBound(dataArray), 1)
                        Else
                            .LabelMlOddsAway.Text = dataArray(UBound(dataArray), 1)
                        End If
                    Else
                        .LabelMlOddsAway.Text = Format(UsToEur(dataArray(UBound(dataArray), 1)), "0.000")
                    End If
                End If
            End If

            ' Each block imports its file again rather than relying on what the previous block
            ' left in dataArray, so a block can be moved or removed without breaking the others.
            If pAway > 0 Then
                If fExists(thPath & "user\game_data\" & gameID & "\pinMl.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinMl.txt", False)
                    If CStr(dataArray(UBound(dataArray), 1)) <> "" Then
                        ' The expected value is the decimal price times the model probability. For
                        ' example, if UsToEur gives 2.50 and pAway is 0.44, the result is 1.10.
                        mlEventAway = UsToEur(dataArray(UBound(dataArray), 1)) / (1 / pAway)
                        .LabelMlEvAway.Text = Format(mlEventAway, "0.00")
                        ' The bar width is (EV − 1) × 100 + 30, kept within 23 to 58. An EV of
                        ' 1.10 gives 40, 1.40 gives 70 capped at 58, and 0.90 gives 20 raised to
                        ' 23. Green means above 1; exactly 1 or lower is red.
                        .PanelMlEvAway3.Width = Math.Min(Math.Max((mlEventAway - 1) * 100 + 30, 23), 58)
                        If mlEventAway > 1 Then
                            .PanelMlEvAway3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            .PanelMlEvAway3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If
                    End If
                End If
            End If



            'Event home
            'ML

            Dim mlEventHome As Double = 0
            Dim rlEventHome As Double = 0
            Dim totEventOver As Double = 0
            ' The home moneyline steps mirror the away ones, with pHome and column 2 of pinMl.txt.
            .LabelMlTeamHome.Text = UCase(homeTeamShort)

            If pHome > 0 Then
                .LabelMlProbHome2.Text = Format(pHome, "0%")
            End If

            If fExists(thPath & "user\game_data\" & gameID & "\pinMl.txt") Then
                importTextFile(thPath & "user\game_data\" & gameID & "\pinMl.txt", False)
                If CStr(dataArray(UBound(dataArray), 2)) <> "" Then
                    If oddsFormat = "US" Then
                        If dataArray(UBound(dataArray), 2) > 0 Then
                            .LabelMlOddsHome.Text = "+" & dataArray(UBound(dataArray), 2)
                        Else
                            .LabelMlOddsHome.Text = dataArray(UBound(dataArray), 2)
                        End If
                    Else
                        .LabelMlOddsHome.Text = Format(UsToEur(dataArray(UBound(dataArray), 2)), "0.000")
                    End If
                End If
            End If

            If pHome > 0 Then
                If fExists(thPath & "user\game_data\" & gameID & "\pinMl.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinMl.txt", False)
                    If CStr(dataArray(UBound(dataArray), 2)) <> "" Then
                        ' Same calculation as the away side: if UsToEur gives 1.60 and pHome is
                        ' 0.60, the result is 0.96, so the bar is 26 pixels wide and red.
                        mlEventHome = UsToEur(dataArray(UBound(dataArray), 2)) / (1 / pHome)
                        .LabelMlEvHome.Text = Format(mlEventHome, "0.00")
                        .PanelMlEvHome3.Width = Math.Min(Math.Max((mlEventHome - 1) * 100 + 30, 23), 58)
                        If mlEventHome > 1 Then
                            .PanelMlEvHome3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            .PanelMlEvHome3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If
                    End If
                End If
            End If

            'Event away
            'RL

            If pHcpAway > 0 Then
                ' The last row of pinRl.txt holds the away handicap in column 1, away odds in
                ' column 2, home handicap in column 3 and home odds in column 4. An empty handicap
                ' falls back to the line derived in the probability section. Without a simulation
                ' and without the file, the label keeps "-".
                If fExists(thPath & "user\game_data\" & gameID & "\pinRl.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinRl.txt", False)
                    If CStr(dataArray(UBound(dataArray), 1)) <> "" Then
                        ' A positive handicap gets an explicit "+" so both signs read alike. For
                        ' example, 1.5 shows "+1.5".
                        If dataArray(UBound(dataArray), 1) > 0 Then
                            .LabelRlHcpAway.Text = "+" & dataArray(UBound(dataArray), 1)
                        Else
                            .LabelRlHcpAway.Text = dataArray(UBound(dataArray), 1)
                        End If
                    Else
                        .LabelRlHcpAway.Text = .LabelRlAway.Text
                    End If
                Else
                    .LabelRlHcpAway.Text = .LabelRlAway.Text
                End If
                ' The run-line percentage appears only on the branch with a probability above 0.
                .LabelRlProbAway2.Text = Format(pHcpAway, "0%")
            Else
                If fExists(thPath & "user\game_data\" & gameID & "\pinRl.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinRl.txt", False)
                    If CStr(dataArray(UBound(dataArray), 1)) <> "" Then
                        If dataArray(UBound(dataArray), 1) > 0 Then
                            .LabelRlHcpAway.Text = "+" & dataArray(UBound(dataArray), 1)
                        Else
                            .LabelRlHcpAway.Text = dataArray(UBound(dataArray), 1)
                        End If
                    Else
                        .LabelRlHcpAway.Text = .LabelRlAway.Text
                    End If
                End If
            End If

            ' The away run-line odds come from column 2, shown in US style with a sign, or
            ' converted by UsToEur to three decimals in the other format.
            If fExists(thPath & "user\game_data\" & gameID & "\pinRl.txt") Then
                importTextFile(thPath & "user\game_data\" & gameID & "\pinRl.txt", False)
                If CStr(dataArray(UBound(dataArray), 2)) <> "" Then
                    If oddsFormat = "US" Then
                        If dataArray(UBound(dataArray), 2) > 0 Then
                            .LabelRlOddsAway.Text = "+" & dataArray(UBound(dataArray), 2)
                        Else
                            .LabelRlOddsAway.Text = dataArray(UBound(dataArray), 2)
                        End If
                    Else
                        .LabelRlOddsAway.Text = Format(UsToEur(dataArray(UBound(dataArray), 2)), "0.000")
                    End If
                End If
            End If

            If pHcpAway > 0 Then
                If fExists(thPath & "user\game_data\" & gameID & "\pinRl.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinRl.txt", False)
                    If CStr(dataArray(UBound(dataArray), 2)) <> "" Then
                        ' Uses the same formula and bar rules as the moneyline, but with the
                        ' handicap probability pHcpAway.
                        rlEventAway = UsToEur(dataArray(UBound(dataArray), 2)) / (1 / pHcpAway)
                        .LabelRlEvAway.Text = Format(rlEventAway, "0.00")
                        .PanelRlEvAway3.Width = Math.Min(Math.Max((rlEventAway - 1) * 100 + 30, 23), 58)
                        If rlEventAway > 1 Then
                            .PanelRlEvAway3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            .PanelRlEvAway3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If
                    End If
                End If
            End If

            'Event home
            'RL

            If pHcpHome > 0 Then
                ' The home handicap comes from column 3, the same cell that set tempHcap earlier,
                ' so the displayed line and the probability refer to the same handicap.
                If fExists(thPath & "user\game_data\" & gameID & "\pinRl.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinRl.txt", False)
                    If CStr(dataArray(UBound(dataArray), 3)) <> "" Then
                        If dataArray(UBound(dataArray), 3) > 0 Then
                            .LabelRlHcpHome.Text = "+" & dataArray(UBound(dataArray), 3)
                        Else
                            .LabelRlHcpHome.Text = dataArray(UBound(dataArray), 3)
                        End If
                    Else
                        .LabelRlHcpHome.Text = .LabelRlHome.Text
                    End If
                Else
                    .LabelRlHcpHome.Text = .LabelRlHome.Text
                End If

                .LabelRlProbHome2.Text = Format(pHcpHome, "0%")
            Else
                If fExists(thPath & "user\game_data\" & gameID & "\pinRl.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinRl.txt", False)
                    If CStr(dataArray(UBound(dataArray), 3)) <> "" Then
                        If dataArray(UBound(dataArray), 3) > 0 Then
                            .LabelRlHcpHome.Text = "+" & dataArray(UBound(dataArray), 3)
                        Else
                            .LabelRlHcpHome.Text = dataArray(UBound(dataArray), 3)
                        End If
                    Else
                        .LabelRlHcpHome.Text = .LabelRlHome.Text
                    End If
                End If
            End If

            ' The home run-line odds come from column 4, formatted like the other odds.
            If fExists(thPath & "user\game_data\" & gameID & "\pinRl.txt") Then
                importTextFile(thPath & "user\game_data\" & gameID & "\pinRl.txt", False)
                If CStr(dataArray(UBound(dataArray), 4)) <> "" Then
                    If oddsFormat = "US" Then
                        If dataArray(UBound(dataArray), 4) > 0 Then
                            .LabelRlOddsHome.Text = "+" & dataArray(UBound(dataArray), 4)
                        Else
                            .LabelRlOddsHome.Text = dataArray(UBound(dataArray), 4)
                        End If
                    Else
                        .LabelRlOddsHome.Text = Format(UsToEur(dataArray(UBound(dataArray), 4)), "0.000")
                    End If
                End If
            End If

            If pHcpHome > 0 Then
                If fExists(thPath & "user\game_data\" & gameID & "\pinRl.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinRl.txt", False)
                    If CStr(dataArray(UBound(dataArray), 4)) <> "" Then
                        ' The home run-line expected value uses pHcpHome and column 4 of
                        ' pinRl.txt, with the same bar width and colour rules.
                        rlEventHome = UsToEur(dataArray(UBound(dataArray), 4)) / (1 / pHcpHome)
                        .LabelRlEvHome.Text = Format(rlEventHome, "0.00")
                        .PanelRlEvHome3.Width = Math.Min(Math.Max((rlEventHome - 1) * 100 + 30, 23), 58)
                        If rlEventHome > 1 Then
                            .PanelRlEvHome3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            .PanelRlEvHome3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If
                    End If
                End If
            End If


            'Event Line under
            'TOT


            If pUnder > 0 Then
                ' The last row of pinTot.txt holds the total in column 1, over odds in column 2
                ' and under odds in column 3. The line falls back to the derived "U" label when
                ' that cell is empty or the file is missing.
                If fExists(thPath & "user\game_data\" & gameID & "\pinTot.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinTot.txt", False)
                    If CStr(dataArray(UBound(dataArray), 1)) <> "" Then
                        .LabelTotLineUnder.Text = "U" & dataArray(UBound(dataArray), 1)
                    Else
                        .LabelTotLineUnder.Text = .LabelTotUnder.Text
                    End If
                Else
                    .LabelTotLineUnder.Text = .LabelTotUnder.Text
                End If

                ' The under percentage is shown only when a simulation produced it.
                .LabelTotProbUnder2.Text = Format(pUnder, "0%")
            Else
                If fExists(thPath & "user\game_data\" & gameID & "\pinTot.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinTot.txt", False)
                    If CStr(dataArray(UBound(dataArray), 1)) <> "" Then
                        .LabelTotLineUnder.Text = "U" & dataArray(UBound(dataArray), 1)
                    Else
                        .LabelTotLineUnder.Text = .LabelTotUnder.Text
                    End If
                End If
            End If

            ' The under odds come from column 3, with a sign in US style or three decimals after
            ' UsToEur otherwise.
            If fExists(thPath & "user\game_data\" & gameID & "\pinTot.txt") Then
                importTextFile(thPath & "user\game_data\" & gameID & "\pinTot.txt", False)
                If CStr(dataArray(UBound(dataArray), 3)) <> "" Then
                    If oddsFormat = "US" Then
                        If dataArray(UBound(dataArray), 3) > 0 Then
                            .LabelTotOddsUnder.Text = "+" & dataArray(UBound(dataArray), 3)
                        Else
                            .LabelTotOddsUnder.Text = dataArray(UBound(dataArray), 3)
                        End If
                    Else
                        .LabelTotOddsUnder.Text = Format(UsToEur(dataArray(UBound(dataArray), 3)), "0.000")
                    End If
                End If
            End If

            If pUnder > 0 Then
                If fExists(thPath & "user\game_data\" & gameID & "\pinTot.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinTot.txt", False)
                    If CStr(dataArray(UBound(dataArray), 3)) <> "" Then
                        ' The under expected value pairs column 3 odds with pUnder. For example,
                        ' 1.95 × 0.55 ≈ 1.07 gives a 37-pixel green bar.
                        totEventUnder = UsToEur(dataArray(UBound(dataArray), 3)) / (1 / pUnder)
                        .LabelTotEvUnder.Text = Format(totEventUnder, "0.00")
                        .PanelTotEvUnder3.Width = Math.Min(Math.Max((totEventUnder - 1) * 100 + 30, 23), 58)
                        If totEventUnder > 1 Then
                            .PanelTotEvUnder3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            .PanelTotEvUnder3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If
                    End If
                End If
            End If

            'Event line over
            If pOver > 0 Then
                ' The over line reuses column 1, the same total as the under line, with an "O"
                ' prefix.
                If fExists(thPath & "user\game_data\" & gameID & "\pinTot.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinTot.txt", False)
                    If CStr(dataArray(UBound(dataArray), 1)) <> "" Then
                        .LabelTotLineOver.Text = "O" & dataArray(UBound(dataArray), 1)
                    Else
                        .LabelTotLineOver.Text = .LabelTotOver.Text
                    End If
                Else
                    .LabelTotLineOver.Text = .LabelTotOver.Text
                End If

                .LabelTotProbOver2.Text = Format(pOver, "0%")
            Else
                If fExists(thPath & "user\game_data\" & gameID & "\pinTot.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinTot.txt", False)
                    If CStr(dataArray(UBound(dataArray), 1)) <> "" Then
                        .LabelTotLineOver.Text = "O" & dataArray(UBound(dataArray), 1)
                    Else
                        .LabelTotLineOver.Text = .LabelTotOver.Text
                    End If
                End If
            End If

            'Event Line over
            'Totals

            If fExists(thPath & "user\game_data\" & gameID & "\pinTot.txt") Then
                ' The over odds are read from column 2 of the same last row.
                importTextFile(thPath & "user\game_data\" & gameID & "\pinTot.txt", False)
                If CStr(dataArray(UBound(dataArray), 2)) <> "" Then
                    If oddsFormat = "US" Then
                        If dataArray(UBound(dataArray), 2) > 0 Then
                            .LabelTotOddsOver.Text = "+" & dataArray(UBound(dataArray), 2)
                        Else
                            .LabelTotOddsOver.Text = dataArray(UBound(dataArray), 2)
                        End If
                    Else
                        .LabelTotOddsOver.Text = Format(UsToEur(dataArray(UBound(dataArray), 2)), "0.000")
                    End If
                End If
            End If

            If pOver > 0 Then
                If fExists(thPath & "user\game_data\" & gameID & "\pinTot.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\pinTot.txt", False)
                    If CStr(dataArray(UBound(dataArray), 2)) <> "" Then
                        ' The over expected value pairs column 2 odds with pOver, using the same
                        ' width clamp and colours.
                        totEventOver = UsToEur(dataArray(UBound(dataArray), 2)) / (1 / pOver)
                        .LabelTotEvOver.Text = Format(totEventOver, "0.00")
                        .PanelTotEvOver3.Width = Math.Min(Math.Max((totEventOver - 1) * 100 + 30, 23), 58)
                        If totEventOver > 1 Then
                            .PanelTotEvOver3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            .PanelTotEvOver3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If
                    End If
                End If
            End If

            'Last 10 away team
            Dim j As Integer = 0, tempArray(5) As String, ret1Array(,) As Object
            ' Holds up to ten result rows of six columns: a blank first column, date, at or vs,
            ' opponent, score and W/L/D. Rows left unfilled stay Nothing until blanked.
            ReDim ret1Array(9, 5)
            tempArray(0) = ""
            tempArray(1) = "Date"
            tempArray(2) = "Away/Home"
            tempArray(3) = "Vs"
            tempArray(4) = "Res"
            tempArray(5) = "W/L"

            ' Pixel widths for the six list columns, passed with the headers to lvAddElements.
            Dim tempArrayWidth(5) As Integer
            tempArrayWidth(0) = 1
            tempArrayWidth(1) = 56
            tempArrayWidth(2) = 24
            tempArrayWidth(3) = 39
            tempArrayWidth(4) = 48
            tempArrayWidth(5) = 24

            .LabelLast10Away.Text = "L10 " & UCase(desTeams(awayTeamRow, 2))
            ' Walks the schedule from its last row backward and keeps the first ten finished games
            ' involving the away team. It yields the latest games first only if schedule rows are
            ' in date order. The scan covers the whole schedule, not only dates before the
            ' selected game.
            For row = UBound(schedule) To 0 Step -1
                If schedule(row, 5) = "Final" Or schedule(row, 5) = "Completed Early" Then
                    If schedule(row, 6) = awayTeamShort Or schedule(row, 7) = awayTeamShort Then
                        ret1Array(j, 0) = ""
                        ' A "dd" starting with 0 means a one-digit day. Taking the last one or two
                        ' characters of "MMM d" after the three-letter month gives, for example,
                        ' "jun 7" or "jun 17".
                        If Left(General.xlDateToDate(schedule(row, 1), "dd"), 1) = 0 Then
                            ret1Array(j, 1) = Left(LCase(General.xlDateToDate(schedule(row, 1), "MMM d")), 3) & " " & Right(LCase(General.xlDateToDate(schedule(row, 1), "MMM d")), 1)
                        Else
                            ret1Array(j, 1) = Left(LCase(General.xlDateToDate(schedule(row, 1), "MMM d")), 3) & " " & Right(LCase(General.xlDateToDate(schedule(row, 1), "MMM d")), 2)
                        End If
                        ' Column 6 is the away side, so the team shows "at" when it played away
                        ' and "vs" when it played at home.
                        If schedule(row, 6) = awayTeamShort Then
                            ret1Array(j, 2) = "at"
                        Else
                            ret1Array(j, 2) = "vs"
                        End If

                        If schedule(row, 6) = awayTeamShort Then
                            ret1Array(j, 3) = UCase(schedule(row, 7))
                        Else
                            ret1Array(j, 3) = UCase(schedule(row, 6))
                        End If

                        ' The score is written with this team's runs first. For example, away with
                        ' column 8 = 5 and column 9 = 3 shows "5-3" and "W", while at home the
                        ' same game shows "3-5" and "L".
                        If schedule(row, 6) = awayTeamShort Then
                            ret1Array(j, 4) = schedule(row, 8) & "-" & schedule(row, 9)
                        Else
                            ret1Array(j, 4) = schedule(row, 9) & "-" & schedule(row, 8)
                        End If

                        If schedule(row, 6) = awayTeamShort Then
                            If CInt(schedule(row, 8)) > CInt(schedule(row, 9)) Then
                                ret1Array(j, 5) = "W"
                            Else
                                ' Equal scores give "D".
                                If CInt(schedule(row, 8)) = CInt(schedule(row, 9)) Then
                                    ret1Array(j, 5) = "D"
                                Else
                                    ret1Array(j, 5) = "L"
                                End If
                            End If
                        Else
                            If CInt(schedule(row, 9)) > CInt(schedule(row, 8)) Then
                                ret1Array(j, 5) = "W"
                            Else
                                If CInt(schedule(row, 9)) = CInt(schedule(row, 8)) Then
                                    ret1Array(j, 5) = "D"
                                Else
                                    ret1Array(j, 5) = "L"
                                End If
                            End If
                        End If

                        j = j + 1
                    End If
                End If
                ' Stops once ten games are collected. With fewer finished games, the loop simply
                ' runs out of rows.
                If j = 10 Then
                    Exit For
                End If
            Next

            ' Unfilled rows are blanked so the list and the colour blocks show empty slots. With
            ' no finished games the list view is only emptied.
            If j < 10 Then
                ' When no game is found, the cells stay Nothing. These compare unequal to "W", "L"
                ' and "D", so every colour block below turns black.
                If j > 0 Then
                    For row = j To 9
                        For col = 0 To 5
                            ret1Array(row, col) = ""
                        Next col
                    Next row
                End If
            End If

            ' The list is filled only when at least one game was found. lvAddElements receives the
            ' headers, the ten rows and the widths.
            If j > 0 Then
                General.lvAddElements(.ListViewLast10Away, tempArray, ret1Array, False, 0, True, tempArrayWidth)
            Else
                .ListViewLast10Away.Items.Clear()
            End If

            ' Each colour label's last name character picks a row: digit n gives row n − 1, so a
            ' name ending in 1 shows the latest game and one ending in 3 shows row 2, while a name
            ' ending in 0 gives row 9. W is lime, L red, D gray and an empty row black.
            For Each ctrl As Control In .PanelLast10Away.Controls
                If Left(ctrl.Name, 13) = "LabelL10AwayG" Then
                    Select Case Right(ctrl.Name, 1)
                        Case 0
                            If ret1Array(Right(ctrl.Name, 1) + 9, 5) = "W" Then
                                ctrl.BackColor = Color.Lime
                            Else
                                If ret1Array(Right(ctrl.Name, 1) + 9, 5) = "L" Then
                                    ctrl.BackColor = Color.Red
                                Else
                                    If ret1Array(Right(ctrl.Name, 1) + 9, 5) = "D" Then
                                        ctrl.BackColor = Color.Gray
                                    Else
                                        ctrl.BackColor = Color.Black
                                    End If
                                End If
                            End If
                        Case Else
                            If ret1Array(Right(ctrl.Name, 1) - 1, 5) = "W" Then
                                ctrl.BackColor = Color.Lime
                            Else
                                If ret1Array(Right(ctrl.Name, 1) - 1, 5) = "L" Then
                                    ctrl.BackColor = Color.Red
                                Else
                                    If ret1Array(Right(ctrl.Name, 1) - 1, 5) = "D" Then
                                        ctrl.BackColor = Color.Gray
                                    Else
                                        ctrl.BackColor = Color.Black
                                    End If
                                End If
                            End If
                    End Select
                End If
            Next

            'Last 10 home team
            j = 0
            ' Everything is re-dimensioned so that no away-team result can carry over into the
            ' home team's list or colour blocks.
            ReDim ret1Array(9, 5)
            ReDim tempArray(5)
            ReDim tempArrayWidth(5)
            tempArray(0) = ""
            tempArray(1) = "Date"
            tempArray(2) = "Away/Home"
            tempArray(3) = "Vs"
            tempArray(4) = "Res"
            tempArray(5) = "W/L"

            ' The same six widths as the away list, given here as an array literal.
            tempArrayWidth = {1, 56, 24, 39, 48, 24}

            .LabelLast10Home.Text = "L10 " & UCase(desTeams(homeTeamRow, 2))
            ' Same backward scan as for the away team, collecting up to ten finished games of the
            ' home team.
            For row = UBound(schedule) To 0 Step -1
                If schedule(row, 5) = "Final" Or schedule(row, 5) = "Completed Early" Then
                    If schedule(row, 6) = homeTeamShort Or schedule(row, 7) = homeTeamShort Then
                        ret1Array(j, 0) = ""
                        If Left(General.xlDateToDate(schedule(row, 1), "dd"), 1) = 0 Then
                            ret1Array(j, 1) = Left(LCase(General.xlDateToDate(schedule(row, 1), "MMM d")), 3) & " " & Right(LCase(General.xlDateToDate(schedule(row, 1), "MMM d")), 1)
                        Else
                            ret1Array(j, 1) = Left(LCase(General.xlDateToDate(schedule(row, 1), "MMM d")), 3) & " " & Right(LCase(General.xlDateToDate(schedule(row, 1), "MMM d")), 2)
                        End If
                        If schedule(row, 6) = homeTeamShort Then
                            ret1Array(j, 2) = "at"
                        Else
                            ret1Array(j, 2) = "vs"
                        End If

                        If schedule(row, 6) = homeTeamShort Then
                            ret1Array(j, 3) = UCase(schedule(row, 7))
                        Else
                            ret1Array(j, 3) = UCase(schedule(row, 6))
                        End If

                        If schedule(row, 6) = homeTeamShort Then
                            ret1Array(j, 4) = schedule(row, 8) & "-" & schedule(row, 9)
                        Else
                            ret1Array(j, 4) = schedule(row, 9) & "-" & schedule(row, 8)
                        End If

                        If schedule(row, 6) = homeTeamShort Then
                            If CInt(schedule(row, 8)) > CInt(schedule(row, 9)) Then
                                ret1Array(j, 5) = "W"
                            Else
                                If CInt(schedule(row, 8)) = CInt(schedule(row, 9)) Then
                                    ret1Array(j, 5) = "D"
                                Else
                                    ret1Array(j, 5) = "L"
                                End If
                            End If
                        Else
                            If CInt(schedule(row, 9)) > CInt(schedule(row, 8)) Then
                                ret1Array(j, 5) = "W"
                            Else
                                If CInt(schedule(row, 9)) = CInt(schedule(row, 8)) Then
                                    ret1Array(j, 5) = "D"
                                Else
                                    ret1Array(j, 5) = "L"
                                End If
                            End If
                        End If

                        j = j + 1
                    End If
                End If
                If j = 10 Then
                    Exit For
                End If
            Next

            If j < 10 Then
                If j > 0 Then
                    For row = j To 9
                        For col = 0 To 5
                            ret1Array(row, col) = ""
                        Next col
                    Next row
                End If
            End If

            ' The home list and its colour blocks follow the same rules as the away side,
            ' including the black blocks when no game was found.
            If j > 0 Then
                General.lvAddElements(.ListViewLast10Home, tempArray, ret1Array, False, 0, True, tempArrayWidth)
            Else
                .ListViewLast10Home.Items.Clear()
            End If

            ' Name endings map to rows as on the away panel: 1 to 9 give rows 0 to 8, and 0 gives
            ' row 9.
            For Each ctrl As Control In .PanelLast10Home.Controls
                If Left(ctrl.Name, 13) = "LabelL10HomeG" Then
                    Select Case Right(ctrl.Name, 1)
                        Case 0
                            If ret1Array(Right(ctrl.Name, 1) + 9, 5) = "W" Then
                                ctrl.BackColor = Color.Lime
                            Else
                                If ret1Array(Right(ctrl.Name, 1) + 9, 5) = "L" Then
                                    ctrl.BackColor = Color.Red
                                Else
                                    If ret1Array(Right(ctrl.Name, 1) + 9, 5) = "D" Then
                                        ctrl.BackColor = Color.Gray
                                    Else
                                        ctrl.BackColor = Color.Black
                                    End If
                                End If
                            End If

                        Case Else
                            If ret1Array(Right(ctrl.Name, 1) - 1, 5) = "W" Then
                                ctrl.BackColor = Color.Lime
                            Else
                                If ret1Array(Right(ctrl.Name, 1) - 1, 5) = "L" Then
                                    ctrl.BackColor = Color.Red
                                Else
                                    If ret1Array(Right(ctrl.Name, 1) - 1, 5) = "D" Then
                                        ctrl.BackColor = Color.Gray
                                    Else
                                        ctrl.BackColor = Color.Black
                                    End If
                                End If
                            End If

                    End Select
                End If
            Next

        End With

    End Sub

    ''' <summary>
    ''' Lists injured players among the starters, lineups and bullpens of both teams, one line each,
    ''' and sizes the panel to the count. It reads awayPitcher, awayLineup, awayBullpen and their
    ''' home counterparts, and the team short names set by gcSelectedGame.
    ''' </summary>
    Public Sub gcPlayerInfo()

        Dim Text As String = ""
        Dim row As Integer, row2 As Integer
        Dim numexceptions As Integer = 0


        ' A player counts as injured when his ID is found in injuries column 0 at a row above 0. A
        ' match at row 0 is treated like no match.
        row = General.findMatchArr(injuries, awayPitcher, 0, 0, False)
        If row > 0 Then
            numexceptions = numexceptions + 1
            row2 = General.findMatchArr(allPitchers, injuries(row, 0), 0, 0, False)
            ' The name comes from column 2 of allPitchers or allBatters, and each line reads
            ' "-name (TEAM): col1, col3 (col2)" from the injuries row.
            Text = "-" & allPitchers(row2, 2) & " (" & UCase(awayTeamShort) & "): " & injuries(row, 1) & ", " & injuries(row, 3) & " (" & injuries(row, 2) & ")"
        End If

        ' Lineup slots 0 to 8 are checked. Lines after the first are joined with a newline, so the
        ' text never starts with a blank line.
        For i = 0 To 8
            row = General.findMatchArr(injuries, awayLineup(i, 0), 0, 0, False)
            If row > 0 Then
                numexceptions = numexceptions + 1
                row2 = General.findMatchArr(allBatters, injuries(row, 0), 0, 0, False)
                If Text = "" Then
                    Text = "-" & allBatters(row2, 2) & " (" & UCase(awayTeamShort) & "): " & injuries(row, 1) & ", " & injuries(row, 3) & " (" & injuries(row, 2) & ")"
                Else
                    Text = Text & vbNewLine & "-" & allBatters(row2, 2) & " (" & UCase(awayTeamShort) & "): " & injuries(row, 1) & ", " & injuries(row, 3) & " (" & injuries(row, 2) & ")"
                End If
            End If
        Next

        ' Bullpen rows 0 to 8 are checked here. The pitch count routine below reads only rows 1 to
        ' 7.
        For i = 0 To 8
            row = General.findMatchArr(injuries, awayBullpen(i, 0), 0, 0, False)
            If row > 0 Then
                numexceptions = numexceptions + 1
                row2 = General.findMatchArr(allPitchers, injuries(row, 0), 0, 0, False)
                If Text = "" Then
                    Text = "-" & allPitchers(row2, 2) & " (" & UCase(awayTeamShort) & "): " & injuries(row, 1) & ", " & injuries(row, 3) & " (" & injuries(row, 2) & ")"
                Else
                    Text = Text & vbNewLine & "-" & allPitchers(row2, 2) & " (" & UCase(awayTeamShort) & "): " & injuries(row, 1) & ", " & injuries(row, 3) & " (" & injuries(row, 2) & ")"
                End If
            End If
        Next

        'home team
        row = General.findMatchArr(injuries, homePitcher, 0, 0, False)
        ' The home starter may be the first entry, so unlike the away starter it has to check
        ' whether Text is still empty.
        If row > 0 Then
            numexceptions = numexceptions + 1
            row2 = General.findMatchArr(allPitchers, injuries(row, 0), 0, 0, False)
            If Text = "" Then
                Text = "-" & allPitchers(row2, 2) & " (" & UCase(homeTeamShort) & "): " & injuries(row, 1) & ", " & injuries(row, 3) & " (" & injuries(row, 2) & ")"
            Else
                Text = Text & vbNewLine & "-" & allPitchers(row2, 2) & " (" & UCase(homeTeamShort) & "): " & injuries(row, 1) & ", " & injuries(row, 3) & " (" & injuries(row, 2) & ")"
            End If
        End If

        For i = 0 To 8
            row = General.findMatchArr(injuries, homeLineup(i, 0), 0, 0, False)
            If row > 0 Then
                numexceptions = numexceptions + 1
                row2 = General.findMatchArr(allBatters, injuries(row, 0), 0, 0, False)
                If Text = "" Then
                    Text = "-" & allBatters(row2, 2) & " (" & UCase(homeTeamShort) & "): " & injuries(row, 1) & ", " & injuries(row, 3) & " (" & injuries(row, 2) & ")"
                Else
                    Text = Text & vbNewLine & "-" & allBatters(row2, 2) & " (" & UCase(homeTeamShort) & "): " & injuries(row, 1) & ", " & injuries(row, 3) & " (" & injuries(row, 2) & ")"
                End If
            End If
        Next

        For i = 0 To 8
            row = General.findMatchArr(injuries, homeBullpen(i, 0), 0, 0, False)
            If row > 0 Then
                numexceptions = numexceptions + 1
                row2 = General.findMatchArr(allPitchers, injuries(row, 0), 0, 0, False)
                If Text = "" Then
                    Text = "-" & allPitchers(row2, 2) & " (" & UCase(homeTeamShort) & "): " & injuries(row, 1) & ", " & injuries(row, 3) & " (" & injuries(row, 2) & ")"
                Else
                    Text = Text & vbNewLine & "-" & allPitchers(row2, 2) & " (" & UCase(homeTeamShort) & "): " & injuries(row, 1) & ", " & injuries(row, 3) & " (" & injuries(row, 2) & ")"
                End If
            End If
        Next

        FormMain.LabelPlayerInfo2.Text = Text
        ' Each entry adds 32 pixels to the panel and 28 to the label, with minimums of 64 and 56.
        ' For example, three injuries give 128 and 112, and none or one give the minimums.
        FormMain.PanelPlayerInfo.Height = Math.Max(32 * numexceptions + 32, 64)
        FormMain.LabelPlayerInfo2.Height = Math.Max(28 * numexceptions + 28, 56)

    End Sub


    ''' <summary>
    ''' Adds up the pitches each bullpen threw on the previous Eastern-time day and writes a short
    ''' sentence per team. A warning label is shown for a bullpen above 72 pitches.
    ''' </summary>
    Public Sub gcMatchupInfo()
        Dim Text As String = ""
        Dim totalPitchCount As Integer, totalPitchCount2 As Integer
        ' The Windows time zone ID fixes "yesterday" to Eastern time, whatever the clock of the
        ' machine.
        Dim EasternZone As TimeZoneInfo = TimeZoneInfo.FindSystemTimeZoneById("Eastern Standard Time")


        FormMain.LabelExl1.Visible = False
        FormMain.LabelExl2.Visible = False

        totalPitchCount = 0
        ' Bullpen rows 1 to 7 are checked. In each pitcher's game stats file, the last row's
        ' column 3 holds the game date as an OLE Automation serial and column 13 the pitch count.
        For i = 0 To 6
            If fExists(thPath & "data\players\pitchers\game_stats\" & awayBullpen(i + 1, 0) & ".txt") Then
                importTextFile(thPath & "data\players\pitchers\game_stats\" & awayBullpen(i + 1, 0) & ".txt", False)
                ' The game date is compared with the whole-day Eastern serial minus one. For
                ' example, an Eastern time of serial 45000.6 looks for 44999, so only appearances
                ' from yesterday are counted.
                If CInt(dataArray(UBound(dataArray), 3)) = Math.Floor(TimeZoneInfo.ConvertTimeFromUtc(Now.ToUniversalTime(), EasternZone).ToOADate) - 1 Then
                    totalPitchCount = totalPitchCount + dataArray(UBound(dataArray), 13)
                End If
            End If
        Next

        If totalPitchCount > 0 Then
            Text = desTeams(awayTeamRow, 2) & " bullpen threw " & totalPitchCount & " pitches in yesterdays game."
        Else
            Text = desTeams(awayTeamRow, 2) & " bullpen did not pitch yesterday. "
        End If

        ' The warning shows only above 72 pitches: 73 shows it, 72 does not.
        If totalPitchCount > 72 Then
            FormMain.LabelExl1.Visible = True
        End If


        totalPitchCount2 = 0
        For i = 0 To 6
            If fExists(thPath & "data\players\pitchers\game_stats\" & homeBullpen(i + 1, 0) & ".txt") Then
                importTextFile(thPath & "data\players\pitchers\game_stats\" & homeBullpen(i + 1, 0) & ".txt", False)
                If CInt(dataArray(UBound(dataArray), 3)) = Math.Floor(TimeZoneInfo.ConvertTimeFromUtc(Now.ToUniversalTime(), EasternZone).ToOADate) - 1 Then
                    totalPitchCount2 = totalPitchCount2 + dataArray(UBound(dataArray), 13)
                End If
            End If
        Next

        If totalPitchCount2 > 72 Then
            FormMain.LabelExl2.Visible = True
        End If

        ' The away sentence is always set above, so the home sentence is added after a blank line.
        If Text = "" AndAlso totalPitchCount2 > 0 Then
            Text = desTeams(homeTeamRow, 2) & " bullpen threw " & totalPitchCount2 & " pitches in yesterdays game."
        ElseIf totalPitchCount2 > 0 Then
            Text = Text & vbNewLine & vbNewLine & desTeams(homeTeamRow, 2) & " bullpen threw " & totalPitchCount2 & " pitches in yesterdays game."
        Else
            Text = Text & vbNewLine & vbNewLine & desTeams(homeTeamRow, 2) & " bullpen did not pitch yesterday."
        End If

        FormMain.LabelMatchupInfo2.Text = Text
        ' The height grows with text length. The second assignment is the one that stays: for
        ' example, 200 characters give 125 pixels, and anything under 128 characters gets 80.
        FormMain.LabelMatchupInfo2.Height = Math.Max(Len(Text) / 2, 80)
        FormMain.LabelMatchupInfo2.Height = Math.Max(Len(Text) / 1.6, 80)

    End Sub

End Module
