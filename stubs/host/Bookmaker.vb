' Stand-in for the bookmaker's API (https://api.pinnacle.com/v1/...) that src/ModulePinnacle.vb
' calls through the Microsoft.XMLHTTP stand-in. One test account (env TH_BOOKMAKER_USER and
' TH_BOOKMAKER_PASSWORD, default thuser / thpass) with a balance that accepted bets reduce;
' fixtures and odds for the data set's games that have not started (Eastern time, server clock);
' the line of one market and side; placing a bet on a line. Bets are kept in memory only.
Public Module Bookmaker

    Private ReadOnly User As String = If(Environment.GetEnvironmentVariable("TH_BOOKMAKER_USER"), "thuser")
    Private ReadOnly Password As String = If(Environment.GetEnvironmentVariable("TH_BOOKMAKER_PASSWORD"), "thpass")
    Private Const StartBalance As Double = 1000, MinStake As Double = 1, MaxStake As Double = 500
    ' A line id is event id * 10 + the index of its market and side here.
    Private ReadOnly Sides As String() = {"Moneyline|TEAM1", "Moneyline|TEAM2", "Spread|TEAM1", "Spread|TEAM2", "Total_Points|OVER", "Total_Points|UNDER"}
    Private ReadOnly Bets As New List(Of (BetId As Integer, LineId As Long, Stake As Double, Price As Double))
    Private ReadOnly Invariant As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture

    Private Class Game
        Public Key, Away, Home As String, Id As Long, League As Integer, Starts As Date
    End Class

    Public Function Handle(ctx As HttpListenerContext) As Boolean
        Dim path = ctx.Request.Url.AbsolutePath, q = ctx.Request.QueryString, body As String
        If Not {"/v1/client/balance", "/v1/fixtures", "/v1/odds", "/v1/line", "/v1/bets/place"}.Contains(path) Then Return False
        If Not Authorized(ctx.Request.Headers("Authorization")) Then
            ' The login looks for "Authorization failed"; a refused bet shows the errorCode.
            Reply(ctx, 401, "{""status"":""PROCESSED_WITH_ERROR"",""errorCode"":""INVALID_CREDENTIALS"",""message"":""Authorization failed""}", "application/json")
            Return True
        End If
        Dim posted = New StreamReader(ctx.Request.InputStream).ReadToEnd()
        SyncLock Bets
            Dim staked = Bets.Sum(Function(b) b.Stake)
            Select Case path
                Case "/v1/client/balance"
                    body = "{""availableBalance"":" & (StartBalance - staked).ToString("0.00", Invariant) & ",""outstandingTransactions"":" & staked.ToString("0.00", Invariant) & ",""currency"":""USD""}"
                Case "/v1/fixtures"
                    body = Leagues("league", AddressOf Fixture)
                Case "/v1/odds"
                    body = Leagues("leagues", AddressOf OddsEvent)
                Case "/v1/line"
                    body = Line(Val(q("eventId")), q("leagueId"), q("betType") & "|" & If(q("team"), q("side")), q("handicap"))
                Case Else
                    body = Place(posted, staked)
            End Select
        End SyncLock
        Reply(ctx, 200, body, "application/json")
        Return True
    End Function

    Private Function Authorized(header As String) As Boolean
        Try
            Return header.StartsWith("Basic ") AndAlso Encoding.ASCII.GetString(Convert.FromBase64String(header.Substring(6))) = User & ":" & Password
        Catch
            Return False
        End Try
    End Function

    Private Function Eastern() As TimeZoneInfo
        Try
            Return TimeZoneInfo.FindSystemTimeZoneById("America/New_York")
        Catch
            Return TimeZoneInfo.FindSystemTimeZoneById("Eastern Standard Time")
        End Try
    End Function

    ' Schedule games whose Eastern start (day, time) is still ahead, at most 50. The event id is
    ' made from the schedule row, so it stays the same for a game.
    Private Function Offered() As List(Of Game)
        Dim et = Eastern(), now = TimeZoneInfo.ConvertTimeFromUtc(Date.UtcNow, et)
        Dim rows = ReadTable("schedule.txt"), games As New List(Of Game)
        For i = 1 To rows.Count - 1
            Dim r = rows(i)
            If r.Length < 8 OrElse Not IsNumeric(r(1)) Then Continue For
            Dim start = Date.FromOADate(CInt(r(1))) + CDate(r(2)).TimeOfDay
            If start > now AndAlso games.Count < 50 Then games.Add(New Game With {.Key = r(0), .Id = 700000000 + i, .League = If(r(4) = "S", 5425, 246), .Away = r(6), .Home = r(7), .Starts = TimeZoneInfo.ConvertTimeToUtc(start, et)})
        Next
        Return games
    End Function

    ' The offered games by league; empty when there are none.
    Private Function Leagues(name As String, eventText As Func(Of Game, Dictionary(Of String, String()), String)) As String
        Dim groups = Offered().GroupBy(Function(g) g.League).ToList(), teams = WebPages.TeamTable()
        If groups.Count = 0 Then Return ""
        Return "{""sportId"":3,""" & name & """:[" & String.Join(",", groups.Select(Function(l) "{""id"":" & l.Key & ",""events"":[" &
            String.Join(",", l.Select(Function(g) eventText(g, teams))) & "]}")) & "]}"
    End Function

    Private Function Fixture(g As Game, teams As Dictionary(Of String, String())) As String
        Return "{""id"":" & g.Id & ",""starts"":""" & g.Starts.ToString("yyyy-MM-dd'T'HH:mm:ss'Z'", Invariant) & """,""home"":""" & If(teams.ContainsKey(g.Home), teams(g.Home)(1), g.Home) &
            """,""away"":""" & If(teams.ContainsKey(g.Away), teams(g.Away)(1), g.Away) & """,""rotNum"":""" & (g.Id Mod 1000) * 2 + 899 & """,""status"":""O""}"
    End Function

    Private Function OddsEvent(g As Game, teams As Dictionary(Of String, String())) As String
        Dim p = Prices(g)
        Return "{""id"":" & g.Id & ",""periods"":[{""number"":0,""spreads"":[{""hdp"":" & N(p(3, 1)) & ",""home"":" & N(p(3, 0)) & ",""away"":" & N(p(2, 0)) &
            "}],""moneyline"":{""home"":" & N(p(1, 0)) & ",""away"":" & N(p(0, 0)) & "},""totals"":[{""points"":" & N(p(4, 1)) & ",""over"":" & N(p(4, 0)) & ",""under"":" & N(p(5, 0)) & "}]}]}"
    End Function

    ' Price (American) and handicap or total of each side in Sides, from a home win chance drawn
    ' with the game key as seed; the favourite gives 1.5 runs.
    Private Function Prices(g As Game) As Double(,)
        Dim rnd As New Random(WebPages.Seed(g.Key))
        Dim pHome = 0.4 + 0.22 * rnd.NextDouble(), hdp = If(pHome >= 0.5, -1.5, 1.5)
        Dim pCover = pHome + hdp * 0.17 / 1.5, total = 7.5 + rnd.Next(3), pOver = 0.45 + 0.1 * rnd.NextDouble()
        Return {{American(1 - pHome), 0}, {American(pHome), 0}, {American(1 - pCover), -hdp}, {American(pCover), hdp}, {American(pOver), total}, {American(1 - pOver), total}}
    End Function

    ' American odds of a chance plus the bookmaker's margin.
    Private Function American(p As Double) As Double
        p += 0.02
        Return If(p >= 0.5, -Math.Round(100 * p / (1 - p)), Math.Round(100 * (1 - p) / p))
    End Function

    Private Function N(x As Double) As String
        Return x.ToString(Invariant)
    End Function

    ' The current line of an offered event's market and side; the handicap (spread, total) must be
    ' the current one.
    Private Function Line(eventId As Double, leagueId As String, side As String, handicap As String) As String
        Dim g = Offered().FirstOrDefault(Function(x) x.Id = eventId AndAlso CStr(x.League) = leagueId)
        Dim k = Array.IndexOf(Sides, side)
        If g Is Nothing OrElse k < 0 OrElse (k > 1 AndAlso Val(handicap) <> Prices(g)(k, 1)) Then Return "{""status"":""NOT_EXISTS""}"
        Dim price = Prices(g)(k, 0)
        Return "{""status"":""SUCCESS"",""price"":" & N(price) & ",""lineId"":" & (g.Id * 10 + k) & ",""minRiskStake"":" & N(MinStake) & ",""maxRiskStake"":" & N(MaxStake) &
            ",""maxWinStake"":" & N(Math.Round(MaxStake * If(price > 0, price / 100, 100 / -price), 2)) & "}"
    End Function

    ' Accepts a bet on a line the line call gives (same event, market and side) with a stake within
    ' its limits and the balance, and records it.
    Private Function Place(posted As String, staked As Double) As String
        Dim field = Function(key As String) Text.RegularExpressions.Regex.Match(posted, """" & key & """:""?([^,""}]*)").Groups(1).Value
        Dim lineId = CLng(Val(field("lineId"))), stake = Val(field("stake")), errorCode As String = Nothing
        Dim g = Offered().FirstOrDefault(Function(x) x.Id = lineId \ 10)
        If g Is Nothing OrElse lineId Mod 10 >= Sides.Length OrElse Val(field("eventId")) <> g.Id OrElse Sides(lineId Mod 10) <> field("betType") & "|" & field("team") & field("side") Then
            errorCode = "LINE_NOT_OFFERED"
        ElseIf stake < MinStake Then
            errorCode = "BET_AMOUNT_TOO_LOW"
        ElseIf stake > MaxStake Then
            errorCode = "BET_AMOUNT_TOO_HIGH"
        ElseIf stake > StartBalance - staked Then
            errorCode = "INSUFFICIENT_FUNDS"
        End If
        If errorCode IsNot Nothing Then Return "{""status"":""PROCESSED_WITH_ERROR"",""errorCode"":""" & errorCode & """,""betId"":null}"
        Bets.Add((Bets.Count + 1, lineId, stake, Prices(g)(lineId Mod 10, 0)))
        Return "{""status"":""ACCEPTED"",""errorCode"":null,""betId"":" & Bets.Count & ",""price"":" & N(Bets.Last().Price) & "}"
    End Function

End Module
