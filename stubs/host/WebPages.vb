' Stand-in for the three web pages the main form's Refresh reads (src/ModuleWeb.vb): the daily
' lineups page (mlbstartingnine.com), the weather dashboard (dailybaseballdata.com) and the
' per-game box score XML that names the home-plate umpire (gd2.mlb.com). Each page is made at
' request time from the data set's games of today (the server's clock), in the layout the
' program's parsers read.
Public Module WebPages

    Private ReadOnly Invariant As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture

    Public Function Handle(ctx As HttpListenerContext) As Boolean
        Dim host = ctx.Request.Url.Host.ToLower(), path = ctx.Request.Url.AbsolutePath
        If host = "mlbstartingnine.com" AndAlso path = "/" Then
            Reply(ctx, 200, LineupsPage(), "text/html")
        ElseIf host = "dailybaseballdata.com" AndAlso path = "/cgi-bin/weather.pl" Then
            Reply(ctx, 200, WeatherPage(), "text/html")
        ElseIf host = "gd2.mlb.com" AndAlso path.EndsWith("/boxscore.xml") AndAlso path.Contains("/gid_") Then
            ' gid_2017_02_24_nyamlb_chnmlb_1 names the game key 2017-02-24-nyamlb-chnmlb-1.
            Dim gid = path.Substring(path.IndexOf("/gid_") + 5).Split("/"c)(0)
            Dim body = BoxScore(gid.Replace("_", "-"))
            If body Is Nothing Then Return False
            Reply(ctx, 200, body, "text/xml")
        Else
            Return False
        End If
        Return True
    End Function

    ''' <summary>Schedule rows (game key, day, time, ..., away, home) whose day is today.</summary>
    Friend Function TodaysGames() As List(Of String())
        Dim today = CInt(Date.Today.ToOADate())
        Return ReadTable("schedule.txt").Where(Function(r) r.Length > 7 AndAlso IsNumeric(r(1)) AndAlso CInt(r(1)) = today).ToList()
    End Function

    ''' <summary>A stable number made from a text (a game key), so each game gets the same values on every request.</summary>
    Friend Function Seed(text As String) As Integer
        Dim h As Integer = 17
        For Each c In text
            h = (h * 31 + AscW(c)) And &HFFFFFF
        Next
        Return h
    End Function

    ''' <summary>des_teams.txt by team code.</summary>
    Friend Function TeamTable() As Dictionary(Of String, String())
        Dim d As New Dictionary(Of String, String())
        For Each r In ReadTable("des_teams.txt")
            d(r(0)) = r
        Next
        Return d
    End Function

    ' Each team that plays today once, with its nine batters in order, each in two links (photo and
    ' name) as the lineup parser expects. The date heading is month/day with no year.
    Private Function LineupsPage() As String
        Dim names As New Dictionary(Of String, String)
        For Each r In ReadTable("players\pitchers\des\all_pitchers.txt").Concat(ReadTable("players\batters\des\all_batters.txt"))
            If r.Length > 2 Then names(r(0)) = r(2)
        Next
        ' Players whose name the site spells its own way.
        For Each r In ReadTable("problem_names.txt").Skip(1)
            If r.Length > 1 Then names(r(1)) = r(0)
        Next
        Dim teams = TeamTable(), done As New List(Of String)
        Dim page As New StringBuilder("<html><body><h1>MLB DAILY LINEUPS</h1><h2>Lineup " & Date.Today.Month & "/" & Date.Today.Day & "</h2>" & vbLf)
        For Each g In TodaysGames()
            For Each side In {6, 7}
                Dim team = g(side)
                If done.Contains(team) OrElse Not teams.ContainsKey(team) Then Continue For
                done.Add(team)
                page.Append("<h3>" & teams(team)(1) & "</h3><ol>" & vbLf)
                For Each id In Batters(g(0), team, g(13 - side))
                    Dim link = "<a href=""playerProfile.jsp?name=" & If(names.ContainsKey(id), names(id), id) & "&team=" & teams(team)(2) & "&sportType=MLB"">"
                    page.Append("<li>" & link & "<img src=""/photos/" & id & ".png""></a> " & link & If(names.ContainsKey(id), names(id), id) & "</a></li>" & vbLf)
                Next
                page.Append("</ol>" & vbLf)
            Next
        Next
        Return page.Append("</body></html>").ToString()
    End Function

    ' The game's confirmed lineup if the data set has one, else the team's lineup against the
    ' opposing starter's throwing hand (right-handed when unknown).
    Private Function Batters(key As String, team As String, opponent As String) As IEnumerable(Of String)
        Dim confirmed = ReadTable("game_data\lineups\" & key & ".txt").Where(Function(r) r.Length > 2 AndAlso r(1) = team).Select(Function(r) r(2)).ToList()
        If confirmed.Count = 9 Then Return confirmed
        Dim starter = ReadTable("game_data\starting_pitchers.txt").Where(Function(r) r.Length > 2 AndAlso r(0) = key AndAlso r(2) = opponent).Select(Function(r) r(1)).
            Concat(ReadTable("probable_starters.txt").Where(Function(r) r.Length > 2 AndAlso r(0) = key AndAlso r(1) = opponent).Select(Function(r) r(2))).FirstOrDefault()
        Dim des = If(starter Is Nothing, New List(Of String()), ReadTable("players\pitchers\des\" & starter & ".txt"))
        Dim hand = If(des.Count > 1 AndAlso des(1).Length > 10 AndAlso des(1)(10) = "L", "L", "R")
        Return ReadTable("lineups\" & team & "_vs" & hand & ".txt").Skip(1).Select(Function(r) r(r.Length - 1)).Take(9)
    End Function

    ' One block per home team's game today: "Away at Home - time", then Temp, Humidity, Condition
    ' and Wind, each value in the second highlighted cell after its label (the first holds the
    ' unit). Values are drawn from a generator seeded by the game key.
    Private Function WeatherPage() As String
        Dim teams = TeamTable()
        Dim wind = ReadTable("weather_wind.txt")
        Dim directions = If(wind.Count > 0, wind(0).Skip(1).ToArray(), {"N"})
        Dim conditions = {"Clear", "Partly Cloudy", "Mostly Cloudy", "Overcast", "Light Rain", "Thunderstorms"}
        Dim page As New StringBuilder("<html><body><h1>Weather Dashboard for " & Date.Today.ToString("dddd, MMM dd", Invariant) & "</h1><table>" & vbLf)
        Dim done As New List(Of String)
        For Each g In TodaysGames()
            If done.Contains(g(7)) OrElse Not teams.ContainsKey(g(6)) OrElse Not teams.ContainsKey(g(7)) Then Continue For
            done.Add(g(7))
            Dim rnd As New Random(Seed(g(0)))
            Dim avgTemp = If(teams(g(7)).Length > 7 AndAlso IsNumeric(teams(g(7))(7)), CInt(Val(teams(g(7))(7))), 70)
            page.Append("<tr><td class=""weather"">" & teams(g(6))(1) & " at " & teams(g(7))(1) & " - " & CDate(g(2)).ToString("h:mm tt", Invariant) & "</td></tr>" & vbLf)
            page.Append(Row("Temp:", "F", CStr(avgTemp - 8 + rnd.Next(17))))
            page.Append(Row("Humidity:", "%", CStr(30 + rnd.Next(60))))
            page.Append(Row("Condition:", "sky", conditions(rnd.Next(conditions.Length))))
            page.Append(Row("Wind:", "m/s", directions(rnd.Next(directions.Length)) & " " & (1 + rnd.Next(12))))
        Next
        Return page.Append("</table></body></html>").ToString()
    End Function

    Private Function Row(label As String, unit As String, value As String) As String
        Return "<tr><td>" & label & "</td><td bgcolor=#FFFFCC>" & unit & "</td><td bgcolor=#FFFFCC>" & value & "</td></tr>" & vbLf
    End Function

    ' The umpire crew of a scheduled game, home plate first, chosen from umpires.txt by the game
    ' key; Nothing for a game the schedule does not hold.
    Private Function BoxScore(key As String) As String
        If Not ReadTable("schedule.txt").Any(Function(r) r(0) = key) Then Return Nothing
        Dim umpires = ReadTable("umpires.txt").Skip(1).Select(Function(r) r(1)).ToList()
        Dim crew As New StringBuilder()
        Dim first = Seed(key) Mod Math.Max(umpires.Count, 1)
        Dim bases = {"HP", "1B", "2B", "3B"}
        For k = 0 To Math.Min(umpires.Count, 4) - 1
            crew.Append(bases(k) & ": " & umpires((first + k) Mod umpires.Count) & ". ")
        Next
        Return "<boxscore game_id=""" & key.Replace("-", "_") & """><game_info>" & crew.ToString() & "</game_info></boxscore>"
    End Function

End Module
