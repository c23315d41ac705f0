''' <summary>
''' Talks to a betting HTTP API for a balance check, fixtures, odds, a single line quote and bet
''' placement. Each call is synchronous, through a late-bound COM XMLHTTP object, with a Basic
''' header built from pinUserId and pinPassword. Responses are never parsed as JSON: values are cut
''' out with InStr and Mid at fixed offsets from key names, so the results depend on compact key
''' order and spacing in the text. Fixtures and odds both put the event id in column 0, and
''' pinnacleGetLineId yields the lineId and stake limits that pinnaclePlaceBet takes as arguments.
''' </summary>
Module ModulePinnacle

    ''' <summary>
    ''' Uses a GET on the balance endpoint as a credentials check and sets the shared pinLogin; on
    ''' success it also sets pinBalance from the availableBalance field. The return value is a
    ''' one-element array holding pinLogin.
    ''' </summary>
    Public Function pinnacleLogin()

        Try

            Dim strLogin As String

            ' The Basic credentials are "user:password" as ASCII bytes, then Base64; every
            ' function in the module rebuilds the header the same way.
            Dim userPass As String = pinUserId & ":" & pinPassword
            Dim arr() As Byte = System.Text.Encoding.ASCII.GetBytes(userPass)
            userPass = Convert.ToBase64String(arr)

            strLogin = "https://api.pinnacle.com/v1/client/balance"
            Dim objLogin As Object = CreateObject("Microsoft.XMLHTTP")
            ' False makes the call synchronous, so Send blocks and responseText is complete when
            ' it is read.
            objLogin.Open("GET", strLogin, False)
            objLogin.setRequestHeader("Content-Type", "application/json")
            objLogin.setRequestHeader("Accept", "application/json")
            objLogin.setRequestHeader("Authorization", "Basic " & userPass)
            objLogin.Send("")
            Dim strResponse As String = objLogin.responseText
            ' Only these three markers count as failure, and only within the first 100 characters;
            ' any other text, an empty body included, sets pinLogin True.
            If InStr(Left(strResponse, 100), "Authorization failed") > 0 Or InStr(Left(strResponse, 100), "FORBIDDEN") > 0 Or InStr(Left(strResponse, 100), "INVALID") > 0 Then
                pinLogin = False
            Else
                pinLogin = True
                userPass = "availableBalance"
                ' Len("availableBalance") is 16, and the +2 steps over the closing quote and
                ' colon. For "availableBalance":250.75, the start lands on the 2 and i2 on the
                ' next comma, giving "250.75". If the key is absent, InStr gives 0 and the search
                ' begins at 18.
                Dim i1 As Integer = InStr(1, strResponse, userPass, CompareMethod.Binary) + Len(userPass) + 2
                Dim i2 As Integer = InStr(i1, strResponse, ",", CompareMethod.Binary)
                pinBalance = 0
                If i2 - i1 > 0 Then
                    ' Both separators become ds, so that "250.75" and "250,75" are read alike by
                    ' IsNumeric and by the implicit conversion into pinBalance.
                    userPass = Replace(Replace(Mid(strResponse, i1, i2 - i1), ".", ds), ",", ds)
                    If IsNumeric(userPass) Then
                        pinBalance = userPass
                    Else
                        pinBalance = 0
                    End If
                End If
            End If

            ' The COM reference is released at the end of each function; here the release is
            ' skipped when an exception jumps to Catch.
            objLogin = Nothing

        Catch ex As Exception
            pinLogin = False
        End Try

        Return {pinLogin}

    End Function

    ''' <summary>
    ''' Fetches fixtures for the fixed sport and league ids in the URL and returns a two-column
    ''' array. Column 0 holds the event id, and column 1 holds a key "yyyy-MM-dd-away-home-n" built
    ''' from the Eastern-time start and the team codes found in desTeams. Column 1 stays empty when
    ''' either team has no match. A failed request or an empty body gives a single "N/A" cell.
    ''' </summary>
    Public Function pinnacleGetFixtures()

        Dim strOdds As String
        Dim strFixtures As String
        Dim objFixtures As Object
        ' This runs outside any Try, so a missing zone id raises to the caller before any request
        ' is sent.
        Dim et As TimeZoneInfo = TimeZoneInfo.FindSystemTimeZoneById("Eastern Standard Time")
        Dim dtUtc As DateTime
        Dim dt As DateTime
        Dim arrFix
        Dim arrFix2
        Dim i7 As Integer
        Try
            Dim userPass As String = pinUserId & ":" & pinPassword
            Dim arr() As Byte = System.Text.Encoding.ASCII.GetBytes(userPass)
            userPass = Convert.ToBase64String(arr)

            strFixtures = "https://api.pinnacle.com/v1/fixtures?sportid=3&leagueids=5425,246"
            objFixtures = CreateObject("Microsoft.XMLHTTP")
            objFixtures.Open("Get", strFixtures, False)
            objFixtures.setRequestHeader("Content-Type", "application/json")
            objFixtures.setRequestHeader("Accept", "application/json")
            objFixtures.setRequestHeader("Authorization", "Basic " & userPass)
            objFixtures.Send("")
            strOdds = objFixtures.responseText
        Catch ex As Exception
            strOdds = ""
        End Try

        If strOdds = "" Then
            ReDim arrFix(0, 0)
            arrFix(0, 0) = "N/A"
            Return arrFix
        End If

        ' The working buffer has 501 rows. i6 counts the rows used, and they are trimmed into
        ' arrFix2 at the end.
        ReDim arrFix(500, 1)
        Dim i1 As Integer = 1
        Dim i2 As Integer = 1
        Dim i3 As Integer = 0
        Dim i6 As Integer = 0
        Try
            i1 = InStr(i1, strOdds, "events", CompareMethod.Binary)
        Catch

            ReDim arrFix(0, 0)
            arrFix(0, 0) = "N/A"
            Return arrFix

        End Try
        Dim s2 As String

        ' The loop variable is set to i2 at the end of each pass, so each iteration jumps past the
        ' fields just read instead of stepping one character.
        For i8 = i1 To Len(strOdds)

            ' Once no further id is found, i1 becomes 6 and the following searches restart near
            ' the beginning of the text, which moves i8 backwards; this check ends the loop there
            ' instead of re-reading events.
            If i8 < i3 Then Exit For
            i3 = i8

            ' +6 is the length of {"id":, and "starts" minus 2 skips the ," before that key. For
            ' {"id":123,"starts": the slice is "123". A non-numeric slice skips the event without
            ' using a row.
            i1 = InStr(i1, strOdds, "{""id"":", CompareMethod.Binary) + 6
            i2 = InStr(i1, strOdds, "starts", CompareMethod.Binary) - 2
            ' If an exception occurs after column 0 is written, i6 is not advanced, so the next
            ' event overwrites that row.
            Try
                If i2 - i1 > 0 Then
                    If IsNumeric(Mid(strOdds, i1, i2 - i1)) Then
                        arrFix(i6, 0) = Mid(strOdds, i1, i2 - i1)
                        i1 = InStr(i1, strOdds, "starts", CompareMethod.Binary) + 9
                        i2 = InStr(i1, strOdds, "home", CompareMethod.Binary) - 4
                        If i2 - i1 > 0 Then
                            ' CDate reads the slice under the current culture, and the result is
                            ' treated as UTC. Converting to Eastern time makes the key follow the
                            ' Eastern calendar day, so a 01:00 UTC start is keyed to the previous
                            ' day.
                            dtUtc = CDate(Mid(strOdds, i1, i2 - i1))
                            dt = TimeZoneInfo.ConvertTimeFromUtc(dtUtc, et)
                        Else
                            dt = #1/1/2017 1:00:00 PM#
                        End If
                        ' +7 skips home":" (4 plus 3 characters). The home name ends 3 characters
                        ' before the "away" key, and the away name ends the same way before
                        ' "rotNum".
                        i1 = InStr(i1, strOdds, "home", CompareMethod.Binary) + 7
                        i2 = InStr(i1, strOdds, "away", CompareMethod.Binary) - 3
                        Dim s1 As String
                        If i2 - i1 > 0 Then
                            ' The rewritten name is the one looked up in desTeams. Only an index
                            ' above 0 from findMatchArr is used, and the team code is desTeams(i7,
                            ' 0) with "mlb" appended.
                            s1 = Replace(Mid(strOdds, i1, i2 - i1), "LAA Angels", "Los Angeles Angels")
                            i7 = findMatchArr(desTeams, s1, 1, 0, False)
                            If i7 > 0 Then
                                s2 = desTeams(i7, 0) & "mlb"
                            Else
                                s2 = ""
                            End If
                        Else
                            s2 = ""
                        End If
                        i1 = InStr(i1, strOdds, "away", CompareMethod.Binary) + 7
                        i2 = InStr(i1, strOdds, "rotNum", CompareMethod.Binary) - 3
                        Dim s3 As String
                        If i2 - i1 > 0 Then
                            s1 = Replace(Mid(strOdds, i1, i2 - i1), "LAA Angels", "Los Angeles Angels")
                            i7 = findMatchArr(desTeams, s1, 1, 0, False)
                            If i7 > 0 Then
                                s3 = desTeams(i7, 0) & "mlb"
                            Else
                                s3 = ""
                            End If
                        Else
                            s3 = ""
                        End If
                        If s2 <> "" And s3 <> "" Then
                            ' The away code comes before the home code. Format pads month and day,
                            ' so month 7 becomes "07".
                            strFixtures = Year(dt) & "-" & Format(Month(dt), "00") & "-" & Format(Microsoft.VisualBasic.DateAndTime.Day(dt), "00") & "-" & s3 & "-" & s2
                            ' A second event with the same date and teams gets "-2". Row 0 is
                            ' compared directly because only a findMatchArr result above 0 is read
                            ' as found.
                            i7 = findMatchArr(arrFix, strFixtures & "-1", 1, 0, False)
                            If i7 > 0 Or arrFix(0, 1) = strFixtures & "-1" Then
                                strFixtures = strFixtures & "-2"
                            Else
                                strFixtures = strFixtures & "-1"
                            End If
                            arrFix(i6, 1) = strFixtures
                        End If
                        i6 = i6 + 1
                    End If
                End If
            Catch ex As Exception

            End Try

            i8 = i2
        Next

        Try
            ' i6 is the row count, so subtracting 1 gives the last index. With no rows counted it
            ' stays 0, so the result still has one row, copied from row 0, rather than "N/A".
            If i6 <> 0 Then
                i6 = i6 - 1
            End If
            ReDim arrFix2(i6, 1)
            If i6 >= 0 Then
                For i7 = 0 To i6
                    For i8 = 0 To 1
                        arrFix2(i7, i8) = arrFix(i7, i8)
                    Next
                Next
            End If
        Catch ex As Exception
            ReDim arrFix2(0, 0)
            arrFix2(0, 0) = "N/A"
        End Try

        objFixtures = Nothing
        Return arrFix2

    End Function

    ''' <summary>
    ''' Fetches odds for the same sport and league ids and returns up to 51 rows of 10 columns.
    ''' Column 0 is the event id, 1 and 2 the away and home moneyline, 3 and 4 the negated hdp with
    ''' the away spread price, 5 and 6 the hdp as read with the home spread price, and 7 to 9 the
    ''' total points with the over and under prices. Cells for a market missing from an event stay
    ''' empty. An empty body gives "N/A", while request errors raise to the caller.
    ''' </summary>
    Public Function pinnacleGetOdds()

        Dim userPass As String = pinUserId & ":" & pinPassword
        Dim arr() As Byte = System.Text.Encoding.ASCII.GetBytes(userPass)
        userPass = Convert.ToBase64String(arr)

        Dim strOdds As String
        Dim arrOdds
        Dim arrOdds2

        strOdds = "https://api.pinnacle.com/v1/odds?sportid=3&leagueids=5425,246"
        Dim objOdds As Object = CreateObject("Microsoft.XMLHTTP")
        objOdds.Open("GET", strOdds, False)
        objOdds.setRequestHeader("Content-Type", "application/json")
        objOdds.setRequestHeader("Accept", "application/json")
        objOdds.setRequestHeader("Authorization", "Basic " & userPass)
        objOdds.Send("")
        strOdds = objOdds.responseText
        If strOdds = "" Then
            ReDim arrOdds(0, 0)
            arrOdds(0, 0) = "N/A"
            Return arrOdds
        End If

        Dim i1 As Integer = 1
        Dim i2 As Integer = 1
        Dim i3 As Integer = 0
        Dim i6 As Integer = 0
        Dim i9 As Integer = 0
        Dim i0 As Integer = 1
        ReDim arrOdds(500, 9)
        i1 = InStr(i1, strOdds, "events", CompareMethod.Binary)

        ' Each pass starts its search just after the previous event id (i9 + 1). The loop stops
        ' after the last id, or after 51 events (i6 > 50), even though arrOdds has room for 501.
        For i8 = i1 To Len(strOdds)
            If i6 > 50 Then
                Exit For
            End If
            ' Searching from i9 + 1 moves past the last id found. A miss makes InStr return 0, so
            ' i1 is exactly 6, which ends the loop.
            i1 = InStr(i9 + 1, strOdds, "{""id"":", CompareMethod.Binary) + 6
            If i1 = 6 Then Exit For
            i2 = InStr(i1, strOdds, "periods", CompareMethod.Binary) - 2
            i9 = i1
            ' i0 is the start of the next event's id, or the end of the response after the last
            ' event. The "< i0" tests below stop a market from being read out of the following event.
            i0 = InStr(i1 + 1, strOdds, "{""id"":", CompareMethod.Binary) + 6
            If i0 = 6 Then i0 = Len(strOdds) + 1
            ' Until On Error GoTo 0, a runtime error in a slice or a conversion, such as a
            ' negative Mid length, moves on to the next statement, so one malformed market stops
            ' neither the event nor the loop.
            On Error Resume Next
            If i2 - i1 > 0 Then
                If IsNumeric(Mid(strOdds, i1, i2 - i1)) Then
                    If i2 - i1 > 0 Then
                        arrOdds(i6, 0) = Mid(strOdds, i1, i2 - i1)
                    End If
                    ' Len("number"":0") is 9, so i1 lands just after the first period number 0
                    ' following this event's id, and the market searches start from there.
                    i1 = InStr(i9 + 1, strOdds, "number"":0", CompareMethod.Binary) + 9
                    ' A spread is read only when its key falls before i0, inside this event, and a
                    ' "home" key follows somewhere after it.
                    If InStr(i1, strOdds, "spreads"":[{""hdp"":", CompareMethod.Binary) < i0 And InStr(i1, strOdds, "spreads"":[{""hdp"":", CompareMethod.Binary) > 0 And InStr(i1, strOdds, "home", CompareMethod.Binary) > 0 Then
                        ' +17 is the length of spreads":[{"hdp":, so only the first spread entry's
                        ' hdp is read.
                        i1 = InStr(i1, strOdds, "spreads"":[{""hdp"":", CompareMethod.Binary) + 17
                        i2 = InStr(i1, strOdds, "home", CompareMethod.Binary) - 2
                        Debug.Print(Mid(strOdds, i1, i2 - i1))
                        userPass = Replace(Replace(Mid(strOdds, i1, i2 - i1), ".", ds), ",", ds)
                        If i2 - i1 > 0 Then
                            If IsNumeric(userPass) Then
                                arrOdds(i6, 5) = CDbl(userPass)
                                ' An hdp of -1.5 stores -1.5 in column 5 and 1.5 in column 3.
                                arrOdds(i6, 3) = CDbl(-1 * arrOdds(i6, 5))
                            End If
                        End If
                        If InStr(i1, strOdds, "home", CompareMethod.Binary) > 0 And InStr(i1, strOdds, "away", CompareMethod.Binary) > 0 Then
                            ' +6 skips home": to the price, which ends at the ," before "away";
                            ' the away price that follows ends at the entry's closing brace.
                            i1 = InStr(i1, strOdds, "home", CompareMethod.Binary) + 6
                            i2 = InStr(i1, strOdds, "away", CompareMethod.Binary) - 2
                            userPass = Replace(Replace(Mid(strOdds, i1, i2 - i1), ".", ds), ",", ds)
                            If i2 - i1 > 0 Then
                                If IsNumeric(userPass) Then
                                    arrOdds(i6, 6) = CDbl(userPass)
                                End If
                            End If
                        End If
                        If InStr(i1, strOdds, "away", CompareMethod.Binary) > 0 And InStr(i1, strOdds, "}", CompareMethod.Binary) > 0 Then
                            i1 = InStr(i1, strOdds, "away", CompareMethod.Binary) + 6
                            i2 = InStr(i1, strOdds, "}", CompareMethod.Binary)
                            userPass = Replace(Replace(Mid(strOdds, i1, i2 - i1), ".", ds), ",", ds)
                            If i2 - i1 > 0 Then
                                If IsNumeric(userPass) Then
                                    arrOdds(i6, 4) = CDbl(userPass)
                                End If
                            End If
                        End If
                    End If
                    If InStr(i1, strOdds, "moneyline", CompareMethod.Binary) < i0 And InStr(i1, strOdds, "moneyline", CompareMethod.Binary) > 0 And InStr(i1, strOdds, "away", CompareMethod.Binary) > 0 Then
                        ' +19 skips moneyline":{"home": to reach the home price, which goes to
                        ' column 2; the away price after it goes to column 1.
                        i1 = InStr(i1, strOdds, "moneyline", CompareMethod.Binary) + 19
                        i2 = InStr(i1, strOdds, "away", CompareMethod.Binary) - 2
                        userPass = Replace(Replace(Mid(strOdds, i1, i2 - i1), ".", ds), ",", ds)
                        If i2 - i1 > 0 Then
                            If IsNumeric(userPass) Then
                                arrOdds(i6, 2) = CDbl(userPass)
                            End If
                        End If
                        If InStr(i1, strOdds, "away", CompareMethod.Binary) > 0 And InStr(i1, strOdds, "}", CompareMethod.Binary) > 0 Then
                            i1 = InStr(i1, strOdds, "away", CompareMethod.Binary) + 6
                            i2 = InStr(i1, strOdds, "}", CompareMethod.Binary)
                            userPass = Replace(Replace(Mid(strOdds, i1, i2 - i1), ".", ds), ",", ds)
                            If i2 - i1 > 0 Then
                                If IsNumeric(userPass) Then
                                    arrOdds(i6, 1) = CDbl(userPass)
                                End If
                            End If
                        End If
                    End If
                    If InStr(i1, strOdds, "totals", CompareMethod.Binary) < i0 And InStr(i1, strOdds, "totals", CompareMethod.Binary) > 0 And InStr(i1, strOdds, "over", CompareMethod.Binary) > 0 Then
                        ' +19 skips totals":[{"points":, so the first total's points go to column
                        ' 7, and its over and under prices go to 8 and 9.
                        i1 = InStr(i1, strOdds, "totals", CompareMethod.Binary) + 19
                        i2 = InStr(i1, strOdds, "over", CompareMethod.Binary) - 2
                        userPass = Replace(Replace(Mid(strOdds, i1, i2 - i1), ".", ds), ",", ds)
                        If i2 - i1 > 0 Then
                            If IsNumeric(userPass) Then
                                arrOdds(i6, 7) = CDbl(userPass)
                            End If
                        End If
                        If InStr(i1, strOdds, "over", CompareMethod.Binary) > 0 And InStr(i1, strOdds, "under", CompareMethod.Binary) > 0 Then
                            i1 = InStr(i1, strOdds, "over", CompareMethod.Binary) + 6
                            i2 = InStr(i1, strOdds, "under", CompareMethod.Binary) - 2
                            userPass = Replace(Replace(Mid(strOdds, i1, i2 - i1), ".", ds), ",", ds)
                            If i2 - i1 > 0 Then
                                If IsNumeric(userPass) Then
                                    arrOdds(i6, 8) = CDbl(userPass)
                                End If
                            End If
                        End If
                        If InStr(i1, strOdds, "under", CompareMethod.Binary) > 0 And InStr(i1, strOdds, "}", CompareMethod.Binary) > 0 Then
                            i1 = InStr(i1, strOdds, "under", CompareMethod.Binary) + 7
                            i2 = InStr(i1, strOdds, "}", CompareMethod.Binary)
                            userPass = Replace(Replace(Mid(strOdds, i1, i2 - i1), ".", ds), ",", ds)
                            If i2 - i1 > 0 Then
                                If IsNumeric(userPass) Then
                                    arrOdds(i6, 9) = CDbl(userPass)
                                End If
                            End If
                        End If
                    End If
                    ' A row is counted for every numeric id, whether or not any market was found.
                    i6 = i6 + 1
                End If
            End If
            On Error GoTo 0
            ' The next pass searches from just after this event's id, wherever the market searches
            ' left i1.
            i2 = i9 + 1
            i8 = i2
        Next

        ' With no rows, i6 - 1 is -1, which gives a zero-length first dimension, so the caller
        ' gets an empty array rather than "N/A".
        ReDim arrOdds2(i6 - 1, 9)
        Dim i7 As Integer

        If i6 > 0 Then
            For i7 = 0 To i6 - 1
                For i8 = 0 To 9
                    arrOdds2(i7, i8) = arrOdds(i7, i8)
                Next
            Next
        End If

        objOdds = Nothing

        Return arrOdds2

    End Function

    ''' <summary>
    ''' Asks for the current line on one selection of period 0 in American odds. It returns a 1-by-4
    ''' array: 0 lineId, 1 price, 2 minRiskStake, 3 maxRiskStake. The cells are filled only when the
    ''' response contains "SUCCESS"; otherwise all four stay empty.
    ''' </summary>
    Public Function pinnacleGetLineId(ByVal sportId As Double, ByVal leagueId As Double, ByVal eventId As Double, ByVal betType As String, ByVal selSide As String, Optional ByVal hcp As Double = 0)

        Dim arrLineId(0, 3)
        Dim userPass As String = pinUserId & ":" & pinPassword
        Dim arr() As Byte = System.Text.Encoding.ASCII.GetBytes(userPass)
        userPass = Convert.ToBase64String(arr)

        Dim strLogin As String

        strLogin = "https://api.pinnacle.com/v1/line?sportId=" & sportId & "&leagueId=" & leagueId & "&eventId=" & eventId & "&betType=" & betType & "&oddsFormat=AMERICAN&periodNumber=0"
        ' Total_Points takes a side and other bet types take a team; only Moneyline omits the
        ' handicap.
        If betType = "Total_Points" Then
            strLogin = strLogin & "&side=" & selSide
        Else
            strLogin = strLogin & "&team=" & selSide
        End If
        If betType <> "Moneyline" Then
            ' Replace turns a culture's decimal comma into a dot, so 1.5 is sent as "1.5" even
            ' where it would format as "1,5".
            strLogin = strLogin & "&handicap=" & Replace(hcp, ",", ".")
        End If

        Dim objLogin As Object = CreateObject("Microsoft.XMLHTTP")
        objLogin.Open("GET", strLogin, False)
        objLogin.setRequestHeader("Content-Type", "application/json")
        objLogin.setRequestHeader("Accept", "application/json")
        objLogin.setRequestHeader("Authorization", "Basic " & userPass)
        objLogin.Send("")
        Dim strResponse As String = objLogin.responseText

        Dim i1 As Integer = 1
        Dim i2 As Integer = 1
        Dim i6 As Integer = 0
        If InStr(strResponse, "SUCCESS") > 0 Then
            On Error Resume Next
            userPass = "price"
            ' Each field is searched from position 1, so field order in the response does not
            ' matter. +2 skips the quote and colon, and the value ends at the next comma.
            i1 = InStr(1, strResponse, userPass, CompareMethod.Binary) + Len(userPass) + 2
            i2 = InStr(i1, strResponse, ",", CompareMethod.Binary)
            ' Err is cleared before each conversion so that the check that follows reflects only
            ' that CDbl.
            Err.Clear()
            ' Both "." and "," become ds first, as in pinnacleLogin, so the value parses under any
            ' culture; if CDbl still raises, the dot-to-comma form is tried.
            arrLineId(0, 1) = CDbl(Replace(Replace(Mid(strResponse, i1, i2 - i1), ".", ds), ",", ds))
            If Err.Number <> 0 Then
                arrLineId(0, 1) = CDbl(Replace(Mid(strResponse, i1, i2 - i1), ".", ","))
            End If
            userPass = "minRiskStake"
            i1 = InStr(1, strResponse, userPass, CompareMethod.Binary) + Len(userPass) + 2
            i2 = InStr(i1, strResponse, ",", CompareMethod.Binary)
            Err.Clear()
            arrLineId(0, 2) = CDbl(Replace(Replace(Mid(strResponse, i1, i2 - i1), ".", ds), ",", ds))
            If Err.Number <> 0 Then
                arrLineId(0, 2) = CDbl(Replace(Mid(strResponse, i1, i2 - i1), ".", ","))
            End If
            userPass = "maxRiskStake"
            i1 = InStr(1, strResponse, userPass, CompareMethod.Binary) + Len(userPass) + 2
            i2 = InStr(i1, strResponse, ",", CompareMethod.Binary)
            Err.Clear()
            arrLineId(0, 3) = CDbl(Replace(Replace(Mid(strResponse, i1, i2 - i1), ".", ds), ",", ds))
            If Err.Number <> 0 Then
                arrLineId(0, 3) = CDbl(Replace(Mid(strResponse, i1, i2 - i1), ".", ","))
            End If
            userPass = "lineId"
            i1 = InStr(1, strResponse, userPass, CompareMethod.Binary) + Len(userPass) + 2
            i2 = InStr(i1, strResponse, ",", CompareMethod.Binary)
            Err.Clear()
            arrLineId(0, 0) = CDbl(Replace(Replace(Mid(strResponse, i1, i2 - i1), ".", ds), ",", ds))
            If Err.Number <> 0 Then
                arrLineId(0, 0) = CDbl(Replace(Mid(strResponse, i1, i2 - i1), ".", ","))
            End If
            On Error GoTo 0
        End If
        objLogin = Nothing

        Return arrLineId

    End Function

    ''' <summary>
    ''' Posts one bet and returns a 1-by-1 array. It holds "BET ACCEPTED" when the response contains
    ''' ACCEPTED, and otherwise the errorCode text with underscores shown as spaces. minStake and
    ''' maxStake are not sent; they appear only in the message when the response mentions
    ''' BET_AMOUNT.
    ''' </summary>
    Public Function pinnaclePlaceBet(ByVal sportId As Double, ByVal leagueId As Double, ByVal eventId As Double, ByVal lineId As Double, ByVal betType As String _
                                 , ByVal stake As Double, ByVal selSide As String, ByVal minStake As Double, ByVal maxStake As Double, Optional ByVal hcp As Double = 0)

        Dim strLogin As String
        Dim sPostData As String = ""
        Dim uniqueReq As String = ""
        Dim arrRes(0, 0)

        Dim userPass As String = pinUserId & ":" & pinPassword
        Dim arr() As Byte = System.Text.Encoding.ASCII.GetBytes(userPass)
        userPass = Convert.ToBase64String(arr)

        strLogin = "https://api.pinnacle.com/v1/bets/place"
        ' Scriptlet.TypeLib gives a braced GUID string, and Mid from 2 for 36 characters drops the
        ' braces. A new id is made on every call, so a repeated call is a separate request.
        uniqueReq = Mid(CreateObject("Scriptlet.TypeLib").GUID, 2, 36)
        ' The JSON body is built by concatenation; stake has any decimal comma turned into a dot.
        sPostData = ("{""uniqueRequestId"":""" & uniqueReq & """,""acceptBetterLine"":""TRUE"",""stake"":" & Replace(stake, ",", ".") & ",""winRiskStake"":""RISK"",""lineId"":" & lineId & ",""sportId"":" & sportId & ",""eventId"":" & eventId & ",""periodNumber"":0,""betType"":""" & betType)
        If betType = "Total_Points" Then
            sPostData = sPostData & """,""side"":""" & selSide & """,""oddsFormat"":""AMERICAN""}"
        Else
            sPostData = sPostData & """,""team"":""" & selSide & """,""oddsFormat"":""AMERICAN""}"
        End If

        Dim objLogin As Object = CreateObject("Microsoft.XMLHTTP")
        objLogin.Open("POST", strLogin, False)
        objLogin.setRequestHeader("Content-Type", "application/json")
        objLogin.setRequestHeader("Accept", "application/json")
        objLogin.setRequestHeader("Authorization", "Basic " & userPass)
        objLogin.Send(sPostData)
        Dim strResponse As String = objLogin.responseText

        Dim i1 As Integer = 1
        Dim i2 As Integer = 1
        Dim i6 As Integer = 0
        If InStr(strResponse, "ACCEPTED") > 0 Then
            arrRes(0, 0) = "BET ACCEPTED"
        Else
            userPass = "errorCode"
            ' +3 skips the closing quote, colon and opening quote after errorCode, and -1 drops
            ' the closing quote before the comma, so "errorCode":"ABC_DEF", yields "ABC DEF".
            i1 = InStr(1, strResponse, userPass, CompareMethod.Binary) + Len(userPass) + 3
            i2 = InStr(i1, strResponse, ",", CompareMethod.Binary) - 1
            arrRes(0, 0) = Replace(Mid(strResponse, i1, i2 - i1), "_", " ")
            ' InStr returns a position, and any nonzero position counts as True here.
            If InStr(strResponse, "BET_AMOUNT") Then
                arrRes(0, 0) = arrRes(0, 0) & vbCrLf & vbCrLf & "Min stake: " & minStake & vbCrLf & "Max stake: " & maxStake
            End If
        End If

        objLogin = Nothing

        Return arrRes

    End Function

End Module
