''' <summary>
''' Turns pitcher and batter game logs into summed stats and blended outcome probabilities,
''' alongside odds, score-grid, weather and bet-settling helpers. gameStats loads a player's
''' game_stats file into the shared dataArray, optionally park-adjusts it through applyParkFactors,
''' filters rows from newest to oldest and sums chosen columns. batProb and pitProb call it several
''' times per player, and the later calls reuse the rows already loaded by passing importData False,
''' so the call order matters. Both fill a six-row probs table and hand it to blendProbs, which
''' weights the rows by sample size into a two-row projection. betResult settles bets against the
''' shared schedule table.
''' </summary>
Module ModuleTH
    ''' <summary>
    ''' Sums the requested columns over a player's game rows, walking from the last row upward. It
    ''' stops early at the first row older than season or after nrOfGames counted rows. A missing
    ''' file returns a 1x1 array holding an empty string, so callers test UBound(res, 2) &gt; 0.
    ''' With calcOut(0) = "colNames" it returns the raw sums in colNames order, plus the count of
    ''' error-free rows when games is True; otherwise it returns one derived value per calcOut
    ''' entry.
    ''' </summary>
    Function gameStats(ByVal playerID As Integer, ByVal playerType As String, ByVal colNames As Object, ByVal calcOut As Object, Optional ByVal nrOfGames As Integer = 0, Optional ByVal regOnly As Boolean = False, Optional ByVal pOffsOnly As Boolean = False, Optional ByVal season As Integer = 0, Optional ByVal pitcherType As String = "", Optional ByVal gDate As Integer = 0, Optional ByVal games As Boolean = False, Optional ByVal parkFactors As Boolean = False, Optional ByVal trend As Integer = 0, Optional ByVal importData As Boolean = True)
        Dim filePath As String
        Dim colIDs(UBound(colNames)) As Object
        Dim gCount As Integer = 0
        Dim gCount2 As Integer = 0
        Dim desTeamRow As Integer = 0
        Dim sRez As Object
        If playerType = "pit" Then
            filePath = thPath & "data\players\pitchers\game_stats\" & playerID & ".txt"
        Else
            filePath = thPath & "data\players\batters\game_stats\" & playerID & ".txt"
        End If
        ' With importData False, the rows left in dataArray by the previous import are reused,
        ' already park-adjusted if that import asked for it; the file must still exist or the
        ' empty result comes back.
        If importData = True AndAlso fExists(filePath) Then
            importTextFile(filePath, False)
            If parkFactors = True Then dataArray = applyParkFactors(dataArray)
        Else
            If fExists(filePath) = False Then
                Dim dummy(0, 0)
                dummy(0, 0) = ""
                gameStats = dummy
                Exit Function
            End If
        End If
        For i = 0 To UBound(colNames)
            ' Each column position is looked up by name in the header row, row 0.
            colIDs(i) = findMatchArr(dataArray, colNames(i), 0, 0, True)
        Next
        Dim stats(0, UBound(colIDs)) As Object
        ' Zero means every data row, since rows 1 to UBound hold the games.
        If nrOfGames = 0 Then nrOfGames = UBound(dataArray)
        Dim seasonCol As Integer = findMatchArr(dataArray, "SEASON", 0, 0, True)
        Dim gDateCol As Integer = findMatchArr(dataArray, "GAME_DATE", 0, 0, True)
        Dim gTypeCol As Integer = findMatchArr(dataArray, "GAME_TYPE", 0, 0, True)
        Dim pTypeCol As Integer = findMatchArr(dataArray, "PITCHER_TYPE", 0, 0, True)
        ' Resume Next is set per row: a cell that fails to convert abandons only that statement,
        ' and Err then decides below whether the row counts as a clean game.
        For i = UBound(dataArray) To 1 Step -1
            On Error Resume Next
            Err.Clear()
            ' Reading upward from the last row, the first row of an earlier season ends the loop,
            ' so the file is read as ordered oldest to newest; rows of later seasons are only
            ' skipped.
            If season <> 0 AndAlso dataArray(i, seasonCol) < season Then Exit For
            If season <> 0 AndAlso dataArray(i, seasonCol) <> season Then GoTo SkipRecord
            ' gDate keeps rows on or before it and trend keeps rows on or after it, both compared
            ' with the GAME_DATE column as numbers.
            If gDate <> 0 AndAlso gDate < dataArray(i, gDateCol) Then GoTo SkipRecord
            If trend <> 0 AndAlso trend > dataArray(i, gDateCol) Then GoTo SkipRecord
            ' When regOnly and pOffsOnly are both set, any row not typed S passes unfiltered,
            ' while an S row falls to the regOnly check and is dropped. With only one flag set,
            ' regOnly keeps only R rows and pOffsOnly drops R and S rows.
            If Not (regOnly = True AndAlso pOffsOnly = True AndAlso dataArray(i, gTypeCol) <> "S") Then
                If regOnly = True AndAlso dataArray(i, gTypeCol) <> "R" Then GoTo SkipRecord
                If pOffsOnly = True AndAlso dataArray(i, gTypeCol) = "R" Then GoTo SkipRecord
                If pOffsOnly = True AndAlso dataArray(i, gTypeCol) = "S" Then GoTo SkipRecord
            End If
            If pitcherType <> "" AndAlso dataArray(i, pTypeCol) <> pitcherType Then GoTo SkipRecord
            ' The team in column 8 is looked up in desTeams; only the NL scaling below uses this
            ' row.
            desTeamRow = findMatchArr(desTeams, dataArray(i, 8), 0, 0, False)
            For ii = 0 To UBound(colIDs)
                ' For park-adjusted rows with SP in column 5 that are not of type S and whose team
                ' sits in an NL row of desTeams, the first seven requested columns are raised 2.5%
                ' and the eighth is lowered 2.5%. For example, 4 becomes 4.1.
                If dataArray(i, 5) = "SP" AndAlso dataArray(i, gTypeCol) <> "S" AndAlso parkFactors = True AndAlso ii < 8 Then
                    If desTeamRow > 0 AndAlso desTeams(desTeamRow, 3) = "NL" Then 'increase run scored
                        If ii < 7 Then
                            stats(0, ii) += CDbl(dataArray(i, colIDs(ii))) * 1.025
                        Else
                            stats(0, ii) += CDbl(dataArray(i, colIDs(ii))) * 0.975 'decrease allowed
                        End If
                    Else
                        stats(0, ii) += CDbl(dataArray(i, colIDs(ii)))
                    End If
                Else
                    stats(0, ii) += CDbl(dataArray(i, colIDs(ii)))
                End If
            Next
            ' gCount counts rows summed without an error and feeds the per-game averages and the
            ' games column; gCount2 counts every row that got this far and is the total that
            ' nrOfGames limits.
            If Err.Number = 0 Then
                gCount += 1
                gCount2 += 1
            Else
                gCount2 += 1
            End If
            If gCount2 = nrOfGames Then Exit For
