Module ModuleSim
    ''' <summary>
    ''' Rows 0 to 9 of the two working arrays hold the first split returned by pitProb and batProb,
    ''' and rows 10 to 19 hold the second.
    ''' </summary>
    Function simProb(ByVal selGameID As String, ByVal sp As Integer, ByVal bp As Object, ByVal lineup As Object, ByVal league As String, Optional homeAdv As Double = 0, Optional pf As Boolean = False, Optional platoonSplits As Boolean = False, Optional weather As Boolean = False, Optional umpireImpact As Boolean = False, Optional pitcherSpot As Integer = 0)
        Dim windArr As String
        Dim windDirection As Integer
        Dim wAvg As Double
        Dim rw, cl, windCol As Integer
        Dim c, c1, c2 As Integer
        Dim bo As Double
        Dim awayPPitProb(19, 14), awayPBatProb(19, 14)
        Dim avgAgainstSP(9), avgAgainstRP(9), RunsVsP(19)
        Dim bpProb, spProb
        Dim bo2 As Integer
        ' The advantage multiplies both the batter and the pitcher factor, so it is halved first.
        ' With homeAdv 0.04, the first seven outcomes are scaled by 1.02 * 1.02 = 1.0404 and the
        ' last two by 0.98 * 0.98 = 0.9604.
        homeAdv = homeAdv / 2
        ' gets a list baseball probabilities
        ' 50/50 for home field
        ' gets a list baseball probabilities
        For rw = 0 To 9
            ' Row 0 pairs the starter with the leadoff batter. Row 9 uses bp(8, 0).
            If rw = 0 Then        ' starting pitcher
                spProb = ModuleTH.pitProb(sp, "SP", pf, platoonSplits, simSettingsW, simSettingsL)
                bpProb = ModuleTH.batProb(lineup(rw, 0), pf, platoonSplits, simSettingsW, simSettingsL)
            ElseIf rw = 9 Then
                spProb = ModuleTH.pitProb(bp(rw - 1, 0), "RP", pf, platoonSplits, simSettingsW, simSettingsL)
                bpProb = ModuleTH.batProb(999999, pf, platoonSplits, simSettingsW, simSettingsL)
            Else
                spProb = ModuleTH.pitProb(bp(rw - 1, 0), "RP", pf, platoonSplits, simSettingsW, simSettingsL)
                bpProb = ModuleTH.batProb(lineup(rw, 0), pf, platoonSplits, simSettingsW, simSettingsL)
            End If
            For cl = 0 To 14
                awayPPitProb(rw, cl) = spProb(0, cl)
                awayPPitProb(rw + 10, cl) = spProb(1, cl)
                awayPBatProb(rw, cl) = bpProb(0, cl)
                awayPBatProb(rw + 10, cl) = bpProb(1, cl)
            Next cl
            avgAgainstSP(rw) = bpProb(0, 12) / 2 + bpProb(1, 12) / 2
            avgAgainstRP(rw) = spProb(0, 10) / 2 + spProb(1, 10) / 2
            RunsVsP(rw) = spProb(0, 11)
            RunsVsP(rw + 10) = spProb(1, 11)
        Next rw
        ' if no DH the pitcher hits in his own lineup spot
        If league = "NL" Then
            ' A pitcherSpot of 0 leaves the lineup unchanged, so slot 0 is never replaced. Columns
            ' 1 to 9 take the pitcher batting rates, and columns 10 to 12 are zeroed.
            If pitcherSpot > 0 Then
                awayPBatProb(pitcherSpot, 0) = lineup(pitcherSpot, 0)
                awayPBatProb(pitcherSpot + 10, 0) = lineup(pitcherSpot, 0)
                For cl = 1 To 12
                    If cl <= 9 Then
                        awayPBatProb(pitcherSpot, cl) = pitBattingProb(0, cl - 1)
                        awayPBatProb(pitcherSpot + 10, cl) = pitBattingProb(0, cl - 1)
                    Else
                        awayPBatProb(pitcherSpot, cl) = 0
                        awayPBatProb(pitcherSpot + 10, cl) = 0
                    End If
                Next cl
                awayPBatProb(pitcherSpot, 14) = "R" ' the pitchers hit righty
                awayPBatProb(pitcherSpot + 10, 14) = "R" ' the pitchers hit righty
            End If
        End If
        ' The row index is batter slot + pitcher row * 10, so row 37 is pitcher row 3 facing slot
        ' 7.
        Dim possiblity(99, 10) As Double
        ' now, one team may have different probabilities at different slots in the game
        For rw = 0 To 9 ' pitcher probability 
            For cl = 0 To 9 ' batter probability
                For c = 1 To 9 ' calculate 9 different outcomes
                    'SINGLE, DOUBLE, TRIPLE, HR, BB, KK, ERR, OUT, HPB, FPO, SF 
                    If awayPBatProb(cl, 14) = "S" AndAlso awayPPitProb(rw, 14) = "R" Then
                        c1 = 10
                    ElseIf awayPBatProb(cl, 14) = "S" AndAlso awayPPitProb(rw, 14) = "L" Then
                        c1 = 0
                    ElseIf awayPBatProb(cl, 14) = "R" Then
                        c1 = 0
                    Else : c1 = 10
                    End If
                    If awayPPitProb(rw, 14) = "R" Then
                        c2 = 0
                    Else
                        c2 = 10
                    End If
                    bo = 0 ' calculate the batting probability adjustment based on the pitcher throwing/batter batting
                    ' bo sums the nine unscaled outcome products, so dividing by it makes the nine
                    ' outcomes sum to 1 before the home adjustment.
                    For bo2 = 0 To 8
                        bo += (CDbl(awayPPitProb(rw + c2, bo2 + 1)) * CDbl(awayPBatProb(cl + c1, bo2 + 1))) / CDbl(leagueAvgProb(2, bo2))
                    Next bo2
                    If c <= 7 Then
                        possiblity(cl + (rw * 10), c - 1) = CDbl(awayPBatProb(cl + c1, c) * (1 + homeAdv)) * CDbl(awayPPitProb(rw + c2, c) * (1 + homeAdv)) / CDbl(leagueAvgProb(2, c - 1)) / bo
                    Else
                        possiblity(cl + (rw * 10), c - 1) = CDbl(awayPBatProb(cl + c1, c) * (1 - homeAdv)) * CDbl(awayPPitProb(rw + c2, c) * (1 - homeAdv)) / CDbl(leagueAvgProb(2, c - 1)) / bo
                    End If
                Next c
                ' Columns 9 and 10 are copied from the batter unchanged and take no part in the
                ' normalising or the final balancing.
                possiblity(cl + (rw * 10), 9) = awayPBatProb(cl, 10)
                possiblity(cl + (rw * 10), 10) = awayPBatProb(cl, 11)
            Next cl
        Next rw
        Dim rwBStrength As Double = 1
        Dim rwPStrength As Double = 1
        Dim clBStrength As Double = 1
        Dim clPStrength As Double = 1
        For rw = 0 To 99
            ' The last digit of the row index is the batter slot, so 37 gives 7.
            cl = Right(rw, 1)
            ' DETERMINE STRENGTH OF PITCHER AND BATTER AT THIS SLOT
            If pf Then
                If awayPBatProb(cl, 14) = "R" Then
                    rwPStrength = desTeams(homeTeamRow, 14) / 100
                    clPStrength = desTeams(homeTeamRow, 16) / 100
                    rwBStrength = desTeams(homeTeamRow, 18) / 100
                    clBStrength = desTeams(homeTeamRow, 20) / 100
                Else
                    If awayPBatProb(cl, 14) = "S" Then
                        If awayPPitProb(rw \ 10, 14) = "R" Then
                            rwPStrength = desTeams(homeTeamRow, 13) / 100
                            clPStrength = desTeams(homeTeamRow, 15) / 100
                            rwBStrength = desTeams(homeTeamRow, 17) / 100
                            clBStrength = desTeams(homeTeamRow, 19) / 100
                        Else
                            rwPStrength = desTeams(homeTeamRow, 14) / 100
                            clPStrength = desTeams(homeTeamRow, 16) / 100
                            rwBStrength = desTeams(homeTeamRow, 18) / 100
                            clBStrength = desTeams(homeTeamRow, 20) / 100
                        End If
                    Else
                        rwPStrength = desTeams(homeTeamRow, 13) / 100
                        clPStrength = desTeams(homeTeamRow, 15) / 100
                        rwBStrength = desTeams(homeTeamRow, 17) / 100
                        clBStrength = desTeams(homeTeamRow, 19) / 100
                    End If
                End If
            Else
                rwBStrength = 1
                clBStrength = 1
                rwPStrength = 1
                clPStrength = 1
            End If
            Dim rwTemp As Double = 1
            Dim weatherPAdv As Double = 1
            Dim weatherRAdv As Double = 1
            Dim weatherAAdv As Double = 1
            Dim weatherEAdv As Double = 1
            If weather Then
                ' The file is read again on each of the 100 rows. importTextFile refills
                ' dataArray, so the weather values must be used before the umpire file is imported
                ' below.
                If fExists(thPath & "user\game_data\" & gameID & "\weather.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\weather.txt", False)
                    If dataArray(0, 0) = "" Then GoTo noWeather
                    'cycle thru the weatherTemp array tofind the temp range
                    On Error Resume Next
                    Err.Clear()
                    rwTemp = dataArray(0, 0) / desTeams(homeTeamRow, 7)
                    If Err.Number <> 0 Then rwTemp = 1
                    On Error GoTo 0
                    ' Column 0 of weatherTemp must be ascending. Row c applies to ratios above its
                    ' bound, up to and including the next row's bound. A ratio outside every range
                    ' keeps all four factors at 1.
                    For c = 1 To UBound(weatherTemp) - 1
                        If rwTemp > weatherTemp(c, 0) And rwTemp <= weatherTemp(c + 1, 0) Then
                            weatherPAdv = weatherTemp(c, 1)
                            weatherRAdv = weatherTemp(c, 2)
                            weatherAAdv = weatherTemp(c, 3)
                            weatherEAdv = weatherTemp(c, 4)
                            Exit For
                        End If
                    Next c
                    ' find the wind column
                    windCol = findMatchArr(weatherWind, dataArray(0, 3), 0, 0, True)
                    cl = findMatchArr(weatherWind, desTeams(homeTeamRow, 5), 0, 0, False)
                    ' An index of 0 counts as no match. In that case windDirection keeps its
                    ' earlier value, which is 0 on the first row.
                    If cl > 0 And windCol > 0 Then
                        windDirection = weatherWind(cl, windCol)
                    End If
                    Select Case windDirection
                        Case 0
                            windArr = "Out to CF"
                        Case 1
                            windArr = "Out to RF"
                        Case 2
                            windArr = "L to R"
                        Case 3
                            windArr = "In from LF"
                        Case 4
                            windArr = "In from CF"
                        Case 5
                            windArr = "In from RF"
                        Case 6
                            windArr = "R to L"
                        Case 7
                            windArr = "Out to LF"
                        Case 8 : windArr = "" ' NO IMPACT
                    End Select
                    ' A wind entry replaces the four temperature factors with the wind factors of
                    ' each hit type (1B, 2B, 3B, HR tables of the same layout).
                    ' Direction 8 keeps the temperature factors.
                    If windArr <> "" Then
                        windCol = UBound(weatherWind1B, 2)
                        For c = 1 To UBound(weatherWind1B, 2) - 1
                            ' A wind speed of 0 uses wind column 1.
                            If CInt(dataArray(0, 4)) = 0 Then
                                windCol = 1
                                Exit For
                            Else
                                If CInt(dataArray(0, 4)) > CInt(weatherWind1B(0, c)) And CInt(dataArray(0, 4)) <= CInt(weatherWind1B(0, c + 1)) Then
                                    windCol = c
                                    Exit For
                                End If
                            End If
                        Next c
                        cl = findMatchArr(weatherWind1B, windArr, 0, 0, False)
                        weatherPAdv = weatherWind1B(cl, windCol)
                        weatherRAdv = weatherWind2B(findMatchArr(weatherWind2B, windArr, 0, 0, False), windCol)
                        weatherAAdv = weatherWind3B(findMatchArr(weatherWind3B, windArr, 0, 0, False), windCol)
                        weatherEAdv = weatherWindHR(findMatchArr(weatherWindHR, windArr, 0, 0, False), windCol)
                    End If
                Else
noWeather:      weatherPAdv = 1
                    weatherRAdv = 1
                    weatherAAdv = 1
                    weatherEAdv = 1
                End If
            Else
                weatherPAdv = 1
                weatherRAdv = 1
                weatherAAdv = 1
                weatherEAdv = 1
            End If
            Dim umpHitAdv As Double = 1
            Dim umpRunAdv As Double = 1
            If umpireImpact Then
                ' As on the screen, customUmpire.txt (an umpire id) takes precedence, and
                ' umpire.txt (a name) is read only when it is missing. An umpire not found in
                ' umpires leaves both factors at 1.
                If fExists(thPath & "user\game_data\" & gameID & "\customUmpire.txt") Then
                    importTextFile(thPath & "user\game_data\" & gameID & "\customUmpire.txt", False)
                    cl = findMatchArr(umpires, dataArray(0, 0), 0, 0, False)
                    If cl > 0 Then
                        umpHitAdv = umpires(cl, 6)
                        umpRunAdv = umpires(cl, 7)
                    End If
                Else
                    If fExists(thPath & "user\game_data\" & gameID & "\umpire.txt") Then
                        importTextFile(thPath & "user\game_data\" & gameID & "\umpire.txt", False)
                        cl = findMatchArr(umpires, dataArray(0, 0), 1, 0, False)
                        If cl > 0 Then
                            umpHitAdv = umpires(cl, 6)
                            umpRunAdv = umpires(cl, 7)
                        End If
                    Else
                        umpHitAdv = 1
                        umpRunAdv = 1
                    End If
                End If
            Else
                umpHitAdv = 1
                umpRunAdv = 1
            End If
            wAvg = 0
            ' Columns 5 and 6 are not scaled but still count toward the total.
            For cl = 0 To 8
                If cl = 0 Then
                    possiblity(rw, cl) = possiblity(rw, cl) * rwPStrength * weatherPAdv
                ElseIf cl = 1 Then
                    possiblity(rw, cl) = possiblity(rw, cl) * clPStrength * weatherRAdv
                ElseIf cl = 2 Then
                    possiblity(rw, cl) = possiblity(rw, cl) * rwBStrength * weatherAAdv
                ElseIf cl = 3 Then
                    possiblity(rw, cl) = possiblity(rw, cl) * clBStrength * weatherEAdv
                ElseIf cl = 4 Then
                    possiblity(rw, cl) = possiblity(rw, cl) * umpRunAdv
                ElseIf cl = 7 Then
                    possiblity(rw, cl) = possiblity(rw, cl) * umpHitAdv
                End If
                wAvg += possiblity(rw, cl)
            Next cl
            ' Column 8 absorbs the change so columns 0 to 8 again sum to 1. If the scaled total is
            ' 1.03, column 8 drops by 0.03.
            possiblity(rw, 8) = possiblity(rw, 8) - (wAvg - 1)
        Next rw
        ' Callers read the result by position.
        Return New Object() {possiblity, avgAgainstSP, avgAgainstRP, RunsVsP, awayPPitProb, awayPBatProb}
    End Function

    ''' <summary>
    ''' Plays the matchup nSims times, plate appearance by plate appearance, with the outcome
    ''' tables of the two simProb calls, and returns {score matrix, away batting, home batting,
    ''' away pitching, home pitching}. Every pair of arguments is (away team's, home team's).
    ''' </summary>
    Function simAlgo(ByVal probAway As Object, ByVal probHome As Object, ByVal sbCsAway As Object, ByVal sbCsHome As Object, ByVal workAway As Object, ByVal workHome As Object, ByVal dpAway As Object, ByVal dpHome As Object, ByVal pitAway As Object, ByVal pitHome As Object, ByVal batAway As Object, ByVal batHome As Object, ByVal simDate As Integer, ByVal league As String, ByVal extraInnings As Boolean, ByVal nSims As Integer, ByVal unknownSwitch As Boolean, ByVal pOutAdvance As Double, ByVal pExtraBase As Double, ByVal mainForm As Boolean, ByVal simGameType As String)
        ' Team t is 0 away, 1 home; team t bats with table t against the staff of team 1 - t.
        ' Table rows are batter slot + 10 * pitcher row (0 starter, 1-9 bullpen slots 0-8), columns
        ' 0-8 the chances of 1B, 2B, 3B, HR, BB, IBB, HBP, SO and out in play, 9 and 10 the
        ' runner's steal and caught-stealing chances per time on first.
        ' workAway/workHome (pitProb column 10) are the batters each pitcher row is expected to
        ' face in one appearance; an appearance lasts a draw between 75% and 125% of that.
        ' dpAway/dpHome (pitProb column 11, [r] vs right-handed, [r + 10] vs left-handed batters)
        ' are the shares of a pitcher's outs in play that are double plays. Not used: sbCs* (the
        ' SB/CS ratio, which columns 9 and 10 already carry), simDate, and unknownSwitch, which
        ' every caller passes as False.
        ' pOutAdvance: chance that an out in play with fewer than two outs moves every runner up
        ' a base (sacrifice fly, ground out to the right side). pExtraBase: chance that a runner
        ' takes an extra base on a hit (from second home or from first to third on a single, from
        ' first home on a double).
        ' About one out in play in five comes with a runner on first and fewer than two outs, the
        ' only time a double play can happen, so there its chance is the share over 0.2.
        Const dpChances As Double = 0.2
        Dim prob(1, 99, 10) As Double, work(1, 9) As Double, dp(1, 19) As Double
        Dim bat(1, 8, 14) As Double, pit(1, 9, 14) As Double ' totals, laid out as the output
        Dim scoreMatrix(20, 20) As Integer
        Dim bats() As Object = {batAway, batHome}
        Dim pits() As Object = {pitAway, pitHome}
        Dim pitcherSlot() As Integer = {-1, -1}
        Dim rnd As New Random()
        Dim t, p, r, c, g, k, s, b, row, outs, outsBefore, inning, lead As Integer
        Dim score(1), nextSlot(1), cur(1), faced(1), bases(3) As Integer
        Dim limit(1), u As Double
        Dim used(1, 9), firstPA, rbi, lefty As Boolean
        Dim sc As New List(Of Integer) ' slots that score on the play, lead runner first
        Dim bar As Panel = If(mainForm, FormMain.PanelSim3, FormMultiGameSim.PanelSim3)
        Dim barWidth As Integer = If(mainForm, FormMain.PanelSim2.Width, FormMultiGameSim.PanelSim2.Width)

        For r = 0 To 99
            For c = 0 To 10
                prob(0, r, c) = CDbl(probAway(r, c))
                prob(1, r, c) = CDbl(probHome(r, c))
            Next c
        Next r
        For r = 0 To 9
            work(0, r) = CDbl(workAway(r))
            work(1, r) = CDbl(workHome(r))
        Next r
        For r = 0 To 19
            dp(0, r) = CDbl(dpAway(r))
            dp(1, r) = CDbl(dpHome(r))
        Next r
        ' In an NL park outside spring games the pitcher bats in his own lineup slot, or in slot
        ' 8 when he is not in the lineup, as the callers told simProb. After he leaves, a pinch
        ' hitter (table slot 9, the league-average batter) takes that slot.
        If league = "NL" AndAlso simGameType <> "S" Then
            For t = 0 To 1
                pitcherSlot(t) = 8
                For s = 1 To 7
                    If CStr(bats(t)(s, 0)) = CStr(pits(t)(0, 0)) Then pitcherSlot(t) = s
                Next s
            Next t
        End If

        For g = 1 To nSims
            For t = 0 To 1
                score(t) = 0
                nextSlot(t) = 0
                cur(t) = 0
                faced(t) = 0
                limit(t) = work(t, 0) * (0.75 + 0.5 * rnd.NextDouble())
                For r = 1 To 9
                    used(t, r) = False
                Next r
            Next t
            inning = 1
            Do
                For t = 0 To 1
                    p = 1 - t
                    ' The bottom half is not played when the home side leads after the top.
                    If t = 1 AndAlso inning >= 9 AndAlso score(1) > score(0) Then Exit For
                    outs = 0
                    bases(1) = -1 : bases(2) = -1 : bases(3) = -1
                    firstPA = True
                    Do While outs < 3
                        ' A pitcher leaves once he has faced his batters; from the 9th on, the
                        ' closer (row 8) starts a half-inning that his side leads by 1 to 3 runs.
                        lead = score(p) - score(t)
                        r = -1
                        If faced(p) >= limit(p) Then r = nextReliever(used, p, inning, lead)
                        If firstPA AndAlso inning >= 9 AndAlso lead >= 1 AndAlso lead <= 3 AndAlso Not used(p, 8) Then r = 8
                        If r > 0 Then
                            cur(p) = r
                            used(p, r) = True
                            faced(p) = 0
                            limit(p) = work(p, r) * (0.75 + 0.5 * rnd.NextDouble())
                        End If
                        firstPA = False
                        s = nextSlot(t)
                        nextSlot(t) = (s + 1) Mod 9
                        b = If(s = pitcherSlot(t) AndAlso cur(t) <> 0, 9, s)
                        row = b + 10 * cur(p)
                        ' One uniform draw against the cumulative chances of columns 0-8.
                        u = rnd.NextDouble()
                        k = 0
                        Do While k < 8 AndAlso u >= prob(t, row, k)
                            u -= prob(t, row, k)
                            k += 1
                        Loop
                        sc.Clear()
                        rbi = True
                        outsBefore = outs
                        Select Case k
                            Case 0 ' single: every runner moves up one, some take one more
                                advanceRunners(bases, 1, sc)
                                If bases(3) >= 0 AndAlso rnd.NextDouble() < pExtraBase Then
                                    sc.Add(bases(3))
                                    bases(3) = -1
                                End If
                                If bases(2) >= 0 AndAlso bases(3) < 0 AndAlso rnd.NextDouble() < pExtraBase Then
                                    bases(3) = bases(2)
                                    bases(2) = -1
                                End If
                                bases(1) = s
                            Case 1 ' double
                                advanceRunners(bases, 2, sc)
                                If bases(3) >= 0 AndAlso rnd.NextDouble() < pExtraBase Then
                                    sc.Add(bases(3))
                                    bases(3) = -1
                                End If
                                bases(2) = s
                            Case 2 ' triple
                                advanceRunners(bases, 3, sc)
                                bases(3) = s
                            Case 3 ' home run
                                advanceRunners(bases, 3, sc)
                                sc.Add(s)
                            Case 4, 5, 6 ' BB, IBB, HBP: only forced runners move
                                If bases(1) >= 0 Then
                                    If bases(2) >= 0 Then
                                        If bases(3) >= 0 Then sc.Add(bases(3))
                                        bases(3) = bases(2)
                                    End If
                                    bases(2) = bases(1)
                                End If
                                bases(1) = s
                            Case 7 ' strikeout
                                outs += 1
                            Case 8 ' out in play
                                outs += 1
                                ' A switch hitter bats left against a right-hander.
                                lefty = bats(t)(b, 14) = "L" OrElse (bats(t)(b, 14) = "S" AndAlso pits(p)(cur(p), 14) <> "L")
                                If outs < 3 Then
                                    If bases(1) >= 0 AndAlso rnd.NextDouble() < dp(p, cur(p) + If(lefty, 10, 0)) / dpChances Then
                                        outs += 1
                                        bases(1) = -1
                                        rbi = False
                                        If outs < 3 Then advanceRunners(bases, 1, sc)
                                    ElseIf rnd.NextDouble() < pOutAdvance Then
                                        advanceRunners(bases, 1, sc)
                                    End If
                                End If
                        End Select
                        ' A game-ending hit other than a home run scores only the winning run.
                        If t = 1 AndAlso inning >= 9 AndAlso k <> 3 AndAlso score(1) + sc.Count > score(0) + 1 Then
                            sc.RemoveRange(score(0) + 1 - score(1), sc.Count - (score(0) + 1 - score(1)))
                        End If
                        score(t) += sc.Count
                        For Each r In sc
                            bat(t, r, 10) += 1
                        Next
                        bat(t, s, k + 1) += 1
                        bat(t, s, 11) += 1
                        If rbi Then bat(t, s, 13) += sc.Count
                        pit(p, cur(p), k + 1) += 1
                        pit(p, cur(p), 11) += 1
                        pit(p, cur(p), 13) += sc.Count
                        If k <= 3 Then
                            bat(t, s, 12) += 1
                            pit(p, cur(p), 12) += 1
                        End If
                        pit(p, cur(p), 10) += outs - outsBefore ' outs now, innings at the end
                        faced(p) += 1
                        If t = 1 AndAlso inning >= 9 AndAlso score(1) > score(0) Then Exit Do
                        ' A batter who reached first with second open tries once to steal.
                        If outs < 3 AndAlso bases(1) = s AndAlso bases(2) < 0 Then
                            u = rnd.NextDouble()
                            If u < prob(t, b, 9) Then
                                bases(2) = s
                                bases(1) = -1
                            ElseIf u < prob(t, b, 9) + prob(t, b, 10) Then
                                bases(1) = -1
                                outs += 1
                                pit(p, cur(p), 10) += 1
                            End If
                        End If
                    Loop
                Next t
                ' Extra innings only where the game type calls for them; otherwise a tie stands.
                If inning >= 9 AndAlso (score(0) <> score(1) OrElse Not extraInnings) Then Exit Do
                inning += 1
            Loop
            ' Scores above 20 count in the last row or column.
            scoreMatrix(Math.Min(score(0), 20), Math.Min(score(1), 20)) += 1
            If g Mod Math.Max(1, nSims \ 100) = 0 OrElse g = nSims Then
                bar.Width = CInt(barWidth * g / nSims)
                Application.DoEvents()
            End If
        Next g

        ' Per-game averages, written with a dot under any culture.
        Dim result(4) As Object
        Dim n As Integer
        Dim ab As Double
        result(0) = scoreMatrix
        For t = 0 To 1
            Dim batOut(9, 14) As Object
            Dim batHead() As String = {"BATTERS", "1B", "2B", "3B", "HR", "BB", "IBB", "HBP", "SO", "OUT", "R", "PA", "H", "RBI", "OPS"}
            For c = 0 To 14
                batOut(0, c) = batHead(c)
            Next c
            For s = 0 To 8
                batOut(s + 1, 0) = simName(If(s = pitcherSlot(t), allPitchers, allBatters), bats(t)(s, 0))
                For c = 1 To 13
                    batOut(s + 1, c) = simNumber(bat(t, s, c) / nSims)
                Next c
                ab = bat(t, s, 11) - bat(t, s, 5) - bat(t, s, 6) - bat(t, s, 7)
                batOut(s + 1, 14) = simNumber(If(ab > 0, ModuleTH.OPS(ab, bat(t, s, 12), bat(t, s, 5) + bat(t, s, 6), bat(t, s, 7), bat(t, s, 1) + 2 * bat(t, s, 2) + 3 * bat(t, s, 3) + 4 * bat(t, s, 4), 0), 0))
            Next s
            result(1 + t) = batOut
            ' The starter, then the relievers who faced a batter.
            n = 1
            For r = 1 To 9
                If pit(t, r, 11) > 0 Then n += 1
            Next r
            Dim pitOut(n, 14) As Object
            Dim pitHead() As String = {"PITCHERS", "1B", "2B", "3B", "HR", "BB", "IBB", "HBP", "SO", "OUT", "IP", "BF", "H", "R", "FIP"}
            For c = 0 To 14
                pitOut(0, c) = pitHead(c)
            Next c
            n = 0
            For r = 0 To 9
                If r = 0 OrElse pit(t, r, 11) > 0 Then
                    n += 1
                    pitOut(n, 0) = simName(allPitchers, pits(t)(r, 0))
                    For c = 1 To 13
                        pitOut(n, c) = simNumber(pit(t, r, c) / nSims / If(c = 10, 3, 1))
                    Next c
                    pitOut(n, 14) = simNumber(If(pit(t, r, 10) > 0, ModuleTH.xERA(pit(t, r, 4), pit(t, r, 5) + pit(t, r, 6), pit(t, r, 7), pit(t, r, 8), pit(t, r, 10) / 3), 0))
                End If
            Next r
            result(3 + t) = pitOut
        Next t
        Return result
    End Function

    ''' <summary>Moves every runner up n bases; those who pass home are added to scored.</summary>
    Private Sub advanceRunners(ByVal bases() As Integer, ByVal n As Integer, ByVal scored As List(Of Integer))
        Dim bs As Integer
        For bs = 3 To 1 Step -1
            If bases(bs) >= 0 Then
                If bs + n > 3 Then scored.Add(bases(bs)) Else bases(bs + n) = bases(bs)
                bases(bs) = -1
            End If
        Next bs
    End Sub

    ''' <summary>
    ''' The next bullpen row for team p, or -1 when all have pitched: middle relievers (rows
    ''' 2-5) and the long man (row 1) before the 7th, the set-up men (rows 6-7) from the 7th, the
    ''' closer (row 8) first in a save situation, the generic arm (row 9) late.
    ''' </summary>
    Private Function nextReliever(ByVal used As Boolean(,), ByVal p As Integer, ByVal inning As Integer, ByVal lead As Integer) As Integer
        Dim order() As Integer
        If inning >= 9 AndAlso lead >= 1 AndAlso lead <= 3 Then
            order = {8, 6, 7, 2, 3, 4, 5, 1, 9}
        ElseIf inning >= 7 Then
            order = {6, 7, 2, 3, 4, 5, 1, 9, 8}
        Else
            order = {2, 3, 4, 5, 1, 6, 7, 9, 8}
        End If
        For Each r As Integer In order
            If Not used(p, r) Then Return r
        Next
        Return -1
    End Function

    ''' <summary>Short name of a player (allBatters/allPitchers column 3), without commas.</summary>
    Private Function simName(ByVal names As Object, ByVal id As Object) As String
        Dim r As Integer = findMatchArr(names, CStr(id), 0, 0, False)
        If r = 0 Then r = findMatchArr(names, "999999", 0, 0, False)
        Return Replace(CStr(names(r, 3)), ",", "")
    End Function

    ''' <summary>
    ''' A number as text with a dot and three decimals, which importTextFile reads back as a
    ''' Double under any culture.
    ''' </summary>
    Private Function simNumber(ByVal value As Double) As String
        Return value.ToString("0.000", Globalization.CultureInfo.InvariantCulture)
    End Function
End Module
