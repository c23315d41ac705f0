Imports System.IO
Imports System.Net

Module ModuleWeb
    Public Sub lineupsWeb()

        ' If the download fails, uriText stays empty, the searches below find nothing and no
        ' lineup files are written.
        Dim url As String = "http://mlbstartingnine.com/", uriText As String = ""
        Dim html(,) As Object
        Dim ps As Integer = 1, pe As Integer = 1, pos As Integer = 0
        Dim name As String, team As String, searchx As Integer
        Dim playId As Integer = -1
        Dim lineup As String
        Dim mo As Integer, dy As Integer
        Try
            Dim request As WebRequest = WebRequest.Create(url)
            Dim response As WebResponse = request.GetResponse()
            Using reader As StreamReader = New StreamReader(response.GetResponseStream())
                uriText = reader.ReadToEnd()
                reader.Close()
            End Using
        Catch
        End Try

        ' Each row holds one player link: column 0 the id, 1 the display name, 2 the team text
        ' from the link, 3 the raw name and 4 the loop counter. The array allows up to 10001
        ' links.
        ReDim html(10000, 4)
        Try
            ps = InStr(ps, uriText, "MLB DAILY LINEUPS")
        Catch
            uriText = ""
        End Try
        ' If the heading is missing, InStr returns 0, so scanning starts at the first character of
        ' the page instead.
        If ps < 1 Then ps = 1

        For x As Integer = ps To Len(uriText)

            If x < pos Then Exit For
            pos = x
            ' ps, not x, carries the real position. Each pass jumps ps to the next profile link,
            ' and the loop ends when no link is left after ps.
            If InStr(ps, uriText, "playerProfile.jsp?name=") = 0 Then Exit For
            ps = InStr(ps, uriText, "playerProfile.jsp?name=") + 23
            pe = InStr(ps, uriText, "&team=")
            If pe - ps > 0 Then
                name = Mid(uriText, ps, pe - ps)
            Else
                name = "MLB player"

            End If

            ' playId is the index of the last filled row, so after the loop it equals the number
            ' of players minus one, or -1 when none were found.
            playId += 1
            ps = InStr(ps, uriText, "&team=") + 6
            pe = InStr(ps, uriText, "&sportType")
            If pe - ps > 0 Then
                team = Mid(uriText, ps, pe - ps)
            Else
                team = "MLB team"
            End If
            ' A result above zero is used as a row index into the table searched. A result of zero
            ' or below moves on to the next table.
            searchx = findMatchArr(allBatters, name, 2, 0, False)

            If searchx > 0 Then

                html(playId, 0) = allBatters(searchx, 0)
                html(playId, 1) = name
                html(playId, 2) = team

                html(playId, 3) = name
                html(playId, 4) = x

            Else

                searchx = findMatchArr(allPitchers, name, 2, 0, False)
                If searchx > 0 Then


                    html(playId, 0) = allPitchers(searchx, 0)
                    html(playId, 1) = name
                    html(playId, 2) = team

                    html(playId, 3) = name
                    html(playId, 4) = x


                Else

                    ' problemNames is searched on a different column, and its id is read from
                    ' column 1 rather than column 0.
                    searchx = findMatchArr(problemNames, name, 0, 0, False)
                    If searchx > 0 Then


                        html(playId, 0) = problemNames(searchx, 1)
                        html(playId, 1) = name
                        html(playId, 2) = team

                        html(playId, 3) = name
                        html(playId, 4) = x

                    Else
                        ' An unmatched player still gets a row, with the id 999999, so the lineup
                        ' order and count per team are kept.
                        html(playId, 0) = "999999"
                        html(playId, 1) = "MLB player"
                        html(playId, 2) = team

                        html(playId, 3) = name
                        html(playId, 4) = x


                    End If

                End If

            End If
            ' Each player has two links (photo and name), so the second one is passed over here.
            If InStr(ps, uriText, "playerProfile.jsp?name=") = 0 Then Exit For
            ' This leaves ps at the second link of the same player, so the next pass starts
            ' searching after it.
            ps = InStr(ps, uriText, "playerProfile.jsp?name=") + 23
            pe = InStr(ps, uriText, "&team=")
        Next


        'search for Lineup

        ps = 1
        ' Each player row is written to its team's file in page order, one id per line.
        For x As Integer = 0 To playId
            searchx = findMatchArr(desTeams, html(x, 2), 2, 0, False)
            ps = InStr(1, uriText, html(x, 2)) + Len("Lineup ")
            ' Only the first "Lineup " on the page is used, so every team's file carries the same
            ' date. ps is set to the first character after that word.
            ps = InStr(1, uriText, "Lineup ") + Len("Lineup ")
            pe = InStr(ps, uriText, "<")

            Try
                lineup = Mid(uriText, ps, pe - ps)
                ' The text up to the next tag is read as month/day. For "4/12" the slash is at 2,
                ' so mo = CInt("4") = 4.
                mo = CInt(Mid(lineup, 1, InStr(1, lineup, "/", 0) - 1))
                ' For "4/12", Mid starts at 3 with length 3 and returns "12", so dy = 12. The year
                ' always comes from the clock. A missing slash or non-numeric text throws, and the
                ' catch skips that row.
                dy = CInt(Mid(lineup, InStr(1, lineup, "/") + 1, Len(lineup) - InStr(1, lineup, "/") + 1))
                ' When the search of html for this row's team returns this row's own index, it is
                ' treated as the team's first row, and any old file for that team and day is
                ' deleted before appending.
                If x = findMatchArr(html, html(x, 2), 2, 0, False) Then
                    If fExists(thPath & "user\lineups\" & desTeams(searchx, 0) & "_" & DateSerial(Year(Now), mo, dy).ToOADate & ".txt") Then My.Computer.FileSystem.DeleteFile(thPath & "user\lineups\" & desTeams(searchx, 0) & "_" & DateSerial(Year(Now), mo, dy).ToOADate & ".txt")
                End If
                ' The file name is the team code plus the day as a whole OLE Automation date
                ' number. Rows after the first are appended.
                If x > 0 Then
                    My.Computer.FileSystem.WriteAllText(thPath & "user\lineups\" & desTeams(searchx, 0) & "_" & DateSerial(Year(Now), mo, dy).ToOADate & ".txt", html(x, 0) & Environment.NewLine, True, System.Text.Encoding.ASCII)
                ElseIf x = 0 Then


                    If fExists(thPath & "user\lineups\" & desTeams(searchx, 0) & "_" & DateSerial(Year(Now), mo, dy).ToOADate & ".txt") Then My.Computer.FileSystem.DeleteFile(thPath & "user\lineups\" & desTeams(searchx, 0) & "_" & DateSerial(Year(Now), mo, dy).ToOADate & ".txt")
                    My.Computer.FileSystem.WriteAllText(thPath & "user\lineups\" & desTeams(searchx, 0) & "_" & DateSerial(Year(Now), mo, dy).ToOADate & ".txt", html(x, 0) & Environment.NewLine, False, System.Text.Encoding.ASCII)

                End If
            Catch
            End Try

        Next x
    End Sub

    ''' <summary>
    ''' The game loop handles at most 20 weather blocks and writes one weather.txt per matched game.
    ''' </summary>
    Public Sub weatherWeb()

        Dim uriText As String = ""
        Try
            Dim url As String = "http://dailybaseballdata.com/cgi-bin/weather.pl"
            Dim response As WebResponse
            Dim request As WebRequest = WebRequest.Create(url)
            response = request.GetResponse()
            Using reader As StreamReader = New StreamReader(response.GetResponseStream())
                uriText = reader.ReadToEnd()
                reader.Close()
            End Using
        Catch
            Exit Sub
        End Try
        Dim ps As Integer = 1, w As String = "", homeId As Integer
        Dim awayTeam As String, homeTeam As String
        Dim pe As Integer = 1, ts As String = "", cs As String = "", ws As String = "", wd As String = "", ww As String = ""
        Dim html(,) As Object, z As Integer, g As String
        Dim gameId As String

        Dim zz As Integer, beginLook As Integer
        ReDim html(0, 4)

        w = "Weather Dashboard"
        Try
            ps = InStr(1, uriText, w)
            z = 0
            ' Scans forward from the heading to the first digit, taken to be the day. If the
            ' heading is missing, ps is 0, Mid is called with start 0 and throws, and the catch
            ' exits.
            While IsNumeric(Mid(uriText, ps + z, 1)) = False
                z += 1
            End While
            '-------------------------------------------------------------------
            'the following should only be done once for all the games scraped:
            w = Mid(uriText, ps + z - 4, 3)

            Select Case w

                Case "Jan"
                    w = "-01-"
                Case "Feb"
                    w = "-02-"
                Case "Mar"
                    w = "-03-"
                Case "Apr"
                    w = "-04-"
                Case "May"
                    w = "-05-"
                Case "Jun"
                    w = "-06-"
                Case "Jul"
                    w = "-07-"
                Case "Aug"
                    w = "-08-"
                Case "Sep"
                    w = "-09-"
                Case "Oct"
                    w = "-10-"
                Case "Nov"
                    w = "-11-"
                Case "Dec"
                    w = "-12-"

                Case Else
                    Exit Sub

            End Select

            ' For page text "Apr 12", the month is the three characters that end one before the
            ' digit, mapped to "-04-". Two characters are read for the day, so g becomes the
            ' current year followed by "-04-12".
            g = CStr(Year(Now)) & w & Mid(uriText, ps + z, 2)
        Catch
            Exit Sub
        End Try

        'add games to game array

        zz = 0 : beginLook = 1
        w = "class=""weather"""
        ps = InStr(1, uriText, w)
        pe = 1
        If ps > 0 Then
            ' zz counts blocks tried, including skipped or failed ones, and so caps the work at
            ' 20.
            Do Until ps >= Len(uriText) OrElse zz = 20

                Try
                    w = "class=""weather"""
                    ps = InStr(pe, uriText, w)
                    beginLook = ps + 1
                    pe = InStr(ps + Len(w), uriText, " at ")
                    ' The away name runs from just after the marker to " at ". It is swapped for
                    ' the desTeams column 0 code when a match is found.
                    awayTeam = Mid(uriText, ps + Len(w) + 1, pe - (ps + Len(w) + 1))

                    homeId = findMatchArr(desTeams, awayTeam, 1, 0, False)

                    If homeId > 0 Then
                        awayTeam = desTeams(homeId, 0)
                    End If

                    z = 0
                    While IsNumeric(Mid(uriText, pe + 4 + z, 1)) = False
                        z += 1
                    End While

                    ' The home name runs from after " at " up to the first digit, less three
                    ' characters.
                    homeTeam = Mid(uriText, pe + 4, z - 3)
                    homeId = findMatchArr(desTeams, homeTeam, 1, 0, False)

                    If homeId > 0 Then
                        homeTeam = desTeams(homeId, 0)
                    End If

                    ' The id combines the page date, both team codes and a trailing "-1". Only ids
                    ' found in schedule get weather data.
                    gameId = g & "-" & awayTeam & "mlb-" & homeTeam & "mlb-1"
                    homeId = findMatchArr(schedule, gameId, 0, 0, False)

                    If homeId > 0 Then

                        'ensure that the current game has a temp
                        If InStr(beginLook, uriText, "class=""weather""") = 0 Then
                        ElseIf InStr(beginLook, uriText, "class=""weather""") < InStr(beginLook, uriText, "Temp:") Then
                            GoTo xxx
                        End If

                        w = "Temp:"
                        ' Each value is read from the second highlighted cell after its label. Two
                        ' or three characters are taken, depending on whether the third one is a
                        ' digit.
                        pe = InStr(pe, uriText, w)

                        w = "bgcolor=#FFFFCC"
                        ps = InStr(pe, uriText, w)

                        ps = InStr(ps + 1, uriText, w)
                        If IsNumeric(Mid(uriText, ps + Len(w) + 3, 1)) = True Then
                            ts = Mid(uriText, ps + Len(w) + 1, 3)
                        Else
                            ts = Mid(uriText, ps + Len(w) + 1, 2)
                        End If

                        'humidity
                        w = "Humidity:"
                        pe = InStr(pe, uriText, w)

                        w = "bgcolor=#FFFFCC"
                        ps = InStr(pe, uriText, w)

                        ps = InStr(ps + 1, uriText, w)
                        If IsNumeric(Mid(uriText, ps + Len(w) + 3, 1)) = True Then
                            ' Humidity is turned into a fraction: "65" becomes 0.65. ds is then
                            ' replaced with a period, so the file always uses "." as the decimal
                            ' mark.
                            cs = Replace(CStr(CInt(Mid(uriText, ps + Len(w) + 1, 3)) / 100), ds, ".")
                        Else
                            cs = Replace(CStr(CInt(Mid(uriText, ps + Len(w) + 1, 2)) / 100), ds, ".")
                        End If


                        'conditions 
                        w = "Condition:"
                        pe = InStr(pe, uriText, w)

                        w = "bgcolor=#FFFFCC"
                        ps = InStr(pe, uriText, w)

                        ps = InStr(ps + 1, uriText, w)
                        pe = InStr(ps, uriText, "</td>")

                        ' The condition text is taken in full, up to the end of its table cell.
                        ws = Mid(uriText, ps + Len(w) + 1, pe - (ps + Len(w) + 1))

                        'WIND
                        w = "Wind:"
                        pe = InStr(pe, uriText, w)
                        w = "bgcolor=#FFFFCC"
                        ps = InStr(pe, uriText, w)

                        ps = InStr(ps + 1, uriText, w)
                        z = 0
                        While IsNumeric(Mid(uriText, ps + Len(w) + z, 1)) = False
                            z += 1
                        End While

                        ' wd is the text before the first digit of the wind cell, and ww is the
                        ' one- or two-digit number that follows it.
                        wd = Mid(uriText, ps + Len(w) + 1, z - 2)
                        If IsNumeric(Mid(uriText, ps + Len(w) + z + 1, 1)) = True Then
                            ww = Mid(uriText, ps + Len(w) + z, 2)
                        Else
                            ww = Mid(uriText, ps + Len(w) + z, 1)
                        End If

                    Else
                        ' An empty id sends the write below to the game_data folder itself, which
                        ' the AndAlso check then blocks.
                        gameId = ""
                    End If

                    html(0, 0) = ts
                    html(0, 1) = cs
                    html(0, 2) = ws
                    html(0, 3) = wd
                    html(0, 4) = ww
                    ' The values left from the last matched game are still in html here. Only the
                    ' gameId check stops them from being written.
                    If Not pExists(thPath & "user\game_data\" & gameId) Then MkDir(thPath & "user\game_data\" & gameId)

                    If pExists(thPath & "user\game_data\" & gameId) AndAlso gameId <> "" Then
                        writeArrayToFile(thPath & "user\game_data\" & gameId & "\weather.txt", html, False)
                    End If
xxx:
                    ' The next search starts five characters past pe, which is by now inside the
                    ' current block's wind cell when a game matched.
                    pe = pe + 5
                    ps = pe
                    zz = zz + 1

                Catch
                    ' A parsing error in one block moves the search forward in the same way as a
                    ' success, so one bad block does not end the loop.
                    pe = pe + 5
                    ps = pe
                    zz = zz + 1
                End Try

            Loop

        Else
        End If

    End Sub

    ''' <summary>
    ''' gameId2 must start with a hyphen-separated date (four-digit year, then two-digit month at 6
    ''' and day at 9). Its hyphens become the underscores of the gid_ folder name.
    ''' </summary>
    Public Function umpireWeb(gameId2 As String)


        'get boxscore
        Try

            Dim xml As String
            xml = XDocument.Load("http://gd2.mlb.com/components/game/mlb/year_" & Left(gameId2, 4) & "/month_" & Mid(gameId2, 6, 2) & "/day_" & Mid(gameId2, 9, 2) & "/gid_" & Replace(gameId2, "-", "_") & "/boxscore.xml").ToString

            Dim u1, u2 As Integer
            'ump
            u1 = InStr(1, xml, "HP: ")
            If u1 = 0 Then Return ""
            u1 += 4
            'must have at least one space in ump name now
            u2 = InStr(u1, xml, ". ")
            ' The name runs from after "HP: " to the next ". ". If that text is missing, the
            ' length is negative and Mid throws, so the catch returns "".
            Return Mid(xml, u1, u2 - u1)
        Catch
            Return ""
        End Try

    End Function

End Module