' Filtered rows jump here, so they count toward neither total.
SkipRecord:
            On Error GoTo 0
        Next
        Dim ipCol As Integer = findMatchArr(colNames, "IP", 0, 0, True)
        If playerType = "pit" Then
            ' For pitchers, an IP total that no row ever filled returns one empty string per
            ' calcOut entry.
            If stats(0, ipCol) = Nothing Then
                Dim dummy(0, UBound(calcOut))
                For i = 0 To UBound(calcOut)
                    dummy(0, i) = ""
                Next
                gameStats = dummy
                Exit Function
            End If
        End If
        If calcOut(0) = "colNames" Then
            If games = True Then
                ReDim sRez(0, UBound(colNames) + 1)
            Else
                ReDim sRez(0, UBound(colNames))
            End If
            For i = 0 To UBound(colNames)
                sRez(0, i) = stats(0, i)
            Next
            ' The game count goes in the extra last column, at index UBound(colNames) + 1.
            If games = True Then sRez(0, UBound(sRez, 2)) = gCount
        Else
            ReDim sRez(0, UBound(calcOut))
            Dim tmpCol As Integer
            For i = 0 To UBound(calcOut)
                ' Each derived value finds its source column by name in colNames, so those names
                ' must have been requested. Example: ER 10 over IP 30 gives ERA 9 * 10 / 30 = 3.
                ' Entries matching no case stay empty.
                Select Case calcOut(i)
                    Case "IP", "SO", "HR"
                        tmpCol = findMatchArr(colNames, calcOut(i), 0, 0, True)
                        sRez(0, i) = stats(0, tmpCol)
                    Case "Pit"
                        tmpCol = findMatchArr(colNames, "PCOUNT", 0, 0, True)
                        ' Per-game averages show "-" when no row counted, instead of dividing by
                        ' zero.
                        If gCount = 0 Then
                            sRez(0, i) = "-"
                        Else
                            sRez(0, i) = stats(0, tmpCol) / gCount
                        End If
                    Case "FBvelo"
                        tmpCol = findMatchArr(colNames, "AVG_FB_VELO", 0, 0, True)
                        If gCount = 0 Then
                            sRez(0, i) = "-"
                        Else
                            sRez(0, i) = stats(0, tmpCol) / gCount
                        End If
                    Case "ERA"
                        tmpCol = findMatchArr(colNames, "ER", 0, 0, True)
                        sRez(0, i) = 9 * stats(0, tmpCol) / stats(0, ipCol)
                    Case "WHIP"
                        Dim bbCol As Integer = findMatchArr(colNames, "BB", 0, 0, True)
                        Dim hCol As Integer = findMatchArr(colNames, "H", 0, 0, True)
                        sRez(0, i) = (stats(0, bbCol) + stats(0, hCol)) / stats(0, ipCol)
                End Select
            Next
        End If
        gameStats = sRez
    End Function

    ''' <summary>
    ''' Divides hit columns by their park factor, where 100 is neutral. In game mode, every row from
    ''' 1 up that is not marked S in column 4 has each hit column, overall and per side, multiplied
    ''' by 100 over its matching PF column; for example, 8 singles at PF 110 become 7.27. With
    ''' projection True only row 1 changes, and only halfway toward neutral.
    ''' </summary>
    Function applyParkFactors(ByVal stats As Object, Optional ByVal projection As Boolean = False)
        Dim pFacts As Object
        Dim pFacts2 As Object
        If projection = True Then
            pFacts = {"H", "HR"}
            pFacts2 = {"PF_1B", "PF_2B", "PF_3B", "PF_HR"}
        Else
            pFacts = {"h1B", "h2B", "h3B", "HR", "vsL_h1B", "vsR_h1B", "vsL_h2B", "vsR_h2B", "vsL_h3B", "vsR_h3B", "vsL_HR", "vsR_HR"}
            pFacts2 = {"PF_1B", "PF_2B", "PF_3B", "PF_HR", "PF_asL_1B", "PF_asR_1B", "PF_asL_2B", "PF_asR_2B", "PF_asL_3B", "PF_asR_3B", "PF_asL_HR", "PF_asR_HR"}
        End If
        Dim statCols(UBound(pFacts)) As Object, pfCols(UBound(pFacts2)) As Object
        ' In projection mode pFacts2 holds four names but pFacts only two, so indices past pFacts
        ' get just their PF column.
        For i = 0 To UBound(pFacts2)
            If i <= UBound(pFacts) Then
                statCols(i) = findMatchArr(stats, pFacts(i), 0, 0, True)
                pfCols(i) = findMatchArr(stats, pFacts2(i), 0, 0, True)
            Else
                pfCols(i) = findMatchArr(stats, pFacts2(i), 0, 0, True)
            End If
        Next
        If projection = True Then 'reduces the number of home runs and hits based on the park factors
            ' H uses the 1B, 2B and 3B factors weighted 0.755/0.22/0.025, the same split batProb
            ' applies to hits. Example: PF 110, 100 and 100 give a weighted 107.55; 100 / 107.55 =
            ' 0.930, and halving the move toward 1 gives 0.965. For HR, PF 120 gives 1 + (0.833 -
            ' 1) / 2 = 0.917.
            stats(1, statCols(0)) *= (1 + ((100 / (0.755 * stats(1, pfCols(0)) + 0.22 * stats(1, pfCols(1)) + 0.025 * stats(1, pfCols(2))) - 1) / 2))
            stats(1, statCols(1)) *= (1 + ((100 / stats(1, pfCols(3))) - 1) / 2)
        Else
            For i = 1 To UBound(stats)
                For ii = 0 To UBound(statCols)
                    If stats(i, 4) <> "S" Then stats(i, statCols(ii)) *= (100 / stats(i, pfCols(ii)))
                Next
            Next
        End If
        applyParkFactors = stats
    End Function

    ''' <summary>
    ''' Builds a batter's per-PA outcome probabilities and blends them. probs row 0 is this season's
    ''' R games up to gameDate, row 1 the vsR_ columns over all seasons, row 2 the vsL_ columns
    ''' (both overall when platoonSplits is False), row 3 this season from the trend date, row 4 the
    ''' projection and row 5 league average. Columns 0-7 are 1B, 2B, 3B, HR, BB, IBB, HBP and SO
    ''' over PA, and steamProb keeps the PA behind each row.
    ''' </summary>
    Function batProb(playerID As Integer, parkFactors As Boolean, platoonSplits As Boolean, simSettingsW As Object, simSettingsL As Object)
        Dim probs(5, 7) As Object
        Dim vsteamCol As Integer
        Dim steamProb(5) As Object
        Dim BBprob As Double = 0
        Dim IBBprob As Double = 0
        Dim calcCols As String()
        calcCols = {"h1B", "h2B", "h3B", "HR", "BB", "IBB", "HBP", "SO", "PA"}
        Dim res As Object
        ' Only this first call imports the file and applies park factors; the three later calls
        ' pass importData False and reuse those rows. Because games is True a count is appended,
        ' so res(0, 8) is the PA sum.
        res = gameStats(playerID, "bat", calcCols, {"colNames"},, True,, Year(Date.FromOADate(gameDate)),, gameDate, True, parkFactors)
        If UBound(res, 2) > 0 Then
            For i = 0 To 7
                ' Example: 20 singles in 100 PA give 0.2. A 0/0 gives NaN, which blendProbs reads
                ' as 0.
                probs(0, i) = res(0, i) / res(0, 8)
            Next
            steamProb(0) = res(0, 8)
        End If
        If platoonSplits = True Then
            calcCols = {"vsR_h1B", "vsR_h2B", "vsR_h3B", "vsR_HR", "vsR_BB", "vsR_IBB", "vsR_HBP", "vsR_SO", "vsR_PA"}
        Else
            calcCols = {"h1B", "h2B", "h3B", "HR", "BB", "IBB", "HBP", "SO", "PA"}
        End If
        res = gameStats(playerID, "bat", calcCols, {"colNames"},, True,,,, gameDate, True, parkFactors,, False)
        If UBound(res, 2) > 0 Then
            For i = 0 To 7
                probs(1, i) = res(0, i) / res(0, 8)
            Next
            steamProb(1) = res(0, 8)
        End If
        If platoonSplits = True Then
            calcCols = {"vsL_h1B", "vsL_h2B", "vsL_h3B", "vsL_HR", "vsL_BB", "vsL_IBB", "vsL_HBP", "vsL_SO", "vsL_PA"}
        Else
            calcCols = {"h1B", "h2B", "h3B", "HR", "BB", "IBB", "HBP", "SO", "PA"}
        End If
        res = gameStats(playerID, "bat", calcCols, {"colNames"},, True,,,, gameDate, True, parkFactors,, False)
        If UBound(res, 2) > 0 Then
            For i = 0 To 7
                probs(2, i) = res(0, i) / res(0, 8)
            Next
            steamProb(2) = res(0, 8)
        End If
        calcCols = {"h1B", "h2B", "h3B", "HR", "BB", "IBB", "HBP", "SO", "PA"}
        ' The trend start is today's OLE date minus 15 days, so row 3 covers games from then up to
        ' gameDate.
        vsteamCol = CInt(Today.ToOADate - 15)
        res = gameStats(playerID, "bat", calcCols, {"colNames"},, True,, Year(Date.FromOADate(gameDate)),, gameDate, True, parkFactors, vsteamCol, False)
        If UBound(res, 2) > 0 Then
            For i = 0 To 7
                probs(3, i) = res(0, i) / res(0, 8)
            Next
            steamProb(3) = res(0, 8)
        End If
        Dim projPA As Double
        ' The projection is read by fixed position with PA in (1, 3). Column 4 less column 8 is
        ' split 75.5/22/2.5 into 1B/2B/3B, column 8 becomes HR, 9 BB and 11 SO, and IBB and HBP
        ' are 0. A projection of 100 PA or fewer leaves row 4 and steamProb(4) empty.
        If fExists(thPath & "data\players\batters\projection\" & playerID & ".txt") Then
            importTextFile(thPath & "data\players\batters\projection\" & playerID & ".txt", False)
            Dim projStats As Object
            projStats = dataArray
            If parkFactors = True AndAlso dataArray(1, 1) <> "" Then projStats = applyParkFactors(projStats, True)
            projPA = projStats(1, 3)
            If projPA > 100 Then
                probs(4, 0) = (projStats(1, 4) - projStats(1, 8)) * 0.755 / projPA
                probs(4, 1) = (projStats(1, 4) - projStats(1, 8)) * 0.22 / projPA
                probs(4, 2) = (projStats(1, 4) - projStats(1, 8)) * 0.025 / projPA
                probs(4, 3) = projStats(1, 8) / projPA
                probs(4, 4) = projStats(1, 9) / projPA
                probs(4, 5) = 0
                probs(4, 6) = 0
                probs(4, 7) = projStats(1, 11) / projPA
                ' Columns 12 and 13 are each divided by the sum of columns 5, 9 and 10; without a
                ' usable projection, the fixed values in the Else branches are used instead.
                BBprob = projStats(1, 12) / (CDbl(projStats(1, 5)) + CDbl(projStats(1, 9)) + CDbl(projStats(1, 10)))
                IBBprob = projStats(1, 13) / (CDbl(projStats(1, 5)) + CDbl(projStats(1, 9)) + CDbl(projStats(1, 10)))
                steamProb(4) = CDbl(projStats(1, 3))
            Else
                BBprob = 0.0573
                IBBprob = 0.0226
            End If
        Else
            BBprob = 0.0573
            IBBprob = 0.0226
        End If
        ' Row 5 copies row 2 of leagueAvgProb and gets a sample of 0, so blendProbs gives it its
        ' configured weight or the remainder.
        For i = 0 To 0
            For ii = 0 To 7
                If ii = 7 Then
                    probs(5, ii) = 1 * leagueAvgProb(2, ii)
                Else
                    probs(5, ii) = 1 * leagueAvgProb(2, ii)
                End If
            Next
            steamProb(5) = 0
        Next
        ' projProb columns: 0 is the player ID, 1-9 the blended probabilities with 9 the
        ' remainder, 10 and 11 BBprob and IBBprob, 12 des column 11 over column 13 (0 without the
        ' file or a positive column 13), 13 wOBA and 14 des column 8 ("R" without the file).
        ' Columns 10-12 and 14 are the same in both rows.
        Dim projProb(1, 14) As Object
        projProb(0, 10) = BBprob
        projProb(1, 10) = BBprob
        projProb(0, 11) = IBBprob
        projProb(1, 11) = IBBprob
        If fExists(thPath & "data\players\batters\des\" & playerID & ".txt") Then
            importTextFile(thPath & "data\players\batters\des\" & playerID & ".txt", False)
            If dataArray(1, 13) <> Nothing AndAlso dataArray(1, 13) > 0 Then 'SB vs CS
                projProb(0, 12) = CDbl(dataArray(1, 11)) / CDbl(dataArray(1, 13))
                projProb(1, 12) = CDbl(dataArray(1, 11)) / CDbl(dataArray(1, 13))
            Else
                projProb(0, 12) = 0
                projProb(1, 12) = 0
            End If
            projProb(0, 14) = dataArray(1, 8)
            projProb(1, 14) = dataArray(1, 8)
        Else
            projProb(0, 12) = 0
            projProb(1, 12) = 0
            projProb(0, 14) = "R"
            projProb(1, 14) = "R"
        End If
        'win projection
        projProb(0, 0) = playerID
        ' Row 0 skips probs row 2, so it blends the vsR_ history; row 1 skips row 1 and uses vsL_.
        ' c = 3 picks the batter settings column.
        blendProbs(projProb, 0, probs, steamProb, 2, 3, simSettingsW, simSettingsL)
        ' wOBA receives 1B, 2B, 3B, HR, BB and HBP (projProb column 7) with PA 1, because the
        ' inputs are already per-PA rates.
        projProb(0, 13) = wOBA(projProb(0, 1), projProb(0, 2), projProb(0, 3), projProb(0, 4), projProb(0, 5), projProb(0, 7), 1)
        'lose projection
        projProb(1, 0) = playerID
        blendProbs(projProb, 1, probs, steamProb, 1, 3, simSettingsW, simSettingsL)
        projProb(1, 13) = wOBA(projProb(1, 1), projProb(1, 2), projProb(1, 3), projProb(1, 4), projProb(1, 5), projProb(1, 7), 1)

        batProb = projProb
    End Function

    Function pitProb(playerID As Integer, pitcherType As String, parkFactors As Boolean, platoonSplits As Boolean, simSettingsW As Object, simSettingsL As Object)
        ' batProb for a pitcher, from what he allowed to batters. probs has batProb's rows: 0 this
        ' season up to gameDate, 1 all seasons vs right-handed batters, 2 vs left-handed batters
        ' (both overall when platoonSplits is off), 3 this season from the trend date on, 4
        ' projection, 5 league average. steamProb keeps the IP behind each row. "SP" takes column
        ' 1 of the settings and leagueAvgProb row 0, anything else column 2 and row 1.
        Dim probs(5, 7) As Object
        Dim steamProb(5) As Object
        Dim c As Integer = 2
        Dim avgRow As Integer = 1
        If pitcherType = "SP" Then
            c = 1
            avgRow = 0
        End If
        Dim sides As String() = {"", "vsR_", "vsL_", ""}
        Dim pre As String
        Dim calcCols As String()
        Dim res As Object
        For s = 0 To 3
            ' The first eight names keep batProb's order, which gameStats' NL scaling relies on.
            ' A platoon row gets the share of the IP that its PA are of all PA.
            If platoonSplits = True Then pre = sides(s) Else pre = ""
            calcCols = {pre & "h1B", pre & "h2B", pre & "h3B", pre & "HR", pre & "BB", pre & "IBB", pre & "HBP", pre & "SO", pre & "PA", "IP", "PA"}
            If s = 0 Then
                ' As in batProb, only this call imports the file; the later platoon and trend
                ' calls and the role call below pass importData False.
                res = gameStats(playerID, "pit", calcCols, {"colNames"},, True,, Year(Date.FromOADate(gameDate)),, gameDate, True, parkFactors)
            ElseIf s = 3 Then
                res = gameStats(playerID, "pit", calcCols, {"colNames"},, True,, Year(Date.FromOADate(gameDate)),, gameDate, True, parkFactors, CInt(Today.ToOADate - 15), False)
            Else
                res = gameStats(playerID, "pit", calcCols, {"colNames"},, True,,,, gameDate, True, parkFactors,, False)
            End If
            If UBound(res, 2) > 0 Then
                For i = 0 To 7
                    probs(s, i) = res(0, i) / res(0, 8)
                Next
                ' Example: 60 IP, 120 PA against this side and 250 PA overall give 60 * 120 / 250
                ' = 28.8 IP.
                steamProb(s) = res(0, 9) * res(0, 8) / res(0, 10)
            End If
        Next
        ' Batters faced per appearance in this role (PITCHER_TYPE), all seasons, moved from the
        ' league's toward the pitcher's own as his IP in the role near the history limit. It
        ' reuses the imported rows, so it must run before the projection import.
        Dim bfApp As Double = leagueAvgProb(avgRow, 9)
        ' res(0, 0) is PA, res(0, 1) is IP and res(0, 2) is the game count appended because games
        ' is True.
        res = gameStats(playerID, "pit", {"PA", "IP"}, {"colNames"},, True,,, pitcherType, gameDate, True,,, False)
        If UBound(res, 2) > 0 AndAlso res(0, 2) > 0 Then
            ' Example: 50 IP against a reference of 100 gives a weight of 0.5, so 4 batters per
            ' game blended with a league figure of 6 gives 5.
            Dim wLoad As Double = Math.Min(CDbl(res(0, 1)) / CDbl(simSettingsL(2, c)), 1)
            bfApp = wLoad * res(0, 0) / res(0, 2) + (1 - wLoad) * bfApp
        End If
        ' The projection's columns are found by name: PA, H, HR, BB, SO and IP, with TEAM in
        ' column 1 and PF_1B to PF_HR for the park adjustment. As in batProb, 100 PA or fewer are
        ' ignored, H less HR is split 75.5/22/2.5 into 1B/2B/3B, and IBB and HBP are 0.
        If fExists(thPath & "data\players\pitchers\projection\" & playerID & ".txt") Then
            importTextFile(thPath & "data\players\pitchers\projection\" & playerID & ".txt", False)
            Dim projStats As Object
            projStats = dataArray
            If parkFactors = True AndAlso dataArray(1, 1) <> "" Then projStats = applyParkFactors(projStats, True)
            Dim projPA As Double = projStats(1, findMatchArr(projStats, "PA", 0, 0, True))
            If projPA > 100 Then
                Dim projH As Double = projStats(1, findMatchArr(projStats, "H", 0, 0, True))
                Dim projHR As Double = projStats(1, findMatchArr(projStats, "HR", 0, 0, True))
                probs(4, 0) = (projH - projHR) * 0.755 / projPA
                probs(4, 1) = (projH - projHR) * 0.22 / projPA
                probs(4, 2) = (projH - projHR) * 0.025 / projPA
                probs(4, 3) = projHR / projPA
                probs(4, 4) = projStats(1, findMatchArr(projStats, "BB", 0, 0, True)) / projPA
                probs(4, 5) = 0
                probs(4, 6) = 0
                probs(4, 7) = projStats(1, findMatchArr(projStats, "SO", 0, 0, True)) / projPA
                ' When projPA is 100 or less, steamProb(4) stays empty and the projection gets a
                ' weight of 0 in blendProbs.
                steamProb(4) = CDbl(projStats(1, findMatchArr(projStats, "IP", 0, 0, True)))
            End If
        End If
        For ii = 0 To 7
            ' League row avgRow fills probs row 5, columns 0-7, with a sample of 0.
            probs(5, ii) = leagueAvgProb(avgRow, ii)
        Next
        steamProb(5) = 0
        Dim hand As String = "R"
        If fExists(thPath & "data\players\pitchers\des\" & playerID & ".txt") Then
            importTextFile(thPath & "data\players\pitchers\des\" & playerID & ".txt", False)
            hand = dataArray(1, 10)
        End If
        ' Row 0 is against right-handed batters and row 1 against left-handed ones. Columns: 0
        ' player ID, 1-8 blended outcome probabilities per batter faced in probs column order, 9
        ' the out in play (the remainder to 1), 10 expected batters faced per appearance in this
        ' role (the same in both rows; the league's is leagueAvgProb col 9), 11 the share of this
        ' row's outs in play that are double plays (leagueAvgProb col 10 of the role; the
        ' game_stats files hold nothing pitcher-specific for it), 12 unused (0), 13 xERA, 14 the
        ' throwing hand, column 10 of the des file ("R" without one).
        Dim projProb(1, 14) As Object
        For r = 0 To 1
            projProb(r, 0) = playerID
            ' r = 0 skips probs row 2 and r = 1 skips row 1, so each output row blends only its
            ' own platoon history.
            blendProbs(projProb, r, probs, steamProb, 2 - r, c, simSettingsW, simSettingsL)
            projProb(r, 10) = bfApp
            projProb(r, 11) = leagueAvgProb(avgRow, 10)
            projProb(r, 12) = 0
            ' IP per batter faced is the outs (SO and out in play) over 3.
            projProb(r, 13) = xERA(projProb(r, 4), projProb(r, 5), projProb(r, 7), projProb(r, 8), (projProb(r, 8) + projProb(r, 9)) / 3)
            projProb(r, 14) = hand
        Next
        pitProb = projProb
    End Function

    ''' <summary>
    ''' projProb is passed ByVal, but it holds an array reference, so the writes to its cells reach
    ''' the caller's array. The cells start empty, and adding to them treats them as 0.
    ''' </summary>
    Sub blendProbs(ByVal projProb As Object, ByVal row As Integer, ByVal probs As Object, ByVal steamProb As Object, ByVal skipRow As Integer, ByVal c As Integer, ByVal simSettingsW As Object, ByVal simSettingsL As Object)
        ' Blends the six probs rows of batProb or pitProb into projProb(row, 1-9). c is the
        ' settings column (1 starters, 2 relievers, 3 batters). The vs-right profile skips probs
        ' row 2 and the vs-left one skips row 1; the platoon row kept takes its weight from
        ' simSettings row 2 either way.
        Dim weights(5) As Double
        ' hist is the platoon row that is kept: skipRow 2 gives 1 and skipRow 1 gives 2.
        Dim hist As Integer = 3 - skipRow
        ' Each source gets its configured maximum times its sample (PA for batters, IP for
        ' pitchers) over the configured reference, capped at that maximum. Example: maximum 0.3,
        ' reference 600 and 300 PA give 0.15. A source with no data leaves steamProb empty, which
        ' converts to 0, so its weight is 0.
        weights(0) = Math.Min(CDbl(simSettingsW(1, c)) * CDbl(steamProb(0) / simSettingsL(1, c)), CDbl(simSettingsW(1, c)))
        weights(hist) = Math.Min(CDbl(simSettingsW(2, c)) * CDbl(steamProb(hist) / simSettingsL(2, c)), CDbl(simSettingsW(2, c)))
        weights(3) = Math.Min(CDbl(simSettingsW(3, c)) * CDbl(steamProb(3) / simSettingsL(3, c)), CDbl(simSettingsW(3, c)))
        weights(4) = Math.Min(CDbl(simSettingsW(4, c)) * CDbl(steamProb(4) / simSettingsL(4, c)), CDbl(simSettingsW(4, c)))
        weights(5) = simSettingsW(5, c)
        ' Any shortfall goes to the projection when its sample exceeds 85% of its reference.
        ' Otherwise league average takes 1 minus the rest, so the weights always sum to 1.
        If weights(0) + weights(hist) + weights(3) + weights(4) + weights(5) < 1 AndAlso (steamProb(4) / simSettingsL(4, c)) > 0.85 Then
            weights(4) = 1 - (weights(0) + weights(hist) + weights(3) + weights(5))
        Else
            weights(5) = 1 - (weights(0) + weights(hist) + weights(3) + weights(4))
        End If
        ' Every row except skipRow adds pVal times its weight to columns 1-8; the IBB column
        ' (index 5) and NaN cells count as 0.
        Dim samplVar As Double = 0.0
        Dim pVal As Double
        For i = 0 To 5
            If i <> skipRow Then
                For ii = 0 To 7
                    If Double.IsNaN(probs(i, ii)) = True Then
                        pVal = 0
                    Else
                        If ii = 5 Then 'IBB
                            pVal = 0
                        Else
                            pVal = probs(i, ii)
                        End If
                    End If
                    projProb(row, ii + 1) = projProb(row, ii + 1) + (pVal * weights(i))
                    ' Only on the last row, 5, does samplVar add up columns 1-8, which by then
                    ' hold the full blend, so column 9 becomes 1 minus their total. Example:
                    ' totals of 0.70 leave 0.30.
                    If i = 5 Then samplVar = samplVar + projProb(row, ii + 1)
                Next
            End If
        Next
        projProb(row, 9) = 1 - samplVar
    End Sub

    ''' <summary>
    ''' A linear run estimate built from HR, walks plus hit batters, and strikeouts per inning, plus
    ''' 3.147. Rates per batter faced work because ip is the matching IP per batter. Example: HR
    ''' 0.03, BB 0.08, HBP 0.01, SO 0.22 and ip 0.23 give (0.39 + 0.27 - 0.44) / 0.23 + 3.147 =
    ''' 4.10.
    ''' </summary>
    Function xERA(ByVal hr As Double, ByVal bb As Double, ByVal hbp As Double, ByVal so As Double, ByVal ip As Double)
        xERA = ((13 * hr) + (3 * (bb + hbp)) - (2 * so)) / ip + 3.147
    End Function

    ''' <summary>
    ''' Sums linear weights for each way of reaching base and divides by PA; other outcomes add
    ''' nothing. Example: 0.15 1B, 0.05 2B, 0.03 HR, 0.08 BB and PA 1 give 0.1332 + 0.0636 + 0.0630
    ''' + 0.0552 = 0.315.
    ''' </summary>
    Function wOBA(ByVal xSingle As Double, ByVal xDouble As Double, ByVal triple As Double, ByVal HR As Double, ByVal BB As Double, ByVal HBP As Double, ByVal PA As Double)
        wOBA = (0.69 * BB) + (0.722 * HBP) + (0.888 * xSingle) + (1.271 * xDouble) + (1.616 * triple) + (2.101 * HR)
        wOBA = wOBA / PA
    End Function

    ''' <summary>
    ''' This is on-base plus slugging over one common denominator: (hits + walks + HBPs) / (atBats +
    ''' walks + sacHits + HBPs) plus totalBases / atBats. With zero atBats the Double result is NaN
    ''' or infinity rather than an error.
    ''' </summary>
    Function OPS(ByVal atBats As Double, ByVal hits As Double, ByVal walks As Double, ByVal HBPs As Double, ByVal totalBases As Double, ByVal sacHits As Double)
        OPS = ((atBats * (hits + walks + HBPs)) + (totalBases * (atBats + walks + sacHits + HBPs))) / (atBats * (atBats + walks + sacHits + HBPs))
    End Function

    ''' <summary>
    ''' A linear model of the strikeout-to-walk ratio, HR and hits per nine innings, and GBs as
    ''' passed, plus the intercept. Zero walks or IPs produce an infinite or NaN Double rather than
    ''' an error.
    ''' </summary>
    Function sERA(ByVal SOs As Double, ByVal walks As Double, ByVal HRs As Double, ByVal hits As Double, ByVal IPs As Double, ByVal GBs As Double)
        Dim intercept As Double = 0.727
        Dim soBBCoef As Double = -0.238
        Dim hrCoef As Double = 1.212
        Dim hitCoef As Double = 0.43
        Dim gbCoef As Double = -1.534
        sERA = (soBBCoef * (SOs / walks)) + (hrCoef * (9 / IPs * HRs)) + (hitCoef * (9 / IPs * hits)) + (gbCoef * (GBs)) + intercept
    End Function

    ''' <summary>
    ''' Uses the same form as sERA, without the GBs term and with its own coefficients.
    ''' </summary>
    Function rERA(ByVal SOs As Double, ByVal walks As Double, ByVal HRs As Double, ByVal hits As Double, ByVal IPs As Double)
        Dim intercept As Double = 0.147
        Dim soBBCoef As Double = -0.223
        Dim hrCoef As Double = 1.434
        Dim hitCoef As Double = 0.385
        rERA = (soBBCoef * (SOs / walks)) + (hrCoef * (9 / IPs * HRs)) + (hitCoef * (9 / IPs * hits)) + intercept
    End Function

    ''' <summary>
    ''' Combines two rates relative to a league rate through their odds ratios. Example: 0.300 and
    ''' 0.250 with league 0.260 give 0.2885 / (0.2885 + 0.7095) = 0.289.
    ''' </summary>
    Function log5(ByVal BatAvg As Double, ByVal PitAvg As Double, ByVal LgAvg As Double) As Double
        log5 = (BatAvg * PitAvg / LgAvg) / ((BatAvg * PitAvg / LgAvg) + ((1 - BatAvg) * (1 - PitAvg) / (1 - LgAvg)))
    End Function

    ''' <summary>
    ''' Averages the two z-scores, divides by the square root of 2 and converts back to a rate,
    ''' which reduces to (BatAvg + PitAvg - 2 * LgAvg) / Sqrt(2) + LgAvg. Example: 0.300, 0.250 and
    ''' 0.260 give 0.03 / 1.414 + 0.260 = 0.281.
    ''' </summary>
    Function moreyZ(ByVal BatAvg As Double, ByVal PitAvg As Double, ByVal LgAvg As Double) As Double
        moreyZ = (((BatAvg - LgAvg) / Math.Sqrt(LgAvg * (1 - LgAvg))) + ((PitAvg - LgAvg) / Math.Sqrt(LgAvg * (1 - LgAvg)))) / Math.Sqrt(2) * Math.Sqrt(LgAvg * (1 - LgAvg)) + LgAvg
    End Function

    ''' <summary>
    ''' Cells where the second index exceeds the first go to probHome, and cells where the first
    ''' exceeds the second go to probAway. Ties on the diagonal are dropped and the result is
    ''' probHome's share of the rest; an all-zero grid returns 0. The matrix must reach index 20 in
    ''' both dimensions.
    ''' </summary>
    Function pHome(ByVal scoreMatrix As Object) As Double 'probability of home win
        Dim probHome As Double = 0
        Dim probAway As Double = 0
        For i = 0 To 20 'home score
            For ii = 0 To 20 'away score
                If ii > i Then probHome = probHome + scoreMatrix(i, ii)
                If ii < i Then probAway = probAway + scoreMatrix(i, ii)
            Next
        Next
        If (probHome + probAway) = 0 Then
            probHome = 0
        Else
            probHome = probHome / (probHome + probAway)
        End If
        pHome = probHome
    End Function

    ''' <summary>
    ''' Same as pHome, but line is added to the second index first. Example: with line -1.5, cell
    ''' (3, 5) counts for probHome since 3.5 &gt; 3, while cell (4, 5) counts for probAway. A
    ''' whole-number line drops exact ties.
    ''' </summary>
    Function pHcpHome(ByVal scoreMatrix As Object, ByVal line As Double) As Double 'probability of home handicap win
        Dim probHome As Double = 0
        Dim probAway As Double = 0
        For i = 0 To 20 'home score
            For ii = 0 To 20 'away score
                If ii + line > i Then probHome = probHome + scoreMatrix(i, ii)
                If ii + line < i Then probAway = probAway + scoreMatrix(i, ii)
            Next
        Next
        If (probHome + probAway) = 0 Then
            probHome = 0
        Else
            probHome = probHome / (probHome + probAway)
        End If
        pHcpHome = probHome
    End Function

    ''' <summary>
    ''' Cells whose index sum is above line go over and those below go under, and the result is
    ''' over's share. An integer line drops totals equal to it, while a half line such as 8.5 leaves
    ''' no ties.
    ''' </summary>
    Function pOver(ByVal scoreMatrix As Object, ByVal line As Double) As Double 'line total
        Dim probOver As Double = 0
        Dim probUnder As Double = 0
        For i = 0 To 20 'home score
            For ii = 0 To 20 'away score
                If i + ii > line Then probOver = probOver + scoreMatrix(i, ii)
                If i + ii < line Then probUnder = probUnder + scoreMatrix(i, ii)
            Next
        Next
        If probOver + probUnder = 0 Then
            probOver = 0
        Else
            probOver = probOver / (probOver + probUnder)
        End If
        pOver = probOver
    End Function

    ''' <summary>
    ''' Returns the first-index and second-index values weighted by each cell, plus the cell total,
    ''' without dividing by that total. Both loops use the first dimension's bound, so the grid is
    ''' read as square. gTotal is an Integer, so the running sum is rounded at each step.
    ''' </summary>
    Function rpg(ByVal scoreMatrix As Object)
        Dim scoreH As Double
        Dim scoreA As Double
        Dim gTotal As Integer
        For i = 0 To UBound(scoreMatrix)
            For ii = 0 To UBound(scoreMatrix)
                scoreH = scoreH + (i * scoreMatrix(i, ii))
                scoreA = scoreA + (ii * scoreMatrix(i, ii))
                gTotal = gTotal + scoreMatrix(i, ii)
            Next
        Next
        rpg = {scoreH, scoreA, gTotal}
    End Function
    Function EurToUs(ByVal selOdds As Double)
        ' Nothing for a Double is 0, so zero odds return 0.
        If selOdds = Nothing Then
            EurToUs = 0
        Else
            ' Example: 2.5 gives +150 and 1.5 gives 100 / -0.5 = -200.
            If selOdds >= 2 Then
                EurToUs = (selOdds - 1) * 100
            Else
                EurToUs = (-100 / (selOdds - 1))
            End If
        End If
    End Function

    Function UsToEur(ByVal selOdds As Double)
        ' Zero odds return 0; otherwise +150 gives 2.5, and -200 gives 100 / 200 + 1 = 1.5.
        If selOdds = Nothing Then
            UsToEur = 0
        Else
            If selOdds >= 100 Then
                UsToEur = selOdds / 100 + 1
            Else
                UsToEur = 100 / Math.Abs(selOdds) + 1
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns eight display strings for a game: roof note, description, temperature, the team's
    ''' reference temperature, wind text, weather picture, wind arrow picture and the effect
    ''' percentage. The team code is characters 19-21 of gameId2, and the forecast comes from row 0
    ''' of the game's weather.txt. Without that file, everything but the roof note is empty.
    ''' </summary>
    Function weather(ByVal gameId2 As String)
        Dim windDirecStr As String = ""
        Dim arrowPath As String = ""
        Dim weatherPic As String = ""
        Dim roofPath As String = ""
        Dim weatherDes As String = "forecast N/A"
        Dim teamAbbr As String = Mid(gameId2, 19, 3)
        Dim tempVal As String
        Dim tCheck As String
        Dim windVel As String
        Dim ddb As Double
        Dim windEffect As String
        Dim b0, b1, b2, b3 As Double
        Dim windDir As Integer
        Dim spc As Integer
        Dim tIndex As Integer = findMatchArr(weatherRoof, teamAbbr, 0, 0, False)
        If tIndex > 0 Then
            ' A weatherRoof row with 0 in column 1 reads as retractable and any other value as a
            ' dome; a team not found there gets no note.
            If weatherRoof(tIndex, 1) = 0 Then
                roofPath = "*Retractable roof"
            Else
                roofPath = "*Dome"
            End If
        Else
            roofPath = ""
        End If
        If fExists(thPath & "user\game_data\" & gameId2 & "\weather.txt") Then
            importTextFile(thPath & "user\game_data\" & gameId2 & "\weather.txt", False)
            weatherDes = dataArray(0, 2)
            ' The first keyword found in the lowercased description, checked in order rain,
            ' thunder, overcast and clear, picks the picture; any other non-empty text gets
            ' sun_cloud.
            If InStr(1, LCase(dataArray(0, 2)), "rain") > 0 Then
                weatherPic = thPath & "pictures\weather\rain.png"
            Else
                If InStr(1, LCase(dataArray(0, 2)), "thunder") > 0 Then
                    weatherPic = thPath & "pictures\weather\thunder.png"
                Else
                    If InStr(1, LCase(dataArray(0, 2)), "overcast") > 0 Then
                        weatherPic = thPath & "pictures\weather\cloud.png"
                    Else
                        If InStr(1, LCase(dataArray(0, 2)), "clear") > 0 Then
                            weatherPic = thPath & "pictures\weather\sun.png"
                        Else
                            If dataArray(0, 2) = "" Then
                                weatherPic = ""
                            Else
                                weatherPic = thPath & "pictures\weather\sun_cloud.png"
                            End If
                        End If
                    End If
                End If
            End If
            tempVal = dataArray(0, 0) & " F"
            tCheck = "(" & Format(desTeams(homeTeamRow, 7), "0") & " F)"
            On Error Resume Next
            Err.Clear()
            ' The forecast temperature in column 0 is taken as a ratio of the team's column 7 in
            ' desTeams at homeTeamRow; if the division raises an error, the ratio is 1.
            Dim projTemp As Double = dataArray(0, 0) / desTeams(homeTeamRow, 7)
            If Err.Number <> Nothing Then projTemp = 1
            On Error GoTo 0
            ' Finds the weatherTemp row whose column-0 bound is below the ratio while the next
            ' row's bound is at or above it, and takes four coefficients from that row. With no
            ' match, b0-b3 stay 0.
            For i = 1 To UBound(weatherTemp) - 1
                If projTemp > CDbl(weatherTemp(i, 0)) And projTemp <= CDbl(weatherTemp(i + 1, 0)) Then
                    b0 = weatherTemp(i, 1) 'temp
                    b1 = weatherTemp(i, 2) 'humidex
                    b2 = weatherTemp(i, 3) 'feltTemp
                    b3 = weatherTemp(i, 4) 'adjTemp
                    Exit For
                End If
            Next
            Dim avgWindTeam As Integer
            Dim windRow As Integer = findMatchArr(desTeams, teamAbbr, 0, 0, False)
            ' Forecast column 3 names a weatherWind column, and the team's desTeams column 5 names
            ' its row. Their cell is a direction code from 0 to 7 that picks the arrow picture; a
            ' miss on either gives code 8, meaning no text or arrow.
            avgWindTeam = findMatchArr(weatherWind, dataArray(0, 3), 0, 0, True)
            tIndex = findMatchArr(weatherWind, desTeams(windRow, 5), 0, 0, False)
            If tIndex > 0 And avgWindTeam > 0 Then
                windDir = weatherWind(tIndex, avgWindTeam)
                arrowPath = thPath & "pictures\weather\arrow" & windDir & ".png"
            Else
                windDir = 8
                arrowPath = ""
            End If
            Select Case windDir
                Case 0 : windDirecStr = "Out to CF"
                Case 1 : windDirecStr = "Out to RF"
                Case 2 : windDirecStr = "L to R"
                Case 3 : windDirecStr = "In from LF"
                Case 4 : windDirecStr = "In from CF"
                Case 5 : windDirecStr = "In from RF"
                Case 6 : windDirecStr = "R to L"
                Case 7 : windDirecStr = "Out to LF"
                Case 8 : windDirecStr = ""
            End Select
            ' The wind text uses speed column 4 with the direction text appended, or "wind N/A"
            ' when column 4 is empty.
            If dataArray(0, 4) <> "" Then
                windVel = dataArray(0, 4) & " m/s " & windDirecStr
            Else
                windVel = "wind N/A"
            End If
            If windDirecStr <> "" Then
                For i = 1 To UBound(weatherWind1B, 2) - 1
                    If CInt(dataArray(0, 4)) = 0 Then
                        spc = 1
                        Exit For
                    Else
                        If CInt(dataArray(0, 4)) > CInt(weatherWind1B(0, i)) And CInt(dataArray(0, 4)) <= CInt(weatherWind1B(0, i + 1)) Then
                            spc = i
                            Exit For
                        End If
                    End If
                Next
                windRow = findMatchArr(weatherWind1B, windDirecStr, 0, 0, False)
            End If
            If windDirecStr <> "" Then
                For i = 1 To UBound(weatherWind1B, 2) - 1
                    If CInt(dataArray(0, 4)) = 0 Then
                        spc = 2
                    Else
                        If CInt(dataArray(0, 4)) > CInt(weatherWind1B(0, i)) And CInt(dataArray(0, 4)) <= CInt(weatherWind1B(0, i + 1)) Then
                            spc = i
                            Exit For
                        End If
                    End If
                Next
                windRow = findMatchArr(weatherWind1B, windDirecStr, 0, 0, False)
                ' The effect appears only when a direction is known and uses only b0-b3. Example:
                ' all four at 1.02 give ddb = 0.02 * 5.699 = 0.114, and 0.114 / 8.38 shows as
                ' "+1%". Negative values carry their own minus sign.
                ddb = 0.879 * (b0 - 1) + 1.241 * (b1 - 1) + 1.567 * (b2 - 1) + 2.012 * (b3 - 1)
                If ddb > 0 Then
                    windDirecStr = Format(((ddb + 8.38) / 8.38) - 1, "+0%")
                Else
                    windDirecStr = Format(((ddb + 8.38) / 8.38) - 1, "0%")
                End If
                windEffect = windDirecStr
            Else
                windEffect = ""
            End If
        Else
            weatherDes = ""
            tempVal = ""
            tCheck = ""
            windVel = ""
            weatherPic = ""
            arrowPath = ""
            windEffect = ""
        End If
        weather = {roofPath, weatherDes, tempVal, tCheck, windVel, weatherPic, arrowPath, windEffect}
    End Function

    Function betResult(ByVal gameID2 As String, ByVal betType As String, ByVal teamSide As String, ByVal hcp As Double) As String
        On Error Resume Next
        Err.Clear()
        Dim winTeam As String
        ' Settles a bet from the schedule row matching gameID2. Columns 6 and 7 are the two teams,
        ' paired with scores in columns 8 and 9. A game whose status in column 5 is not "Final" or
        ' "Completed Early" is always a push.
        Dim sRow As Integer = findMatchArr(schedule, gameID2, 0, 0, False)
        On Error GoTo 0
        ' An Integer compared with Nothing is compared with 0, so a row index of 0 also settles as
        ' a push.
        If Err.Number <> 0 Or sRow = Nothing Then
            betResult = "push" 'error
        Else
            If schedule(sRow, 5) = "Final" Or schedule(sRow, 5) = "Completed Early" Then
                Select Case betType
                    Case "ML"
                        ' A moneyline goes to the higher score, and a tied score is a push.
                        If CInt(schedule(sRow, 8)) > CInt(schedule(sRow, 9)) Then
                            winTeam = schedule(sRow, 6)
                        Else
                            If CInt(schedule(sRow, 8)) < CInt(schedule(sRow, 9)) Then
                                winTeam = schedule(sRow, 7)
                            Else
                                winTeam = "push"
                            End If
                        End If
                        If winTeam = "push" Then
                            betResult = "push"
                        Else
                            If winTeam = teamSide Then
                                betResult = "win"
                            Else
                                betResult = "loss"
                            End If
                        End If
                    Case "RL"
                        Dim homeAddOn As Double
                        Dim awayAddOn As Double
                        ' The handicap is added to the score of the side that was bet. Example:
                        ' the column-6 team at -1.5 winning 5-4 scores 3.5 against 4, so the
                        ' column-7 team wins and the bet is a loss.
                        If teamSide = schedule(sRow, 6) Then
                            homeAddOn = hcp
                            awayAddOn = 0
                        Else
                            homeAddOn = 0
                            awayAddOn = hcp
                        End If
                        If (CInt(schedule(sRow, 8)) + homeAddOn) > (CInt(schedule(sRow, 9)) + awayAddOn) Then
                            winTeam = schedule(sRow, 6)
                        Else
                            If (CInt(schedule(sRow, 8)) + homeAddOn) < (CInt(schedule(sRow, 9)) + awayAddOn) Then
                                winTeam = schedule(sRow, 7)
                            Else
                                winTeam = "push"
                            End If
                        End If
                        If winTeam = "push" Then
                            betResult = "push"
                        Else
                            If winTeam = teamSide Then
                                betResult = "win"
                            Else
                                betResult = "loss"
                            End If
                        End If
                    Case "TOT"
                        Dim homeAddOn As Double
                        Dim awayAddOn As Double
                        If teamSide = "Under" Then
                            homeAddOn = hcp
                            awayAddOn = 0
                        Else
                            homeAddOn = 0
                            awayAddOn = hcp
                        End If
                        ' The total of both scores is compared with hcp. Example: 5-4 against 8.5
                        ' is over; a total equal to hcp is a push.
                        If (CInt(schedule(sRow, 8)) + CInt(schedule(sRow, 9))) < hcp Then
                            winTeam = "Under"
                        Else
                            If (CInt(schedule(sRow, 8)) + CInt(schedule(sRow, 9))) > hcp Then
                                winTeam = "Over"
                            Else
                                winTeam = "push"
                            End If
                        End If
                        If winTeam = "push" Then
                            betResult = "push"
                        Else
                            If winTeam = teamSide Then
                                betResult = "win"
                            Else
                                betResult = "loss"
                            End If
                        End If
                End Select
            Else
                betResult = "push"
            End If
        End If
    End Function
End Module
