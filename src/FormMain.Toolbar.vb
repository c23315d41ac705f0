' Handles the main form's toolbar and tab-strip events. The refresh path checks login, a nonzero
' balance and a one-minute throttle kept in pinLastUpdate. It then matches odds rows to schedule
' games, appends timestamped lines to per-game text files under thPath user\game_data, refreshes
' lineups, umpires and weather, and redraws the selected game. The three tab labels share one
' color scheme, and the hover and leave handlers read the selected back color (50,50,50) as state.
' The combo handlers check the gameChange flag so selection changes made while a game is loading
' start no recalculation.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the odds step is gated by login and throttle. Lineups, umpires and weather are
    ''' refreshed on every click, even when a warning box was shown.
    ''' </summary>
    Private Sub LabelRefresh_Click(sender As Object, e As EventArgs) Handles LabelRefresh.Click
        Dim dateString As String
        Dim lastMeridian As String = ""
        Dim fixtures As Object
        Dim odds As Object

        Dim arrIndex As Integer
        Dim arrIndex2 As Integer

        Dim eventId As Integer
        Dim oaDate As Double
        Dim drawDay As Integer
        Dim oaDraw As Double

        ' Game days and start times in the schedule are compared with the current time converted
        ' to this zone, not with local time.
        Dim myTimeZoneInfo As TimeZoneInfo = TimeZoneInfo.FindSystemTimeZoneById("Eastern Standard Time")

        ' A zero balance blocks the refresh just like being logged out. Both conditions show the
        ' same message, centered on this form.
        If Not pinLogin OrElse pinBalance = 0 Then
            showMsgBox("warning.png", "You have to be logged in to Pinnacle and have a funded account to get current odds.", False, "Ok", "Cancel", Me.Left + (Me.Width / 2) - (FormMsgBox.Width / 2), Me.Top + (Me.Height / 2) - (FormMsgBox.Height / 2))
        ElseIf Now.ToOADate - pinLastUpdate < 1 / 1440 Then
            showMsgBox("warning.png", "Under one (1) minute since last odds update. Odds won't refresh. Try again in " & 60 - Second(Date.FromOADate(Now.ToOADate - pinLastUpdate)) & " seconds.", False, "Ok", "Cancel", Me.Left + (Me.Width / 2) - (FormMsgBox.Width / 2), Me.Top + (Me.Height / 2) - (FormMsgBox.Height / 2))
        Else
            ToolStripStatusLabel1.Text = "Refreshing odds from Pinnacle"
            Application.DoEvents()

            fixtures = pinnacleGetFixtures()
            odds = pinnacleGetOdds()
            ' The throttle timestamp is set as soon as both fetches return, even when the results
            ' turn out to be "N/A" and nothing is written.
            pinLastUpdate = Now.ToOADate

            ' A first cell of "N/A" from either fetch means no usable data, so no files are
            ' touched.
            If fixtures(0, 0) <> "N/A" AndAlso odds(0, 0) <> "N/A" Then
                ' The first row's event id is stored in lastMeridian. A later row with the same id
                ' ends the loop, so a list that repeats from its start is processed only once.
                For i = 0 To UBound(odds)
                    If odds(i, 0) = lastMeridian Then
                        Exit For
                    Else
                        If i = 0 Then
                            lastMeridian = odds(i, 0)
                        End If
                    End If

                    arrIndex = findMatchArr(fixtures, odds(i, 0), 0, 0, False)

                    ' The equality test on column 0 confirms that findMatchArr returned an exact
                    ' fixture match. A row whose column 1 game key is Nothing has no schedule game
                    ' to file under.
                    If arrIndex >= 0 AndAlso fixtures(arrIndex, 0) = odds(i, 0) AndAlso fixtures(arrIndex, 1) <> Nothing Then

                        arrIndex2 = findMatchArr(schedule, fixtures(arrIndex, 1), 0, 0, False)

                        ' Schedule column 1 is compared with an integer day number below, and
                        ' column 2 is turned into an OA value for comparison with a time-of-day
                        ' fraction.
                        If arrIndex2 > 0 Then

                            eventId = schedule(arrIndex2, 1)
                            oaDate = CDate(schedule(arrIndex2, 2)).ToOADate

                            ' drawDay is the whole-day part of the current Eastern OA date, and
                            ' oaDraw below is the fractional time of day.
                            drawDay = Fix(TimeZoneInfo.ConvertTimeFromUtc(DateTime.Now.ToUniversalTime(), myTimeZoneInfo).ToOADate)

                            oaDraw = TimeZoneInfo.ConvertTimeFromUtc(DateTime.Now.ToUniversalTime(), myTimeZoneInfo).ToOADate - drawDay

                            ' These tests skip games already started or on past days. For example,
                            ' at 19:30 Eastern oaDraw is about 0.8125, so a game on today's day
                            ' number starting at 19:05 (about 0.795) is skipped, while one
                            ' starting at 20:10 is written.
                            If drawDay = eventId AndAlso oaDraw > oaDate Then
                                Continue For
                            ElseIf drawDay > eventId Then
                                Continue For
                            End If

                            ' MkDir raises an error when the folder already exists, so errors are
                            ' suppressed only around this call and turned back on right after.
                            On Error Resume Next
                            MkDir(thPath & "user\game_data\" & fixtures(arrIndex, 1))
                            On Error GoTo 0

                            dateString = odds(i, 0)

                            ' The event id file is overwritten each time, while the three odds
                            ' files below are appended to, building a history with one line per
                            ' refresh.
                            My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & fixtures(arrIndex, 1) & "\pinEventId" & ".txt", dateString, False, System.Text.Encoding.ASCII)

                            ' Each line begins with the current OA timestamp rounded to six
                            ' decimals (under a tenth of a second). ds is replaced with a period
                            ' so the file keeps a dot whatever string form the number takes. The
                            ' same replacement is applied to the line and total values in the next
                            ' two files.
                            dateString = Replace(Math.Round(Now.ToOADate, 6), ds, ".") & "," & odds(i, 1) & "," & odds(i, 2) & System.Environment.NewLine
                            My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & fixtures(arrIndex, 1) & "\pinMl" & ".txt", dateString, True, System.Text.Encoding.ASCII)

                            dateString = Replace(Math.Round(Now.ToOADate, 6), ds, ".") & "," & Replace(odds(i, 3), ds, ".") & "," & odds(i, 4) & "," & Replace(odds(i, 5), ds, ".") & "," & odds(i, 6) & System.Environment.NewLine
                            My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & fixtures(arrIndex, 1) & "\pinRl" & ".txt", dateString, True, System.Text.Encoding.ASCII)

                            dateString = Replace(Math.Round(Now.ToOADate, 6), ds, ".") & "," & Replace(odds(i, 7), ds, ".") & "," & odds(i, 8) & "," & odds(i, 9) & System.Environment.NewLine
                            My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & fixtures(arrIndex, 1) & "\pinTot" & ".txt", dateString, True, System.Text.Encoding.ASCII)

                        End If
                    End If
                Next
            End If
        End If

        ToolStripStatusLabel1.Text = "Refreshing lineups from web"
        Application.DoEvents()
        lineupsWeb()
        ' Keeps the question-mark label six pixels to the right of LabelRefresh3 after lineupsWeb
        ' may have changed that label.
        If LabelRefresh3.Visible Then LabelRefreshQuestion.Left = LabelRefresh3.Left + LabelRefresh3.Width + 6

        ToolStripStatusLabel1.Text = "Getting umpires from web"
        Application.DoEvents()

        ' The two lookups differ only in their fourth argument, and their results bound the range
        ' of schedule rows matched on today's date in column 1.
        Dim firstIteration As Integer = findMatchArr(schedule, Date.Today.ToOADate, 1, 0, False)
        Dim lastIteration As Integer = findMatchArr(schedule, Date.Today.ToOADate, 1, 1, False)

        Dim umpire As String
        Dim index As Integer

        ' A lastIteration of 0 or below skips the umpire step entirely.
        If lastIteration > 0 Then
            For i = firstIteration To lastIteration
                umpire = umpireWeb(schedule(i, 0))
                index = findMatchArr(umpires, umpire, 1, 0, False)
                ' Row 0 is excluded by the index > 0 test, so it is accepted separately by
                ' comparing the name with umpires(0, 1). The file receives the name as stored in
                ' umpires, not the fetched text.
                If index > 0 Or umpire = umpires(0, 1) Then
                    On Error Resume Next
                    MkDir(thPath & "user\game_data\" & schedule(i, 0))
                    On Error GoTo 0
                    My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & schedule(i, 0) & "\umpire" & ".txt", umpires(index, 1), False, System.Text.Encoding.ASCII)
                End If
            Next
        End If

        ToolStripStatusLabel1.Text = "Getting weather data from web"
        Application.DoEvents()
        weatherWeb()

        ' Redraws the selected game so the files written above are reflected on screen.
        gcSelectedGame()
        gcLineups("")
        ToolStripStatusLabel1.Text = "Ready"
        Application.DoEvents()
    End Sub


    Private Sub LabelRefreshQuestion_MouseHover(sender As Object, e As EventArgs) Handles LabelRefreshQuestion.MouseHover
        LabelRefreshQuestion2.Width = 248
        LabelRefreshQuestion2.Height = 42
        ' Places the explanation label right next to LabelRefresh3 each time, because that label's
        ' position can change after a refresh.
        LabelRefreshQuestion2.Left = LabelRefresh3.Left + LabelRefresh3.Width
        LabelRefreshQuestion2.Visible = True
    End Sub

    Private Sub LabelRefreshQuestion_MouseExit(sender As Object, e As EventArgs) Handles LabelRefreshQuestion.MouseLeave
        LabelRefreshQuestion2.Visible = False
    End Sub

    Private Sub LabelPinLogin_MouseHover(sender As Object, e As EventArgs) Handles LabelPinLogin.MouseHover
        LabelPinLogin.BackColor = Color.Silver
    End Sub

    Private Sub LabelPinLogin_MouseLeave(sender As Object, e As EventArgs) Handles LabelPinLogin.MouseLeave
        LabelPinLogin.BackColor = Color.Gray
    End Sub

    Private Sub LabelPinLogin_Click(sender As Object, e As EventArgs) Handles LabelPinLogin.Click
        ' While logged out this opens the login dialog modally. While logged in, a click only
        ' clears the flag and resets the two labels, and pinBalance is left as it is.
        If Not pinLogin Then
            FormPinLogin.ShowDialog()
        Else
            pinLogin = False
            LabelPinLogin.Text = "LOGIN"
            LabelPinInfo.Text = "login to Pinnacle"
            Exit Sub
        End If
    End Sub

    Private Sub PictureBoxCalendar_MouseHover(sender As Object, e As EventArgs) Handles PictureBoxCalendar.MouseHover
        showPicture(PictureBoxCalendar, thPath & "pictures\general\calendar_white.png")
    End Sub

    Private Sub PictureBoxCalendar_MouseLeave(sender As Object, e As EventArgs) Handles PictureBoxCalendar.MouseLeave
        showPicture(PictureBoxCalendar, thPath & "pictures\general\calendar_gray.png")
    End Sub

    Private Sub PictureBoxCalendar_Click(sender As Object, e As EventArgs) Handles PictureBoxCalendar.Click
        ' The calendar is shown first and then moved just right of and below the icon. The
        ' position adds the form's screen location to the icon's offset inside the form.
        FormCalendar.Show()
        Dim x As Single = Me.Location.X + PictureBoxCalendar.Location.X + PictureBoxCalendar.Width + 12
        Dim y As Single = Me.Location.Y + PictureBoxCalendar.Location.Y + PictureBoxCalendar.Height + 6
        FormCalendar.Location = New Point(x, y)
    End Sub

    Private Sub ComboBoxSchedule_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSchedule.SelectedIndexChanged
        ' gameChange is set while a game is being switched, so programmatic changes to the
        ' selection do not trigger another gameChangeEvents call.
        If Not gameChange Then
            gameChangeEvents()
            PanelLeft.Focus()
        End If
    End Sub

    Private Sub LabelMultiGameSim_MouseHover(sender As Object, e As EventArgs) Handles LabelMultiGameSim.MouseHover
        LabelMultiGameSim.ForeColor = Color.White
    End Sub

    Private Sub LabelMultiGameSim_MouseLeave(sender As Object, e As EventArgs) Handles LabelMultiGameSim.MouseLeave
        LabelMultiGameSim.ForeColor = Color.Silver
    End Sub

    Private Sub LabelMultiGameSim_Click(sender As Object, e As EventArgs) Handles LabelMultiGameSim.Click
        FormMultiGameSim.Show()
    End Sub

    Private Sub LabelSettings_MouseHover(sender As Object, e As EventArgs) Handles LabelSettings.MouseHover
        LabelSettings.ForeColor = Color.White
    End Sub

    Private Sub LabelSettings_MouseLeave(sender As Object, e As EventArgs) Handles LabelSettings.MouseLeave
        LabelSettings.ForeColor = Color.Silver
    End Sub

    Private Sub LabelSettings_Click(sender As Object, e As EventArgs) Handles LabelSettings.Click
        With FormSettings
            .Left = 50
            .Top = 50
            ' Settings opens modally at a fixed screen spot, whereas Help below opens modelessly.
            .ShowDialog()
        End With
    End Sub

    Private Sub LabelBetHistory_MouseHover(sender As Object, e As EventArgs) Handles LabelBetHistory.MouseHover
        LabelBetHistory.ForeColor = Color.White
    End Sub

    Private Sub LabelBetHistory_MouseLeave(sender As Object, e As EventArgs) Handles LabelBetHistory.MouseLeave
        LabelBetHistory.ForeColor = Color.Silver
    End Sub

    Private Sub LabelBetHistory_Click(sender As Object, e As EventArgs) Handles LabelBetHistory.Click
        ToolStripStatusLabel1.Text = "Creating bet history"
        Application.DoEvents()
        ' Any exception from htmlBetHistory is reported as a problem in betHistory.txt, and the
        ' status text is reset to Ready either way.
        Try
            htmlBetHistory()
        Catch
            showMsgBox("warning.png", "Error in " & thPath & "user\betHistory.txt.", False, "Ok", "Cancel", Me.Left + (Me.Width / 2) - (FormMsgBox.Width / 2), Me.Top + (Me.Height / 2) - (FormMsgBox.Height / 2))
        End Try
        ToolStripStatusLabel1.Text = "Ready"
        Application.DoEvents()

    End Sub

    Private Sub LabelHelp_MouseHover(sender As Object, e As EventArgs) Handles LabelHelp.MouseHover
        LabelHelp.ForeColor = Color.White
    End Sub

    Private Sub LabelHelp_MouseLeave(sender As Object, e As EventArgs) Handles LabelHelp.MouseLeave
        LabelHelp.ForeColor = Color.Silver
    End Sub

    Private Sub LabelHelp_Click(sender As Object, e As EventArgs) Handles LabelHelp.Click
        With FormHelp
            .Left = 50
            .Top = 50
            .Show()
        End With
    End Sub

    Private Sub LabelSP_MouseHover(sender As Object, e As EventArgs) Handles LabelSP.MouseHover
        ' Only an unselected tab (black) gets the light hover highlight. The selected tab keeps
        ' its look.
        If LabelSP.BackColor = Color.FromArgb(255, 0, 0, 0) Then
            LabelSP.BackColor = Color.FromArgb(255, 225, 225, 225)
            LabelSP.ForeColor = Color.FromArgb(255, 0, 0, 0)
        End If
    End Sub

    Private Sub LabelSP_MouseLeave(sender As Object, e As EventArgs) Handles LabelSP.MouseLeave
        ' If either other tab has the selected color, this tab is unselected and returns to black
        ' and silver. Otherwise this tab is the selected one and gets its selected look back.
        If LabelLineups.BackColor = Color.FromArgb(255, 50, 50, 50) Or LabelBullpens.BackColor = Color.FromArgb(255, 50, 50, 50) Then
            LabelSP.BackColor = Color.FromArgb(255, 0, 0, 0)
            LabelSP.ForeColor = Color.Silver
        Else
            LabelSP.BackColor = Color.FromArgb(255, 50, 50, 50)
            LabelSP.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Selecting a tab page also repaints all three labels, so exactly one carries the selected
    ''' color that the leave handlers test.
    ''' </summary>
    Private Sub LabelSP_MouseClick(sender As Object, e As MouseEventArgs) Handles LabelSP.MouseClick
        TabControlRight.SelectedIndex = 0
        LabelSP.BackColor = Color.FromArgb(255, 50, 50, 50)
        LabelSP.ForeColor = Color.White
        LabelLineups.BackColor = Color.FromArgb(255, 0, 0, 0)
        LabelLineups.ForeColor = Color.Silver
        LabelBullpens.BackColor = Color.FromArgb(255, 0, 0, 0)
        LabelBullpens.ForeColor = Color.Silver
    End Sub

    Private Sub LabelLineups_MouseHover(sender As Object, e As EventArgs) Handles LabelLineups.MouseHover
        If LabelLineups.BackColor = Color.FromArgb(255, 0, 0, 0) Then
            LabelLineups.BackColor = Color.FromArgb(255, 225, 225, 225)
            LabelLineups.ForeColor = Color.FromArgb(255, 0, 0, 0)
        End If
    End Sub

    Private Sub LabelLineups_MouseLeave(sender As Object, e As EventArgs) Handles LabelLineups.MouseLeave
        ' Same rule as LabelSP_MouseLeave, applied to the lineups tab.
        If LabelSP.BackColor = Color.FromArgb(255, 50, 50, 50) Or LabelBullpens.BackColor = Color.FromArgb(255, 50, 50, 50) Then
            LabelLineups.BackColor = Color.FromArgb(255, 0, 0, 0)
            LabelLineups.ForeColor = Color.Silver
        Else
            LabelLineups.BackColor = Color.FromArgb(255, 50, 50, 50)
            LabelLineups.ForeColor = Color.White
        End If
    End Sub

    Private Sub LabelLineups_MouseClick(sender As Object, e As MouseEventArgs) Handles LabelLineups.MouseClick
        TabControlRight.SelectedIndex = 1
        LabelLineups.BackColor = Color.FromArgb(255, 50, 50, 50)
        LabelLineups.ForeColor = Color.White
        LabelSP.BackColor = Color.FromArgb(255, 0, 0, 0)
        LabelSP.ForeColor = Color.Silver
        LabelBullpens.BackColor = Color.FromArgb(255, 0, 0, 0)
        LabelBullpens.ForeColor = Color.Silver
    End Sub

    Private Sub LabelBullpens_MouseHover(sender As Object, e As EventArgs) Handles LabelBullpens.MouseHover
        If LabelBullpens.BackColor = Color.FromArgb(255, 0, 0, 0) Then
            LabelBullpens.BackColor = Color.FromArgb(255, 225, 225, 225)
            LabelBullpens.ForeColor = Color.FromArgb(255, 0, 0, 0)
        End If
    End Sub

    Private Sub LabelBullpens_MouseLeave(sender As Object, e As EventArgs) Handles LabelBullpens.MouseLeave
        ' Same rule as LabelSP_MouseLeave, applied to the bullpens tab.
        If LabelSP.BackColor = Color.FromArgb(255, 50, 50, 50) Or LabelLineups.BackColor = Color.FromArgb(255, 50, 50, 50) Then
            LabelBullpens.BackColor = Color.FromArgb(255, 0, 0, 0)
            LabelBullpens.ForeColor = Color.Silver
        Else
            LabelBullpens.BackColor = Color.FromArgb(255, 50, 50, 50)
            LabelBullpens.ForeColor = Color.White
        End If
    End Sub

    Private Sub LabelBullpens_MouseClick(sender As Object, e As MouseEventArgs) Handles LabelBullpens.MouseClick
        TabControlRight.SelectedIndex = 2
        LabelBullpens.BackColor = Color.FromArgb(255, 50, 50, 50)
        LabelBullpens.ForeColor = Color.White
        LabelSP.BackColor = Color.FromArgb(255, 0, 0, 0)
        LabelSP.ForeColor = Color.Silver
        LabelLineups.BackColor = Color.FromArgb(255, 0, 0, 0)
        LabelLineups.ForeColor = Color.Silver
    End Sub

    Private Sub PictureBoxSpAwayChange_MouseHover(sender As Object, e As EventArgs) Handles PictureBoxSpAwayChange.MouseHover
        ' The away pitcher combo appears at a fixed position on hover and is hidden again on mouse
        ' leave.
        ComboBoxSpAway.Top = 38
        ComboBoxSpAway.Left = 70
        ComboBoxSpAway.Visible = True
    End Sub

    Private Sub ComboBoxSpAway_MouseLeave(sender As Object, e As EventArgs) Handles ComboBoxSpAway.MouseLeave
        ComboBoxSpAway.Visible = False
    End Sub

    Private Sub ComboBoxSpAway_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSpAway.SelectedIndexChanged
        Dim stringData As String
        ' The combo is hidden and pending UI messages are processed before the gameChange check,
        ' so it closes even when the change is ignored.
        ComboBoxSpAway.Visible = False
        Application.DoEvents()
        If gameChange Then Exit Sub
        ' Column 0 of allPitchers holds the pitcher id for the list position selected in the
        ' combo.
        stringData = allPitchers(ComboBoxSpAway.SelectedIndex, 0)
        ' Picking the pitcher who is already the away starter writes nothing and recalculates
        ' nothing.
        If CInt(stringData) = awayPitcher Then Exit Sub
        ' The choice is saved to customSpAway.txt for the current game, overwriting any earlier
        ' choice. Then the away starter, the home lineup and the player info are recalculated in
        ' that order.
        My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\customSpAway" & ".txt", stringData, False, System.Text.Encoding.ASCII)
        gcStartingPitchers("away")
        gcLineups("home")
        gcPlayerInfo()
    End Sub

    Private Sub LabelSpAwayStatusDel_MouseHover(sender As Object, e As EventArgs) Handles LabelSpAwayStatusDel.MouseHover
        LabelSpAwayStatusDel.ForeColor = Color.Red
    End Sub


End Class
