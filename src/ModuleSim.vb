Module ModuleSim
    ''' <summary>
    ''' Rows 0 to 9 of the two working arrays hold the first split returned by pitProb and batProb,
    ''' and rows 10 to 19 hold the second.
    ''' </summary>
    Function simProb(ByVal selGameID As String, ByVal sp As Integer, ByVal bp As Object, ByVal lineup As Object, ByVal league As String, Optional homeAdv As Double = 0, Optional pf As Boolean = False, Optional platoonSplits As Boolean = False, Optional weather As Boolean = False, Optional umpireImpact As Boolean = False, Optional pitcherSpot As Integer = 0)
        Dim windArr As String
        Dim windDirection As Integer
        Dim wAvg As Double
        Dim rw, cl, windRow As Integer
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
                    Else : c1 = 0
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
                        If awayPPitProb(cl, 14) = "R" Then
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
                    windRow = findMatchArr(weatherWind, dataArray(0, 3), 0, 0, True)
                    cl = findMatchArr(weatherWind, desTeams(homeTeamRow, 5), 0, 0, False)
                    ' An index of 0 counts as no match. In that case windDirection keeps its
                    ' earlier value, which is 0 on the first row.
                    If cl > 0 And windRow > 0 Then
                        windDirection = weatherWind(cl, windRow)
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
                        For c = 1 To UBound(weatherWind1B, 2) - 1
                            ' A wind speed of 0 uses wind row 1.
                            If CInt(dataArray(0, 4)) = 0 Then
                                windRow = 1
                                Exit For
                            Else
                                If CInt(dataArray(0, 4)) > CInt(weatherWind1B(0, c)) And CInt(dataArray(0, 4)) <= CInt(weatherWind1B(0, c + 1)) Then
                                    windRow = c
                                    Exit For
                                End If
                            End If
                        Next c
                        cl = findMatchArr(weatherWind1B, windArr, 0, 0, False)
                        weatherPAdv = weatherWind1B(cl, windRow)
                        weatherRAdv = weatherWind2B(findMatchArr(weatherWind2B, windArr, 0, 0, False), windRow)
                        weatherAAdv = weatherWind3B(findMatchArr(weatherWind3B, windArr, 0, 0, False), windRow)
                        weatherEAdv = weatherWindHR(findMatchArr(weatherWindHR, windArr, 0, 0, False), windRow)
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
End Module
