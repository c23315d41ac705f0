Module ModuleHTML

    ''' <summary>
    ''' Takes a game id whose characters 12 to 14 hold the away team code and characters 19 to 21
    ''' the home team code. Reads simTime.txt, scoreMatrix.txt and the four sim bat and pit files
    ''' from user\game_data\&lt;id&gt;; pinTot.txt is optional. Also sets the shared awayTeamShort
    ''' and homeTeamShort, which the page writing later reads for logo file names and labels.
    ''' </summary>
    Public Sub htmlBoxscore(ByVal gameId2 As String)
        'Writes the boxscore to an .html file and opens it

        Dim sw As New System.IO.StreamWriter(thPath & "user\boxscore.html", False)
        Dim titleTemp, matchUp, matchUpTot As String
        Dim i, j As Integer
        Dim awayTeamLong, homeTeamLong, gameStartEntireTot As String
        Dim awayScore, homeScore, totalPerms, totsLine As Double
        Dim runsTemp As Object
        Dim scoreMatrix As Object = Nothing
        ' Pt holds four probabilities: index 0 home win, 1 away win, 2 over the totals line, 3
        ' under it; the moneyline and totals lines near the end read them by these indexes.
        Dim Pt(3) As Object
        Dim weatherTemp As Object

        ' findMatchArr searches column 0 of desTeams for the three-letter code cut from the game
        ' id; column 1 of the matched row is the long name used in the title, banner and table
        ' headers.
        awayTeamLong = desTeams(findMatchArr(desTeams, Mid(gameId2, 12, 3), 0, 0, False), 1)
        homeTeamLong = desTeams(findMatchArr(desTeams, Mid(gameId2, 19, 3), 0, 0, False), 1)

        ' These are shared fields rather than locals, so the codes set here also reach the logo
        ' paths, the score-matrix axis labels and the moneyline text written further down.
        awayTeamShort = Mid(gameId2, 12, 3)
        homeTeamShort = Mid(gameId2, 19, 3)


        ' Without simTime.txt there is no simulated game to report. The writer created above has
        ' already opened boxscore.html for overwrite, so this exit leaves that file empty and
        ' opens nothing.
        If Not fExists(thPath & "user\game_data\" & gameId2 & "\simTime.txt") Then
            sw.Close()
            Exit Sub
        End If
        'Score matrix
        importTextFile(thPath & "user\game_data\" & gameId2 & "\scoreMatrix.txt", 0)
        'Runs
        runsTemp = rpg(dataArray)
        ' rpg is given the freshly loaded score matrix; element 0 feeds the away average, element
        ' 1 the home average and element 2 is the divisor, also kept as totalPerms for the cell
        ' percentages. Example: 43000 and 46000 over 10000 give 4.3 and 4.6.
        awayScore = runsTemp(0) / runsTemp(2)
        homeScore = runsTemp(1) / runsTemp(2)
        totalPerms = runsTemp(2)
        'Probabilities
        scoreMatrix = dataArray
        ' pHome works on the score matrix and yields the home win chance; the away chance is taken
        ' as its complement rather than computed from the matrix, so the two moneyline figures
        ' always add to one.
        Pt(0) = pHome(scoreMatrix)
        Pt(1) = 1 - Pt(0)
        'Over under for totals line
        If fExists(thPath & "user\game_data\" & gameId2 & "\pinTot.txt") Then
            importTextFile(thPath & "user\game_data\" & gameId2 & "\pinTot.txt", 0)
            ' CStr lets a missing or empty cell be compared with the empty string before any
            ' numeric conversion of the line.
            If CStr(dataArray(UBound(dataArray, 1), 1)) <> "" Then
                totsLine = dataArray(UBound(dataArray, 1), 1)
            Else
                ' The fallback rounds the simulated total to the nearest half run: double it,
                ' round with halves going away from zero, halve it. Example: 4.3 + 4.6 = 8.9,
                ' doubled 17.8, rounded 18, halved 9.0; a total of 8.7 gives 17.4, 17 and 8.5.
                totsLine = 2 * ((runsTemp(0) + runsTemp(1)) / runsTemp(2))
                totsLine = System.Math.Round(totsLine, MidpointRounding.AwayFromZero) / 2
            End If
            ' Loading pinTot.txt changed dataArray, so scoreMatrix.txt is loaded again here; pOver
            ' below reads dataArray and would otherwise be handed the totals file instead of the
            ' matrix.
            importTextFile(thPath & "user\game_data\" & gameId2 & "\scoreMatrix.txt", 0)
        Else
            totsLine = 2 * ((runsTemp(0) + runsTemp(1)) / runsTemp(2))
            totsLine = System.Math.Round(totsLine, MidpointRounding.AwayFromZero) / 2
        End If

        ' pOver gets the score matrix and the line; under is its complement, so the printed Over
        ' and Under pair adds up to 100 % before rounding.
        Pt(2) = pOver(dataArray, totsLine)
        Pt(3) = 1 - Pt(2)

        'Hitting batting data
        importTextFile(thPath & "user\game_data\" & gameId2 & "\simBatAway.txt", 0)
        ' Allocated with one row more than the file has; that extra row holds the totals. Row 0 is
        ' the file's header row, relabelled BATTERS. Columns 1 to 8 are taken from file columns
        ' 11, 12, 4, 5, 8, 10, 13 and 14 in that order, so changing the file layout means changing
        ' these indexes.
        Dim awayBa(UBound(dataArray, 1) + 1, 8)
        For i = 0 To UBound(dataArray, 1)
            If i = 0 Then
                awayBa(i, 0) = "BATTERS"
            Else
                awayBa(i, 0) = dataArray(i, 0)
            End If
            awayBa(i, 1) = dataArray(i, 11)
            awayBa(i, 2) = dataArray(i, 12)
            awayBa(i, 3) = dataArray(i, 4)
            awayBa(i, 4) = dataArray(i, 5)
            awayBa(i, 5) = dataArray(i, 8)
            awayBa(i, 6) = dataArray(i, 10)
            awayBa(i, 7) = dataArray(i, 13)
            awayBa(i, 8) = dataArray(i, 14)

            ' Totals go to the extra last row, UBound + 1, as in the pitching blocks.
            If i > 0 Then
                ' Totals skip header row 0. Columns 1 to 7 are plain sums, while column 8 is
                ' accumulated as column 8 times column 1, which becomes a column-1-weighted
                ' average once divided below. The totals cells start as Nothing and grow by
                ' late-bound addition.
                For j = 1 To UBound(awayBa, 2)
                    If j = 8 Then
                        awayBa(UBound(dataArray, 1) + 1, j) = awayBa(UBound(dataArray, 1) + 1, j) + (awayBa(i, j) * awayBa(i, 1))
                    Else
                        awayBa(UBound(dataArray, 1) + 1, j) = awayBa(UBound(dataArray, 1) + 1, j) + awayBa(i, j)
                    End If
                Next j
            End If

            If i = UBound(dataArray, 1) Then
                awayBa(UBound(dataArray, 1) + 1, 0) = "TOTALS"
                ' On the last file row, the weighted sum in column 8 is divided by the summed
                ' column 1 and stored as text with three decimals. Example: rows with column 1 of
                ' 4 and 3 and column 8 of 0.250 and 0.333 give (1.0 + 1.0) / 7 = 0.286.
                awayBa(UBound(dataArray, 1) + 1, 8) = Format(awayBa(UBound(dataArray, 1) + 1, 8) / awayBa(UBound(dataArray, 1) + 1, 1), "0.000")
            End If
        Next i

        importTextFile(thPath & "user\game_data\" & gameId2 & "\simBatHome.txt", 0)
        ' Same layout and column order as awayBa, built from simBatHome.txt, with totals again in
        ' the extra last row.
        Dim homeBa(UBound(dataArray, 1) + 1, 8)
        ' Mirrors the away batting loop step for step on simBatHome.txt; any change to column
        ' picks or to the weighting has to be made in both loops to keep the two tables alike.
        For i = 0 To UBound(dataArray, 1)
            If i = 0 Then
                homeBa(i, 0) = "BATTERS"
            Else
                homeBa(i, 0) = dataArray(i, 0)
            End If
            homeBa(i, 1) = dataArray(i, 11)
            homeBa(i, 2) = dataArray(i, 12)
            homeBa(i, 3) = dataArray(i, 4)
            homeBa(i, 4) = dataArray(i, 5)
            homeBa(i, 5) = dataArray(i, 8)
            homeBa(i, 6) = dataArray(i, 10)
            homeBa(i, 7) = dataArray(i, 13)
            homeBa(i, 8) = dataArray(i, 14)

            If i > 0 Then
                For j = 1 To UBound(homeBa, 2)
                    If j = 8 Then
                        homeBa(UBound(dataArray, 1) + 1, j) = homeBa(UBound(dataArray, 1) + 1, j) + (homeBa(i, j) * homeBa(i, 1))
                    Else
                        homeBa(UBound(dataArray, 1) + 1, j) = homeBa(UBound(dataArray, 1) + 1, j) + homeBa(i, j)
                    End If
                Next j
            End If

            If i = UBound(dataArray, 1) Then
                homeBa(UBound(dataArray, 1) + 1, 0) = "TOTALS"
                homeBa(UBound(dataArray, 1) + 1, 8) = Format(homeBa(UBound(dataArray, 1) + 1, 8) / homeBa(UBound(dataArray, 1) + 1, 1), "0.000")
            End If
        Next i

        'Pitching data
        importTextFile(thPath & "user\game_data\" & gameId2 & "\simPitAway.txt", 0)
        ' Pitching rows have seven columns taken from file columns 10, 11, 4, 5, 8 and 14, with
        ' row 0 relabelled PITCHERS and an extra totals row at the end, as in the batting arrays.
        Dim awayPi(UBound(dataArray, 1) + 1, 6)
        For i = 0 To UBound(dataArray, 1)
            If i = 0 Then
                awayPi(i, 0) = "PITCHERS"
            Else
                awayPi(i, 0) = dataArray(i, 0)
            End If
            awayPi(i, 1) = dataArray(i, 10)
            awayPi(i, 2) = dataArray(i, 11)
            awayPi(i, 3) = dataArray(i, 4)
            awayPi(i, 4) = dataArray(i, 5)
            awayPi(i, 5) = dataArray(i, 8)
            awayPi(i, 6) = dataArray(i, 14)

            If i > 0 Then
                For j = 1 To UBound(awayPi, 2)
                    ' Here column 6 is the weighted one: it is summed as column 6 times column 1,
                    ' and the remaining columns are summed as they are.
                    If j = 6 Then
                        awayPi(UBound(dataArray, 1) + 1, j) = awayPi(UBound(dataArray, 1) + 1, j) + (awayPi(i, j) * awayPi(i, 1))
                    Else
                        awayPi(UBound(dataArray, 1) + 1, j) = awayPi(UBound(dataArray, 1) + 1, j) + awayPi(i, j)
                    End If
                Next j
            End If

            If i = UBound(dataArray, 1) Then
                awayPi(UBound(dataArray, 1) + 1, 0) = "TOTALS"
                ' Divides the weighted column 6 sum by the summed column 1, keeping two decimals.
                ' Example: column 1 of 6 and 3 with column 6 of 3.00 and 6.00 gives (18 + 18) / 9
                ' = 4.00.
                awayPi(UBound(dataArray, 1) + 1, 6) = Format(awayPi(UBound(dataArray, 1) + 1, 6) / awayPi(UBound(dataArray, 1) + 1, 1), "0.00")
            End If
        Next i


        importTextFile(thPath & "user\game_data\" & gameId2 & "\simPitHome.txt", 0)
        ' Same construction as the away pitching array, built from simPitHome.txt; keep the two in
        ' step.
        Dim homePi(UBound(dataArray, 1) + 1, 6)
        For i = 0 To UBound(dataArray, 1)
            If i = 0 Then
                homePi(i, 0) = "PITCHERS"
            Else
                homePi(i, 0) = dataArray(i, 0)
            End If
            homePi(i, 1) = dataArray(i, 10)
            homePi(i, 2) = dataArray(i, 11)
            homePi(i, 3) = dataArray(i, 4)
            homePi(i, 4) = dataArray(i, 5)
            homePi(i, 5) = dataArray(i, 8)
            homePi(i, 6) = dataArray(i, 14)

            If i > 0 Then
                For j = 1 To UBound(homePi, 2)
                    If j = 6 Then
                        homePi(UBound(dataArray, 1) + 1, j) = homePi(UBound(dataArray, 1) + 1, j) + (homePi(i, j) * homePi(i, 1))
                    Else
                        homePi(UBound(dataArray, 1) + 1, j) = homePi(UBound(dataArray, 1) + 1, j) + homePi(i, j)
                    End If
                Next j
            End If

            If i = UBound(dataArray, 1) Then
                homePi(UBound(dataArray, 1) + 1, 0) = "TOTALS"
                homePi(UBound(dataArray, 1) + 1, 6) = Format(homePi(UBound(dataArray, 1) + 1, 6) / homePi(UBound(dataArray, 1) + 1, 1), "0.00")
            End If
        Next i


        'Fetch game start
        gameStartEntireTot = Replace(Format(TimeValue(schedule(findMatchArr(schedule, gameId2, 0, 0, False), 2)), "h:mm"), ".", ":") & ", " & xlDateToDate(schedule(findMatchArr(schedule, gameId2, 0, 0, False), 1), "MMMM d, yyyy")

        'Weather
        weatherTemp = weather(gameId2)
        ' A game type of S prints a fixed venue text; any other type reads column 6 of the home
        ' team's desTeams row as the venue line.
        If gameType = "S" Then
            matchUpTot = "Spring Training Ballpark"
        Else
            matchUpTot = desTeams(findMatchArr(desTeams, Mid(gameId2, 19, 3), 0, 0, False), 6)
        End If
        ' weather returns an array for the game; when element 1 is blank the weather line stays
        ' empty, otherwise elements 1, 2 and 4 are joined with commas.
        If weatherTemp(1) <> "" Then
            matchUp = weatherTemp(1) & ", " & weatherTemp(2) & ", " & weatherTemp(4)
        Else
            matchUp = ""
        End If

        If Not fExists(thPath & "user\boxscore.html") Then
            MkDir(thPath & "user\boxscore.html")
        End If


        ' Page writing starts only after all values are gathered, so a failed lookup or import
        ' above throws before any markup reaches the already opened file.
        sw.WriteLine("<html>")
        sw.WriteLine("<head>")
        ' The title joins the first ten characters of the game id with both long team names.
        titleTemp = "Simulated Boxscore:    " & Left(gameId2, 10)
        titleTemp += ", " & awayTeamLong & " at " & homeTeamLong
        sw.WriteLine("<title>" & titleTemp & "</title>")
        sw.WriteLine("<style>
        body {
            background-color: #f2f2f2;
            font-family: tahoma;
            font-size: 11px;
            color: #000;
            padding: 30px 60px 30px 60px;
            min-width:845px;
            max-width:845px;
            }
        h1 {
            background-color: #fff;       
            margin-top: 0px;  
            margin-bottom: 1px;
            padding: 4px 6px 4px 6px;
            }
        h2 {
            background-color: #fff;      
            color: #424242;   
            font-size: 11px;
            font-weight: bold;
            margin-top: 0px;
            margin-bottom: 0px;
            padding: 4px 12px 4px 12px;
            }
        p {
            background-color: #fff;         
            margin-top: 0px;
            margin-bottom: 1px;
            padding: 4px 12px 4px 12px;
            }
        ")
        sw.WriteLine("</style>")
        sw.WriteLine("</head>")
        sw.WriteLine("<body>")


        ' Banner row: logos are referenced by absolute local paths under
        ' thPath\pictures\logos\small, named by team code, so they show only where that folder
        ' exists. Scores are the simulated average runs with one decimal.
        sw.WriteLine("<h1><table border=0 cellpadding=3 style='font-size:18px; color:#0F0F0F'>
            <tr><td><img src='" & thPath & "pictures\logos\small\" & awayTeamShort & ".png'></td><td>" & awayTeamLong & "</td>
            <td style='font-weight:bold'>" & Format(awayScore, "0.0") & "</td><td> - </td><td><img src='" & thPath & "pictures\logos\small\" & homeTeamShort & ".png'></td>
            <td>" & homeTeamLong & "</td><td style='font-weight:bold'>" & Format(homeScore, "0.0") & "</td></tr>
            </table></h1>")

        ' Three lines under the banner: start time and date, venue, then the weather text, which
        ' may be blank.
        sw.WriteLine("<p style='font-size: 13px; color: #424242'>" & gameStartEntireTot & "<br>" & matchUpTot & "<br>" & matchUp & "</p>")

        ' Heading row for the two panels that follow: the score matrix on the left and the
        ' probabilities on the right.
        sw.WriteLine("<p><br><table cellpadding=4 cellspacing=0 style='color: #424242; font-size:11px; font-weight:bold'><tr><td width=548>SCORE MATRIX</td><td></td><td>PROBABILITIES</td></tr></table>")

        sw.WriteLine("<table><tr><td>")
        'Score matrix
        sw.WriteLine("<table border=1 bordercolor=#f2f2f2 cellpadding=2 cellspacing=0 style='font-size:11px; color:#000; border-collapse:collapse'>")
        ' Only part of the matrix is drawn: row 0 and column 0 are axis labels and cell (i, j)
        ' shows entry (i - 1, j - 1), so each axis covers scores 0 to UBound - 10. Example: a
        ' matrix with UBound 20 runs i from 0 to 11 and labels scores 0 to 10.
        For i = 0 To UBound(scoreMatrix, 1) - 9
            sw.WriteLine("<tr>")
            For j = 0 To UBound(scoreMatrix, 2) - 9
                If i = 0 And j > 0 Then
                    sw.WriteLine("<td width=36 align=center style='color:#a4a4a4; background:#fafafa'>" & j - 1 & "</td>")
                ElseIf j = 0 And i > 0 Then
                    sw.WriteLine("<td width=36 align=center style='color:#a4a4a4; background:#fafafa'>" & i - 1 & "</td>")
                ElseIf i > 0 And j > 0 Then
                    ' Each cell is its count's share of all permutations, shaded in three steps:
                    ' above 2 %, above 1.5 % and above 1 %, with lower shares left plain. Example:
                    ' 350 of 10000 is 0.035, shown as 3.5 % in the darkest shade.
                    If scoreMatrix(i - 1, j - 1) / totalPerms > 0.02 Then
                        sw.WriteLine("<td width=36 align=center style='background:#9FF781'>" & Format(scoreMatrix(i - 1, j - 1) / totalPerms, "0.0%") & "</td>")
                    ElseIf scoreMatrix(i - 1, j - 1) / totalPerms > 0.015 Then
                        sw.WriteLine("<td width=36 align=center style='background:#BEF781'>" & Format(scoreMatrix(i - 1, j - 1) / totalPerms, "0.0%") & "</td>")
                    ElseIf scoreMatrix(i - 1, j - 1) / totalPerms > 0.01 Then
                        sw.WriteLine("<td width=36 align=center style='background:#D8F6CE'>" & Format(scoreMatrix(i - 1, j - 1) / totalPerms, "0.0%") & "</td>")
                    Else
                        sw.WriteLine("<td width=36 align=center>" & Format(scoreMatrix(i - 1, j - 1) / totalPerms, "0.0%") & "</td>")
                    End If
                Else
                    sw.WriteLine("<td width=36 align=center style='color:#a4a4a4; background:#fafafa'></td>")
                End If
            Next j
            ' The home code ends the header row, so columns read as home runs; the away code goes
            ' in a row of its own after the last row, labelling the rows.
            If i = 0 Then
                sw.WriteLine("<td width=36 align=center>" & homeTeamShort & "</td>")
            End If
            sw.WriteLine("</tr>")
            If i = UBound(scoreMatrix, 1) - 9 Then
                sw.WriteLine("<tr><td width=36 align=center>" & awayTeamShort & "</td></tr>")
            End If
        Next i
        sw.WriteLine("</table>")

        sw.WriteLine("</td><td width=20></td><td valign=top>")
        'Moneyline
        sw.WriteLine("<table border=0 cellpadding=3 cellspacing=0 style='font-size:11px; color:#000'>")
        ' Away is printed first with Pt(1), then home with Pt(0); swapping these indexes would
        ' swap the two teams' chances.
        sw.WriteLine("<tr><td><b>Moneyline:</b> " & awayTeamShort & " " & Format(CDbl(Pt(1)), "0%"))
        sw.WriteLine(" - " & homeTeamShort & " " & Format(CDbl(Pt(0)), "0%") & "</td></tr>")
        'Totals
        sw.WriteLine("<tr><td><b>Totals:</b> Line " & Format(totsLine, "0.0") & " -> Under " & Format(CDbl(Pt(3)), "0%"))
        ' Over uses Pt(2) and under Pt(3), both measured against totsLine, which is shown above
        ' with one decimal.
        sw.WriteLine(" - Over " & Format(CDbl(Pt(2)), "0%") & "</td></tr>")
        sw.WriteLine("</table>")
        sw.WriteLine("</td></tr></table>")
        sw.WriteLine("<br></p>")
        sw.WriteLine("<p><br>")

        'Batting
        sw.WriteLine("<table><tr><td valign=top>")
        ' Away batting block: a one-row banner table with logo and long name, then the stat table
        ' beside the home block.
        sw.WriteLine("<table width=400 border=1 bordercolor=#f2f2f2 frame=box rules=none cellpadding=3 cellspacing=0 style='font-size:12px; font-weight:bold; color:#000'>")
        sw.WriteLine("<tr><td><img src='" & thPath & "pictures\logos\small\" & awayTeamShort & ".png'></td><td>" & awayTeamLong & "</td><td width=200></td></tr></table>")
        sw.WriteLine("<table width=400 border=1 bordercolor=#f2f2f2 frame=vsides rules=none cellpadding=3 cellspacing=0 style='font-size:11px; color:#000'>")

        ' Row styles: row 0 is the grey bold header, the last row is the bold totals row with a
        ' bottom rule, and other rows alternate with odd rows shaded. Column 0 is wider and
        ' left-aligned for names. The If order matters because the header and totals tests must
        ' win over the striping tests.
        For i = 0 To UBound(awayBa, 1)
            If i = UBound(awayBa, 1) Then
                sw.WriteLine("<tr style='border-bottom:1px solid #a4a4a4'>")
            Else
                sw.WriteLine("<tr>")
            End If
            For j = 0 To UBound(awayBa, 2)
                If i = 0 And j = 0 Then
                    sw.WriteLine("<td width=90 align=left style='color:#424242; font-weight:bold; padding-left:3px'>" & awayBa(i, j) & "</td>")
                ElseIf i = UBound(awayBa, 1) And j = 0 Then
                    sw.WriteLine("<td width=90 align=left style=' font-weight:bold; padding-left:3px'>" & awayBa(i, j) & "</td>")
                ElseIf i = UBound(awayBa, 1) Then
                    sw.WriteLine("<td width=36 align=right style='font-weight:bold'>" & awayBa(i, j) & "</td>")
                ElseIf i = 0 Then
                    sw.WriteLine("<td width=36 align=right style='color:#424242; font-weight:bold'>" & awayBa(i, j) & "</td>")
                ElseIf j = 0 And i Mod 2 = 0 Then
                    sw.WriteLine("<td width=90 align=left style='padding-left:3px'>" & awayBa(i, j) & "</td>")
                ElseIf j = 0 Then
                    sw.WriteLine("<td width=90 align=left style='padding-left:3px; background:#f2f2f2'>" & awayBa(i, j) & "</td>")
                ElseIf i Mod 2 = 0 Then
                    sw.WriteLine("<td width=36 align=right>" & awayBa(i, j) & "</td>")
                Else
                    sw.WriteLine("<td width=36 align=right style='background:#f2f2f2'>" & awayBa(i, j) & "</td>")
                End If
            Next j
            sw.WriteLine("</tr>")
        Next i
        sw.WriteLine("</table>")

        sw.WriteLine("</td><td width=10></td><td valign=top>")
        sw.WriteLine("<table width=400 border=1 bordercolor=#f2f2f2 frame=box rules=none cellpadding=3 cellspacing=0 style='font-size:12px; font-weight:bold; color:#000'>")
        sw.WriteLine("<tr><td><img src='" & thPath & "pictures\logos\small\" & homeTeamShort & ".png'></td><td>" & homeTeamLong & "</td><td width=200></td></tr></table>")
        sw.WriteLine("<table width=400 border=1 bordercolor=#f2f2f2 frame=vsides rules=none cellpadding=3 cellspacing=0 style='font-size:11px; color:#000'>")

        ' Renders homeBa exactly as the away batting loop renders awayBa, including the header,
        ' totals and striping rules.
        For i = 0 To UBound(homeBa, 1)
            If i = UBound(homeBa, 1) Then
                sw.WriteLine("<tr style='border-bottom:1px solid #a4a4a4'>")
            Else
                sw.WriteLine("<tr>")
            End If
            For j = 0 To UBound(homeBa, 2)
                If i = 0 And j = 0 Then
                    sw.WriteLine("<td width=90 align=left style='color:#424242; font-weight:bold; padding-left:3px'>" & homeBa(i, j) & "</td>")
                ElseIf i = UBound(homeBa, 1) And j = 0 Then
                    sw.WriteLine("<td width=90 align=left style=' font-weight:bold; padding-left:3px'>" & homeBa(i, j) & "</td>")
                ElseIf i = UBound(homeBa, 1) Then
                    sw.WriteLine("<td width=36 align=right style='font-weight:bold'>" & homeBa(i, j) & "</td>")
                ElseIf i = 0 Then
                    sw.WriteLine("<td width=36 align=right style='color:#424242; font-weight:bold'>" & homeBa(i, j) & "</td>")
                ElseIf j = 0 And i Mod 2 = 0 Then
                    sw.WriteLine("<td width=90 align=left style='padding-left:3px'>" & homeBa(i, j) & "</td>")
                ElseIf j = 0 Then
                    sw.WriteLine("<td width=90 align=left style='padding-left:3px; background:#f2f2f2'>" & homeBa(i, j) & "</td>")
                ElseIf i Mod 2 = 0 Then
                    sw.WriteLine("<td width=36 align=right>" & homeBa(i, j) & "</td>")
                Else
                    sw.WriteLine("<td width=36 align=right style='background:#f2f2f2'>" & homeBa(i, j) & "</td>")
                End If
            Next j
            sw.WriteLine("</tr>")
        Next i
        sw.WriteLine("</table>")
        ' Ends the batting row; the pitching tables follow without team banners, each under the
        ' batting table of the same side.
        sw.WriteLine("</td></tr><tr height=6></tr>")

        'Pitching
        sw.WriteLine("<table><tr><td valign=top>")
        sw.WriteLine("<table width=400 border=1 bordercolor=#f2f2f2 frame=vsides rules=none cellpadding=3 cellspacing=0 style='font-size:11px; color:#000'>")

        ' Pitching rows use the batting row styles, plus a top rule on the header row because no
        ' banner table sits above it.
        For i = 0 To UBound(awayPi, 1)
            If i = UBound(awayPi, 1) Then
                sw.WriteLine("<tr style='border-bottom:1px solid #a4a4a4'>")
            ElseIf i = 0 Then
                sw.WriteLine("<tr style='border-top:1px solid #a4a4a4'>")
            Else
                sw.WriteLine("<tr>")
            End If
            For j = 0 To UBound(awayPi, 2)
                If i = 0 And j = 0 Then
                    sw.WriteLine("<td width=90 align=left style='color:#424242; font-weight:bold; padding-left:3px'>" & awayPi(i, j) & "</td>")
                ElseIf i = UBound(awayPi, 1) And j = 0 Then
                    sw.WriteLine("<td width=90 align=left style=' font-weight:bold; padding-left:3px'>" & awayPi(i, j) & "</td>")
                ElseIf i = UBound(awayPi, 1) Then
                    sw.WriteLine("<td width=36 align=right style='font-weight:bold'>" & awayPi(i, j) & "</td>")
                ElseIf i = 0 Then
                    sw.WriteLine("<td width=36 align=right style='color:#424242; font-weight:bold'>" & awayPi(i, j) & "</td>")
                ElseIf j = 0 And i Mod 2 = 0 Then
                    sw.WriteLine("<td width=90 align=left style='padding-left:3px'>" & awayPi(i, j) & "</td>")
                ElseIf j = 0 Then
                    sw.WriteLine("<td width=90 align=left style='padding-left:3px; background:#f2f2f2'>" & awayPi(i, j) & "</td>")
                ElseIf i Mod 2 = 0 Then
                    sw.WriteLine("<td width=36 align=right>" & awayPi(i, j) & "</td>")
                Else
                    sw.WriteLine("<td width=36 align=right style='background:#f2f2f2'>" & awayPi(i, j) & "</td>")
                End If
            Next j
            sw.WriteLine("</tr>")
        Next i
        sw.WriteLine("</table>")

        sw.WriteLine("</td><td width=10></td><td valign=top>")
        sw.WriteLine("<table width=400 border=1 bordercolor=#f2f2f2 frame=vsides rules=none cellpadding=3 cellspacing=0 style='font-size:11px; color:#000'>")
        ' Home pitching table, styled the same way as the away pitching table.
        For i = 0 To UBound(homePi, 1)
            If i = UBound(homePi, 1) Then
                sw.WriteLine("<tr style='border-bottom:1px solid #a4a4a4'>")
            ElseIf i = 0 Then
                sw.WriteLine("<tr style='border-top:1px solid #a4a4a4'>")
            Else
                sw.WriteLine("<tr>")
            End If
            For j = 0 To UBound(homePi, 2)
                If i = 0 And j = 0 Then
                    sw.WriteLine("<td width=90 align=left style='color:#424242; font-weight:bold; padding-left:3px'>" & homePi(i, j) & "</td>")
                ElseIf i = UBound(homePi, 1) And j = 0 Then
                    sw.WriteLine("<td width=90 align=left style=' font-weight:bold; padding-left:3px'>" & homePi(i, j) & "</td>")
                ElseIf i = UBound(homePi, 1) Then
                    sw.WriteLine("<td width=36 align=right style='font-weight:bold'>" & homePi(i, j) & "</td>")
                ElseIf i = 0 Then
                    sw.WriteLine("<td width=36 align=right style='color:#424242; font-weight:bold'>" & homePi(i, j) & "</td>")
                ElseIf j = 0 And i Mod 2 = 0 Then
                    sw.WriteLine("<td width=90 align=left style='padding-left:3px'>" & homePi(i, j) & "</td>")
                ElseIf j = 0 Then
                    sw.WriteLine("<td width=90 align=left style='padding-left:3px; background:#f2f2f2'>" & homePi(i, j) & "</td>")
                ElseIf i Mod 2 = 0 Then
                    sw.WriteLine("<td width=36 align=right>" & homePi(i, j) & "</td>")
                Else
                    sw.WriteLine("<td width=36 align=right style='background:#f2f2f2'>" & homePi(i, j) & "</td>")
                End If
            Next j
            sw.WriteLine("</tr>")
        Next i
        sw.WriteLine("</table>")

        sw.WriteLine("</td></tr></table><br>")

        sw.WriteLine("</p>")

        ' The footer stamps the local creation time via Now.
        sw.WriteLine("<p><br>Boxscore created: " & Now & "<br>Simulation powered by The WorkHorse 1.5<br><br>www.sportsmodel.example")
        sw.WriteLine("<table><tr height=10></tr></table>")
        sw.WriteLine("</p>")


        sw.WriteLine("</body>")
        sw.WriteLine("</html>")
        ' The writer is closed before Process.Start so all buffered output is on disk when the
        ' default viewer opens the page.
        sw.Close()
        Process.Start(thPath & "user\boxscore.html")
    End Sub

    ''' <summary>
    ''' Reads user\betHistory.txt, one bet per row. Columns used: 1 is the date, 4 the market
    ''' (matched against ML, RL and TOT), 5 the pick, compared with columns 2 and 3, and 8 is
    ''' compared with 0.5. Column 10 is the stake in units, column 7 goes to UsToEur, and columns 0,
    ''' 4, 5 and 6 go to betResult. Every row is treated as a bet.
    ''' </summary>
    Public Sub htmlBetHistory()
        'Writes the bet history to an .html file and opens it

        Dim sw As New System.IO.StreamWriter(thPath & "user\betHistory.html", False)
        Dim monthNr, s As Integer
        Dim y As Double
        Dim bStatus, styleCSS, htmlDoc As String
        ' Grids share row and column meaning: up is net units, sp summed stake, wp, lp and pp the
        ' counts of positive, negative and zero results, rp the return ratio and wlp the
        ' win-loss-push text. Rows 0 to 7 are months, 8 all months, 9 to 16 pick groups matching
        ' mArr. Columns are 0 all bets, 1 ML, 2 RL, 3 TOT, and 4 to 8 stakes of exactly 1, 1.5, 2,
        ' 2.5 and 3 units. Unset cells stay Nothing.
        Dim rp(16, 8), up(16, 8), sp(16, 8), wp(16, 8), lp(16, 8), pp(16, 8), wlp(16, 8) As Object


        'Get bet history
        If Not fExists(thPath & "user\betHistory.txt") Then
            ' With no log to read, the writer has already opened betHistory.html for overwrite, so
            ' the page is left empty and nothing is opened.
            sw.Close()
            Exit Sub
        Else
            importTextFile(thPath & "user\betHistory.txt", False)
        End If

        'Calculate boundaries for returns
        Dim bMini, cutPro, bMean, cutFav, bMaxi As Double
        Dim fav, ptFi, ptFii, ptUni, ptUnii As String
        bMini = 0
        cutPro = 0
        bMean = 0
        cutFav = 0
        bMaxi = 0
        fav = ""
        ptFi = ""
        ptFii = ""
        ptUni = ""
        ptUnii = ""
        For i = 0 To UBound(dataArray, 1)
            bMini = System.Math.Min(bMini, CDbl(dataArray(i, 10)))
            bMean += CDbl(dataArray(i, 10))
            bMaxi = System.Math.Max(bMaxi, CDbl(dataArray(i, 10)))
        Next i
        bMean = bMean / UBound(dataArray, 1)
        cutPro = (bMini + bMean) / 2
        cutFav = (bMean + bMaxi) / 2
        fav = "<" & Fix(bMean * (1 / 3)) & " units"
        ptFi = Fix(bMean * (1 / 3)) & "-" & Fix(bMean * (2 / 3)) & " units"
        ptFii = Fix(bMean * (2 / 3)) & "-" & Fix(bMean) & " units"
        ptUni = Fix(bMean) & "-" & Fix(bMaxi * (1 / 3)) & " units"
        ptUnii = ">" & Fix(bMaxi * (2 / 3)) & " units"

        'RETURNS
        'Calculating units
        For i = 0 To UBound(dataArray, 1)
            ' The status bar shows progress as a count out of the total rows; DoEvents lets the
            ' main form repaint it while the loop runs.
            My.Forms.FormMain.ToolStripStatusLabel1.Text = "Creating bet history: " & i + 1 & "/" & UBound(dataArray, 1) + 1
            Application.DoEvents()

            ' February bets are folded into March so they share row 0, labelled Feb-March; the row
            ' is the month minus 3, so April is row 1 and October row 7, matching mArr.
            monthNr = Month(xlDateToDate(dataArray(i, 1), "shortDate"))
            If monthNr = 2 Then monthNr = 3
            s = 0
            'pick results
            If IsNumeric(dataArray(i, 6)) Then
                ' A non-numeric column 6 is passed to betResult as 0 instead of its text.
                bStatus = betResult(dataArray(i, 0), dataArray(i, 4), dataArray(i, 5), dataArray(i, 6)) 'fetch bet status
            Else
                bStatus = betResult(dataArray(i, 0), dataArray(i, 4), dataArray(i, 5), 0) 'fetch bet status
            End If
            ' Net units: a win returns the UsToEur value times the stake minus the stake, a loss
            ' costs the stake, and any other status counts 0 and lands in the push count. Example:
            ' a stake of 2 with a UsToEur value of 1.9 gives 3.8 - 2 = 1.8.
            If bStatus = "win" Then
                y = (UsToEur((dataArray(i, 7))) * CDbl(dataArray(i, 10))) - CDbl(dataArray(i, 10))
            ElseIf bStatus = "loss" Then
                y = -1 * CDbl(dataArray(i, 10))
            Else
                y = 0
            End If
            'add units to matrix
            up(monthNr - 3, s) = up(monthNr - 3, s) + y
            ' Each bucket update repeats the same steps: add the units, add the stake, count the
            ' outcome by the sign of y, then recompute rp from the running totals. Example: +1.8
            ' on 2 units and -1 on 1 unit leave up at 0.8, sp at 3 and rp at 3.8 / 3 = 1.267,
            ' printed as 126.7 %.
            sp(monthNr - 3, s) = sp(monthNr - 3, s) + CDbl(dataArray(i, 10))
            If y > 0 Then
                wp(monthNr - 3, s) = wp(monthNr - 3, s) + 1
            ElseIf y < 0 Then
                lp(monthNr - 3, s) = lp(monthNr - 3, s) + 1
            Else
                pp(monthNr - 3, s) = pp(monthNr - 3, s) + 1
            End If
            ' rp is money back over money staked, so 1 means break even; it is recomputed after
            ' every bet, which leaves it matching the final totals once the loop ends.
            rp(monthNr - 3, s) = (up(monthNr - 3, s) + sp(monthNr - 3, s)) / sp(monthNr - 3, s)
            'all months
            up(8, s) = up(8, s) + y
            ' Row 8 takes the same bet again, building the all-months line alongside the monthly
            ' rows.
            sp(8, s) = sp(8, s) + CDbl(dataArray(i, 10))
            If y > 0 Then
                wp(8, s) = wp(8, s) + 1
            ElseIf y < 0 Then
                lp(8, s) = lp(8, s) + 1
            Else
                pp(8, s) = pp(8, s) + 1
            End If
            rp(8, s) = (up(8, s) + sp(8, s)) / sp(8, s)

            ' Columns 1 to 3 accept a bet only when its market text is exactly ML, RL or TOT; a
            ' market written any other way still counts in column 0.
            s = 1
            If dataArray(i, 4) = "ML" Then
                'Returns
                up(monthNr - 3, s) = up(monthNr - 3, s) + y
                sp(monthNr - 3, s) = sp(monthNr - 3, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(monthNr - 3, s) = wp(monthNr - 3, s) + 1
                ElseIf y < 0 Then
                    lp(monthNr - 3, s) = lp(monthNr - 3, s) + 1
                Else
                    pp(monthNr - 3, s) = pp(monthNr - 3, s) + 1
                End If
                rp(monthNr - 3, s) = (up(monthNr - 3, s) + sp(monthNr - 3, s)) / sp(monthNr - 3, s)
                up(8, s) = up(8, s) + y
                sp(8, s) = sp(8, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(8, s) = wp(8, s) + 1
                ElseIf y < 0 Then
                    lp(8, s) = lp(8, s) + 1
                Else
                    pp(8, s) = pp(8, s) + 1
                End If
                rp(8, s) = (up(8, s) + sp(8, s)) / sp(8, s)
            End If

            s = 2
            If dataArray(i, 4) = "RL" Then
                'Returns
                up(monthNr - 3, s) = up(monthNr - 3, s) + y
                sp(monthNr - 3, s) = sp(monthNr - 3, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(monthNr - 3, s) = wp(monthNr - 3, s) + 1
                ElseIf y < 0 Then
                    lp(monthNr - 3, s) = lp(monthNr - 3, s) + 1
                Else
                    pp(monthNr - 3, s) = pp(monthNr - 3, s) + 1
                End If
                rp(monthNr - 3, s) = (up(monthNr - 3, s) + sp(monthNr - 3, s)) / sp(monthNr - 3, s)
                up(8, s) = up(8, s) + y
                sp(8, s) = sp(8, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(8, s) = wp(8, s) + 1
                ElseIf y < 0 Then
                    lp(8, s) = lp(8, s) + 1
                Else
                    pp(8, s) = pp(8, s) + 1
                End If
                rp(8, s) = (up(8, s) + sp(8, s)) / sp(8, s)
            End If

            s = 3
            If dataArray(i, 4) = "TOT" Then
                'Returns
                up(monthNr - 3, s) = up(monthNr - 3, s) + y
                sp(monthNr - 3, s) = sp(monthNr - 3, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(monthNr - 3, s) = wp(monthNr - 3, s) + 1
                ElseIf y < 0 Then
                    lp(monthNr - 3, s) = lp(monthNr - 3, s) + 1
                Else
                    pp(monthNr - 3, s) = pp(monthNr - 3, s) + 1
                End If
                rp(monthNr - 3, s) = (up(monthNr - 3, s) + sp(monthNr - 3, s)) / sp(monthNr - 3, s)
                up(8, s) = up(8, s) + y
                sp(8, s) = sp(8, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(8, s) = wp(8, s) + 1
                ElseIf y < 0 Then
                    lp(8, s) = lp(8, s) + 1
                Else
                    pp(8, s) = pp(8, s) + 1
                End If
                rp(8, s) = (up(8, s) + sp(8, s)) / sp(8, s)
            End If


            'UNIT RESULT SEPARATED
            s = 4
            ' Stake columns need column 10 to equal one of the listed sizes exactly; a stake such
            ' as 1.25 fits none of columns 4 to 8 but still counts in column 0 and its market
            ' column.
            If dataArray(i, 10) = 1 Then
                up(monthNr - 3, s) = up(monthNr - 3, s) + y
                sp(monthNr - 3, s) = sp(monthNr - 3, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(monthNr - 3, s) = wp(monthNr - 3, s) + 1
                ElseIf y < 0 Then
                    lp(monthNr - 3, s) = lp(monthNr - 3, s) + 1
                Else
                    pp(monthNr - 3, s) = pp(monthNr - 3, s) + 1
                End If
                rp(monthNr - 3, s) = (up(monthNr - 3, s) + sp(monthNr - 3, s)) / sp(monthNr - 3, s)
                up(8, s) = up(8, s) + y
                sp(8, s) = sp(8, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(8, s) = wp(8, s) + 1
                ElseIf y < 0 Then
                    lp(8, s) = lp(8, s) + 1
                Else
                    pp(8, s) = pp(8, s) + 1
                End If
                rp(8, s) = (up(8, s) + sp(8, s)) / sp(8, s)
            End If

            s = 5
            If dataArray(i, 10) = 1.5 Then
                up(monthNr - 3, s) = up(monthNr - 3, s) + y
                sp(monthNr - 3, s) = sp(monthNr - 3, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(monthNr - 3, s) = wp(monthNr - 3, s) + 1
                ElseIf y < 0 Then
                    lp(monthNr - 3, s) = lp(monthNr - 3, s) + 1
                Else
                    pp(monthNr - 3, s) = pp(monthNr - 3, s) + 1
                End If
                rp(monthNr - 3, s) = (up(monthNr - 3, s) + sp(monthNr - 3, s)) / sp(monthNr - 3, s)
                up(8, s) = up(8, s) + y
                sp(8, s) = sp(8, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(8, s) = wp(8, s) + 1
                ElseIf y < 0 Then
                    lp(8, s) = lp(8, s) + 1
                Else
                    pp(8, s) = pp(8, s) + 1
                End If
                rp(8, s) = (up(8, s) + sp(8, s)) / sp(8, s)
            End If

            s = 6
            If dataArray(i, 10) = 2 Then
                up(monthNr - 3, s) = up(monthNr - 3, s) + y
                sp(monthNr - 3, s) = sp(monthNr - 3, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(monthNr - 3, s) = wp(monthNr - 3, s) + 1
                ElseIf y < 0 Then
                    lp(monthNr - 3, s) = lp(monthNr - 3, s) + 1
                Else
                    pp(monthNr - 3, s) = pp(monthNr - 3, s) + 1
                End If
                rp(monthNr - 3, s) = (up(monthNr - 3, s) + sp(monthNr - 3, s)) / sp(monthNr - 3, s)
                up(8, s) = up(8, s) + y
                sp(8, s) = sp(8, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(8, s) = wp(8, s) + 1
                ElseIf y < 0 Then
                    lp(8, s) = lp(8, s) + 1
                Else
                    pp(8, s) = pp(8, s) + 1
                End If
                rp(8, s) = (up(8, s) + sp(8, s)) / sp(8, s)
            End If

            s = 7
            If dataArray(i, 10) = 2.5 Then
                up(monthNr - 3, s) = up(monthNr - 3, s) + y
                sp(monthNr - 3, s) = sp(monthNr - 3, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(monthNr - 3, s) = wp(monthNr - 3, s) + 1
                ElseIf y < 0 Then
                    lp(monthNr - 3, s) = lp(monthNr - 3, s) + 1
                Else
                    pp(monthNr - 3, s) = pp(monthNr - 3, s) + 1
                End If
                rp(monthNr - 3, s) = (up(monthNr - 3, s) + sp(monthNr - 3, s)) / sp(monthNr - 3, s)
                up(8, s) = up(8, s) + y
                sp(8, s) = sp(8, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(8, s) = wp(8, s) + 1
                ElseIf y < 0 Then
                    lp(8, s) = lp(8, s) + 1
                Else
                    pp(8, s) = pp(8, s) + 1
                End If
                rp(8, s) = (up(8, s) + sp(8, s)) / sp(8, s)
            End If

            s = 8
            If dataArray(i, 10) = 3 Then
                up(monthNr - 3, s) = up(monthNr - 3, s) + y
                sp(monthNr - 3, s) = sp(monthNr - 3, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(monthNr - 3, s) = wp(monthNr - 3, s) + 1
                ElseIf y < 0 Then
                    lp(monthNr - 3, s) = lp(monthNr - 3, s) + 1
                Else
                    pp(monthNr - 3, s) = pp(monthNr - 3, s) + 1
                End If
                rp(monthNr - 3, s) = (up(monthNr - 3, s) + sp(monthNr - 3, s)) / sp(monthNr - 3, s)
                up(8, s) = up(8, s) + y
                sp(8, s) = sp(8, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(8, s) = wp(8, s) + 1
                ElseIf y < 0 Then
                    lp(8, s) = lp(8, s) + 1
                Else
                    pp(8, s) = pp(8, s) + 1
                End If
                rp(8, s) = (up(8, s) + sp(8, s)) / sp(8, s)
            End If


        Next i
        ' Groups 9 to 16 are a second full pass over the bets, settling each bet again for every
        ' group, so betResult runs nine times per bet in all.
        For grp = 9 To 16
            For i = 0 To UBound(dataArray, 1)
                If IsNumeric(dataArray(i, 6)) Then
                    bStatus = betResult(dataArray(i, 0), dataArray(i, 4), dataArray(i, 5), dataArray(i, 6)) 'fetch bet status
                Else
                    bStatus = betResult(dataArray(i, 0), dataArray(i, 4), dataArray(i, 5), 0) 'fetch bet status
                End If
                'calculate the return in units
                If bStatus = "win" Then
                    y = (UsToEur((dataArray(i, 7))) * CDbl(dataArray(i, 10))) - CDbl(dataArray(i, 10))
                ElseIf bStatus = "loss" Then
                    y = -1 * CDbl(dataArray(i, 10))
                Else
                    y = 0
                End If
                ' Each filter uses Continue For, which here moves on to the next bet, so a bet
                ' failing its group's test adds nothing to that row.
                If grp = 9 Then
                    'verify that pick=hometeam
                    If dataArray(i, 5) <> dataArray(i, 3) Then Continue For

                ElseIf grp = 10 Then
                    'verify that pick=awayteam
                    If dataArray(i, 5) <> dataArray(i, 2) Then Continue For
                ElseIf grp = 11 Then
                    ' Favourites drop totals bets and any bet whose column 8 is below 0.5;
                    ' underdogs drop totals and anything above 0.5, so a value of exactly 0.5
                    ' passes both filters.
                    If dataArray(i, 4) = "TOT" Or dataArray(i, 8) < 0.5 Then
                        Continue For
                    End If
                ElseIf grp = 12 Then
                    If dataArray(i, 4) = "TOT" Or dataArray(i, 8) > 0.5 Then
                        Continue For
                    End If

                ElseIf grp = 13 Then
                    ' Groups 13 to 16 combine the favourite or underdog test with the home pick
                    ' (column 3) or away pick (column 2) test; the final Else branch serves group
                    ' 16.
                    If dataArray(i, 4) = "TOT" Or dataArray(i, 8) < 0.5 Or dataArray(i, 5) <> dataArray(i, 3) Then
                        Continue For
                    End If
                ElseIf grp = 14 Then
                    If dataArray(i, 4) = "TOT" Or dataArray(i, 8) < 0.5 Or dataArray(i, 5) <> dataArray(i, 2) Then
                        Continue For
                    End If
                ElseIf grp = 15 Then
                    If dataArray(i, 4) = "TOT" Or dataArray(i, 8) > 0.5 Or dataArray(i, 5) <> dataArray(i, 3) Then
                        Continue For
                    End If
                Else
                    If dataArray(i, 4) = "TOT" Or dataArray(i, 8) > 0.5 Or dataArray(i, 5) <> dataArray(i, 2) Then
                        Continue For
                    End If
                End If


                'Returns
                s = 0
                ' Unlike the month pass there is no all-months row to echo into, so each group
                ' bucket is updated once per accepted bet.
                up(grp, s) = up(grp, s) + y
                sp(grp, s) = sp(grp, s) + CDbl(dataArray(i, 10))
                If y > 0 Then
                    wp(grp, s) = wp(grp, s) + 1
                ElseIf y < 0 Then
                    lp(grp, s) = lp(grp, s) + 1
                Else
                    pp(grp, s) = pp(grp, s) + 1
                End If
                rp(grp, s) = (up(grp, s) + sp(grp, s)) / sp(grp, s)

                'per market
                s = 1
                If dataArray(i, 4) = "ML" Then
                    'Returns
                    up(grp, s) = up(grp, s) + y
                    sp(grp, s) = sp(grp, s) + CDbl(dataArray(i, 10))
                    If y > 0 Then
                        wp(grp, s) = wp(grp, s) + 1
                    ElseIf y < 0 Then
                        lp(grp, s) = lp(grp, s) + 1
                    Else
                        pp(grp, s) = pp(grp, s) + 1
                    End If
                    rp(grp, s) = (up(grp, s) + sp(grp, s)) / sp(grp, s)
                End If

                s = 2
                If dataArray(i, 4) = "RL" Then
                    'Returns
                    up(grp, s) = up(grp, s) + y
                    sp(grp, s) = sp(grp, s) + CDbl(dataArray(i, 10))
                    If y > 0 Then
                        wp(grp, s) = wp(grp, s) + 1
                    ElseIf y < 0 Then
                        lp(grp, s) = lp(grp, s) + 1
                    Else
                        pp(grp, s) = pp(grp, s) + 1
                    End If
                    rp(grp, s) = (up(grp, s) + sp(grp, s)) / sp(grp, s)
                End If

                s = 3
                If dataArray(i, 4) = "TOT" Then
                    'Returns
                    up(grp, s) = up(grp, s) + y
                    sp(grp, s) = sp(grp, s) + CDbl(dataArray(i, 10))
                    If y > 0 Then
                        wp(grp, s) = wp(grp, s) + 1
                    ElseIf y < 0 Then
                        lp(grp, s) = lp(grp, s) + 1
                    Else
                        pp(grp, s) = pp(grp, s) + 1
                    End If
                    rp(grp, s) = (up(grp, s) + sp(grp, s)) / sp(grp, s)
                End If

                'unit result separated
                s = 4
                If dataArray(i, 10) = 1 Then
                    up(grp, s) = up(grp, s) + y
                    sp(grp, s) = sp(grp, s) + CDbl(dataArray(i, 10))
                    If y > 0 Then
                        wp(grp, s) = wp(grp, s) + 1
                    ElseIf y < 0 Then
                        lp(grp, s) = lp(grp, s) + 1
                    Else
                        pp(grp, s) = pp(grp, s) + 1
                    End If
                    rp(grp, s) = (up(grp, s) + sp(grp, s)) / sp(grp, s)
                End If

                s = 5
                If dataArray(i, 10) = 1.5 Then
                    up(grp, s) = up(grp, s) + y
                    sp(grp, s) = sp(grp, s) + CDbl(dataArray(i, 10))
                    If y > 0 Then
                        wp(grp, s) = wp(grp, s) + 1
                    ElseIf y < 0 Then
                        lp(grp, s) = lp(grp, s) + 1
                    Else
                        pp(grp, s) = pp(grp, s) + 1
                    End If
                    rp(grp, s) = (up(grp, s) + sp(grp, s)) / sp(grp, s)
                End If

                s = 6
                If dataArray(i, 10) = 2 Then
                    up(grp, s) = up(grp, s) + y
                    sp(grp, s) = sp(grp, s) + CDbl(dataArray(i, 10))
                    If y > 0 Then
                        wp(grp, s) = wp(grp, s) + 1
                    ElseIf y < 0 Then
                        lp(grp, s) = lp(grp, s) + 1
                    Else
                        pp(grp, s) = pp(grp, s) + 1
                    End If
                    rp(grp, s) = (up(grp, s) + sp(grp, s)) / sp(grp, s)
                End If

                s = 7
                If dataArray(i, 10) = 2.5 Then
                    up(grp, s) = up(grp, s) + y
                    sp(grp, s) = sp(grp, s) + CDbl(dataArray(i, 10))
                    If y > 0 Then
                        wp(grp, s) = wp(grp, s) + 1
                    ElseIf y < 0 Then
                        lp(grp, s) = lp(grp, s) + 1
                    Else
                        pp(grp, s) = pp(grp, s) + 1
                    End If
                    rp(grp, s) = (up(grp, s) + sp(grp, s)) / sp(grp, s)
                End If

                s = 8
                If dataArray(i, 10) = 3 Then
                    up(grp, s) = up(grp, s) + y
                    sp(grp, s) = sp(grp, s) + CDbl(dataArray(i, 10))
                    If y > 0 Then
                        wp(grp, s) = wp(grp, s) + 1
                    ElseIf y < 0 Then
                        lp(grp, s) = lp(grp, s) + 1
                    Else
                        pp(grp, s) = pp(grp, s) + 1
                    End If
                    rp(grp, s) = (up(grp, s) + sp(grp, s)) / sp(grp, s)
                End If
            Next i
        Next grp

        'Correct picks
        For j = 0 To 16
            ' Builds wins-losses-pushes text for every cell; a counter still Nothing formats as an
            ' empty string, so a cell with no bets reads as a bare "--".
            For k = 0 To 8
                wlp(j, k) = Format(wp(j, k), "0") & "-" & Format(lp(j, k), "0") & "-" & Format(pp(j, k), "0")
            Next k
        Next j
        'Clean results
        For j = 0 To UBound(wlp, 1)
            For k = 1 To UBound(wlp, 2)
                ' A bare "--" is blanked so empty cells print nothing; the first test also blanks
                ' text with digits at both ends and "--" inside.
                If IsNumeric(Left(wlp(j, k), 1)) And IsNumeric(Right(wlp(j, k), 1)) Then
                    If InStr(wlp(j, k), "--") > 0 Then
                        wlp(j, k) = ""
                    End If
                ElseIf wlp(j, k) = "--" Then
                    wlp(j, k) = ""
                End If
            Next k
        Next j

        'writes html
        styleCSS = "
Style1 {
padding-left:2px;
padding-right: 20px;
padding-top: 1px;
padding-bottom: 1px;
width: 90px;
text-align: left;
}"
        styleCSS += "
#Style2 {
padding-left:2px;
padding-right: 20px;
padding-top: 1px;
padding-bottom: 1px;
font-weight: bold;
width: 90px;
text-align: left;
}"


        styleCSS += "
#Style3 {
padding-left:2px;
padding-right: 20px;
padding-top: 1px;
padding-bottom: 1px;
text-align: left;
width: 110px;
}"

        styleCSS += "
#Style4 {
padding-left:2px;
padding-right: 20px;
padding-top: 1px;
padding-bottom: 1px;
font-weight: bold;
text-align: left;
width: 110px;
}"

        styleCSS += "
#Style7 {
padding-left:2px;
padding-right: 20px;
padding-top: 1px;
padding-bottom: 1px;
font-weight: bold;
width: 90px;
text-align: left;
}"

        ' Tables and rows get a white background, and tr#element:hover shades the row under the
        ' pointer; every data row below is written with id='element'.
        styleCSS += "
table{
background-color: #fff;
}
"
        styleCSS += "
tr#element{
background-color: #fff;
}
"
        styleCSS += "
tr#element:hover{
background-color: #e6e6e6;
}
"

        ' Row labels in grid row order; these indexes must stay aligned with the rows filled
        ' above, since each table loop prints mArr(i) beside grid row i.
        Dim mArr(16) As Object
        mArr(0) = "Feb-March"
        mArr(1) = "April"
        mArr(2) = "May"
        mArr(3) = "June"
        mArr(4) = "July"
        mArr(5) = "August"
        mArr(6) = "September"
        mArr(7) = "October"
        mArr(8) = "All months"
        mArr(9) = "Home"
        mArr(10) = "Away"
        mArr(11) = "Favorites*"
        mArr(12) = "Underdogs*"
        mArr(13) = "Home favorites"
        mArr(14) = "Away favorites"
        mArr(15) = "Home underdogs"
        mArr(16) = "Away underdogs"

        ' All three tables share one layout: rows 0 to 16 labelled from mArr, row 8 in bold above
        ' a black rule to mark the all-months line, and grid columns 0 to 3 as All picks, ML, RL
        ' and Total.
        htmlDoc = "<table bgcolor=#fff cellpadding=4><tr><td></td><td><table bgcolor=#fff border=0 cellpadding=0 RULES=GROUPS style='font-family:tahoma; font-size: 11px'><thead><tr bgcolor=#d8d8d8 style='font-weight:bold'><td id=Style4>RETURN %</td><td id=Style2>All picks</td><td id=Style2>ML</td><td id=Style2>RL</td><td id=Style2>Total</td></tr></thead>" & vbNewLine
        For i = 0 To 16
            If i = 8 Then
                ' The percent pattern multiplies rp by 100, so 1.267 prints as 126.7 %; a cell
                ' that never received a bet formats as empty.
                htmlDoc = htmlDoc & "<tr id='element' style='border-bottom: 1px solid black'><td id=Style4>" & mArr(i) & "</td><td id=Style7>" & Format(rp(i, 0), "0.0 %") & "</td>" &
            "<td id=Style7>" & Format(rp(i, 1), "0.0 %") & "</td><td id=Style7>" & Format(rp(i, 2), "0.0 %") & "</td>" &
            "<td id=Style7>" & Format(rp(i, 3), "0.0 %") & "</td>" &
                "</tr>" & vbNewLine
            Else
                htmlDoc = htmlDoc & "<tr id='element' style='border-bottom: 1px solid lightgrey'><td id=Style3>" & mArr(i) & "</td><td id=Style1>" & Format(rp(i, 0), "0.0 %") & "</td>" &
            "<td id=Style1>" & Format(rp(i, 1), "0.0 %") & "</td><td id=Style1>" & Format(rp(i, 2), "0.0 %") & "</td>" &
            "<td id=Style1>" & Format(rp(i, 3), "0.0 %") & "</td>" &
                "</tr>" & vbNewLine
            End If

        Next i
        htmlDoc = htmlDoc & "</table>"

        htmlDoc = htmlDoc & "<p></p>"
        ' Units table: net units won or lost per row and column, with one decimal.
        htmlDoc = htmlDoc & "<table bgcolor=#fff border=0 cellpadding=0 RULES=GROUPS style='font-family:tahoma; font-size: 11px'><thead><tr bgcolor=#d8d8d8 style='font-weight:bold'><td id=Style4>UNITS</td><td id=Style2>All picks</td><td id=Style2>ML</td><td id=Style2>RL</td><td id=Style2>Total</td></tr></thead>" & vbNewLine
        For i = 0 To 16
            If i = 8 Then
                htmlDoc = htmlDoc & "<tr id='element' style='border-bottom: 1px solid black'><td id=Style4>" & mArr(i) & "</td><td id=Style7>" & Format(up(i, 0), "0.0") & "</td>" &
            "<td id=Style7>" & Format(up(i, 1), "0.0") & "</td><td id=Style7>" & Format(up(i, 2), "0.0") & "</td>" &
            "<td id=Style7>" & Format(up(i, 3), "0.0") & "</td>" &
                "</tr>" & vbNewLine
            Else
                htmlDoc = htmlDoc & "<tr id='element' style='border-bottom: 1px solid lightgrey'><td id=Style3>" & mArr(i) & "</td><td id=Style1>" & Format(up(i, 0), "0.0") & "</td>" &
            "<td id=Style1>" & Format(up(i, 1), "0.0") & "</td><td id=Style1>" & Format(up(i, 2), "0.0") & "</td>" &
            "<td id=Style1>" & Format(up(i, 3), "0.0") & "</td>" &
                "</tr>" & vbNewLine
            End If

        Next i
        htmlDoc = htmlDoc & "</table>"
        htmlDoc = htmlDoc & "<p></p>"

        ' Correct-bets table prints the win-loss-push text built and blanked above.
        htmlDoc = htmlDoc & "<table bgcolor=#fff border=0 cellpadding=0 RULES=GROUPS style='font-family:tahoma; font-size: 11px'><thead><tr bgcolor=#d8d8d8 style='font-weight:bold'><td id=Style4>CORRECT BETS</td><td id=Style2>All picks</td><td id=Style2>ML</td><td id=Style2>RL</td><td id=Style2>Total</td></tr></thead>" & vbNewLine
        For i = 0 To 16
            If i = 8 Then
                htmlDoc = htmlDoc & "<tr id='element' style='border-bottom: 1px solid black'><td id=Style4>" & mArr(i) & "</td><td id=Style7>" & Format(wlp(i, 0), "") & "</td>" &
            "<td id=Style7>" & Format(wlp(i, 1), "") & "</td><td id=Style7>" & Format(wlp(i, 2), "") & "</td>" &
            "<td id=Style7>" & Format(wlp(i, 3), "") & "</td>" &
                "</tr>" & vbNewLine
            Else
                htmlDoc = htmlDoc & "<tr id='element' style='border-bottom: 1px solid lightgrey'><td id=Style3>" & mArr(i) & "</td><td id=Style1>" & Format(wlp(i, 0), "") & "</td>" &
            "<td id=Style1>" & Format(wlp(i, 1), "") & "</td><td id=Style1>" & Format(wlp(i, 2), "") & "</td>" &
            "<td id=Style1>" & Format(wlp(i, 3), "") & "</td>" &
                "</tr>" & vbNewLine
            End If

        Next i
        ' Every comma in the three tables becomes a point, so decimals formatted under a culture
        ' that uses a comma separator read with points; no label or markup in these tables holds a
        ' comma.
        htmlDoc = Replace(htmlDoc, ",", ".") & "</table></td><td></td></tr></table>"
        ' The footnote ties the favourite and underdog rows to the 0.5 test on column 8.
        htmlDoc = htmlDoc & "<p>*Favorite=A pick where the probability is over 50 %, Underdog=a pick where the probability is under 50 %.</p>"

        sw.WriteLine("<html>")
        sw.WriteLine("<head>")
        sw.WriteLine("<title>Bet History</title>")
        sw.WriteLine("<style>
        body {
            background-color: #f2f2f2;
            font-family: tahoma;
            font-size: 9px;
            color: #000;
            padding: 30px 60px 30px 60px;
            min-width:720px;
            max-width:720px;
            }
        h1 {
            background-color: #fff;       
            margin-top: 0px;  
            margin-bottom: 0px;
            padding: 4px 15px 4px 15px;
            }
        h2 {
            background-color: #fff;      
            color: #424242;   
            font-size: 11px;
            font-weight: bold;
            margin-top: 0px;
            margin-bottom: 0px;
            padding: 4px 12px 4px 12px;
            }
        p {
            background-color: #fff;       
            font-size: 11px;  
            margin-top: 0px;
            margin-bottom: 1px;
            padding: 8px 15px 8px 15px;
            }
        ")



        ' Appends the table rules built in styleCSS after the page-wide body, h1, h2 and p rules.
        sw.WriteLine(styleCSS)
        sw.WriteLine("</style>")
        sw.WriteLine("</head>")
        sw.WriteLine("<body>")

        sw.WriteLine("<h1>Bet History</h1><p>")
        sw.WriteLine(htmlDoc)
        ' The footer records the creation time and the full path of the log the page was built
        ' from.
        sw.WriteLine("<p><br>Bet history created: " & Now & "<br>Source file: " & thPath & "user\betHistory.txt<br><br>www.sportsmodel.example")
        sw.WriteLine("<table><tr height=10></tr></table>")
        sw.WriteLine("</body>")
        sw.WriteLine("</html>")
        ' Closed before Process.Start so the complete page is on disk before the default viewer
        ' opens it.
        sw.Close()
        Process.Start(thPath & "user\betHistory.html")

    End Sub

End Module
