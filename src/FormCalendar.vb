''' <summary>
''' Shows a month calendar set to the current game date, closing as soon as it loses focus. Picking
''' a day that has scheduled games makes it the game date. The main form's schedule list is then
''' refilled with each game's time and its two teams joined by "at", the date label is updated and
''' gameChangeEvents runs.
''' </summary>
Public Class FormCalendar

    Private Sub FormCalendar_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        Me.Close()
    End Sub

    Private Sub FormCalendar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim wDate = CDate(xlDateToDate(gameDate, "longDate"))
        MonthCalendar1.SetDate(wDate)
        Me.Width = MonthCalendar1.Width
        Me.Height = MonthCalendar1.Height
    End Sub

    Private Sub MonthCalendar1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        Dim myDate As Date
        myDate = CDate(MonthCalendar1.SelectionRange.Start.ToString)

        ' Kept so the date can be restored if the chosen day has no games.
        Dim oldDate As Long = gameDate

        ' Reselecting the current game date does nothing and leaves the calendar open.
        If myDate.ToOADate = gameDate Then Exit Sub

        gameDate = CInt(myDate.ToOADate)

        Dim gameStartIndex As Integer
        Dim gameEndIndex As Integer
        gameStartIndex = findMatchArr(schedule, gameDate, 1, 0, False)
        gameEndIndex = findMatchArr(schedule, gameDate, 1, 1, False)

        ' Both indexes zero is taken as no games that day, so the main form is left unchanged.
        If gameStartIndex = 0 And gameEndIndex = 0 Then
            gameDate = oldDate
            Me.Close()
            Exit Sub
        End If

        FormMain.ComboBoxSchedule.Items.Clear()

        For ii As Integer = gameStartIndex To gameEndIndex
            ' Team codes in schedule columns 6 and 7 are looked up in desTeams column 0, and their
            ' column 2 text is shown.
            FormMain.ComboBoxSchedule.Items.Add(Replace(
                Format(TimeValue(schedule(ii, 2)), "h:mm"), ".", ":") & "   " & desTeams(findMatchArr(desTeams,
                                                                                                            schedule(ii, 6), 0, 0, False), 2) & " at " & desTeams(findMatchArr(desTeams,
                                                                                                                                                                   schedule(ii, 7), 0, 0, False), 2))
        Next

        FormMain.ComboBoxSchedule.SelectedIndex = 0
        FormMain.LabelDate.Text = xlDateToDate(gameDate, "MMM d, yyyy")

        gameChangeEvents()

        Me.Close()

    End Sub
End Class
