' Turns the saved bet slip into placed bets and bet history records, and looks up current odds for
' a single slip row. Both methods load the slip from betSlip.txt through ImportTextFile. They map
' each row's fixed columns to an event, league, bet type, selection and handicap: 0 is the game
' folder and schedule key, 2 and 3 the teams, 4 the market, 5 the pick, 6 the handicap, 7 the
' odds, 10 the stake and 11 the place flag. They then query the current line for that row. The
' click handler goes on to place bets and write the handled rows, stamped with the time in column
' 12, to betHistory.txt. pinGetOdds only returns the price. Both rely on the shared thPath,
' dataArray and schedule.
Partial Public Class FormBetSlip
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks the slip rows in order and stops at the first row that fails. If errMsg is still empty
    ''' after the loop, every row was handled, so the whole slip moves to history and the slip file
    ''' is deleted.
    ''' </summary>
    Private Sub LabelPlaceBets_Click(sender As Object, e As EventArgs) Handles LabelPlaceBets.Click
        Dim sportId As String = "3"
        Dim leagueId, eventId, betType, betSelection As String
        Dim handicap As Double
        Dim eventStatus As String
        Dim errMsg As String = ""

        Call ImportTextFile(thPath & "user\betSlip.txt", False) 'dataArray keeps lines from text file
        ' The slip is held in its own variable because the per-row import of pinEventId.txt below
        ' also goes through dataArray, and only that file's first cell is read from it afterwards.
        Dim betSlipArray As Object = dataArray
        ' Same shape as the slip. Rows are filled only as they are processed; if a row sets
        ' errMsg, the rows before it are written to history and leave the slip.
        Dim dataArray2(UBound(betSlipArray), UBound(betSlipArray, 2)) 'array to hold bet info
        For i As Integer = 0 To UBound(betSlipArray)
            ' Every row is checked, ticked or not. A stake of zero or less stops the loop there,
            ' as the errors below do.
            If betSlipArray(i, 10) <= 0 Then '"BET SIZE MUST BE > 0." 
                errMsg = "BET SIZE MUST BE > 0."
                Exit For
            End If
            If betSlipArray(i, 11) = "yes" Then 'place bet checked "yes"
                'Get pinnacle event ID
                If fExists(thPath & "user\game_data\" & betSlipArray(i, 0) & "\pinEventId.txt") Then
                    ' Column 0 names the folder under game_data. A missing file ends the loop with
                    ' EVENT DOES NOT EXIST.
                    Call ImportTextFile(thPath & "user\game_data\" & betSlipArray(i, 0) & "\pinEventId.txt", False)
                Else
                    errMsg = betSlipArray(i, 2) & "@" & betSlipArray(i, 3) & vbNewLine & "EVENT DOES NOT EXIST"
                    Exit For
                End If

                eventId = dataArray(0, 0)

                ' The row's column 0 is matched against column 0 of schedule, and the status in
                ' column 4 picks the league ID. Any status other than S gets the second ID.
                eventStatus = schedule(findMatchArr(schedule, betSlipArray(i, 0), 0, 0, False), 4) 'S, IS, P
                If eventStatus = "S" Then
                    leagueId = "5425"
                Else
                    leagueId = "246"
                End If

                'Bet selection
                If betSlipArray(i, 4) = "ML" Then
                    betType = "Moneyline"
                    ' The pick in column 5 is compared with the first team in column 2. A match
                    ' means TEAM1, and anything else counts as TEAM2.
                    If betSlipArray(i, 5) = betSlipArray(i, 2) Then 'team1
                        betSelection = "TEAM1"
                    Else
                        betSelection = "TEAM2"
                    End If
                ElseIf betSlipArray(i, 4) = "RL" Then
                    betType = "Spread"
                    If betSlipArray(i, 5) = betSlipArray(i, 2) Then 'team1
                        betSelection = "TEAM1"
                    Else
                        betSelection = "TEAM2"
                    End If
                    handicap = betSlipArray(i, 6)
                Else
                    ' Any market code other than ML or RL is treated as a total, with the pick
                    ' from column 5 upper-cased as the selection.
                    betType = "Total_Points"
                    betSelection = UCase(betSlipArray(i, 5))
                    handicap = betSlipArray(i, 6)
                End If

                ' A non-numeric event ID is reported the same way as a missing event file.
                If IsNumeric(eventId) Then
                    Dim lineId = pinnacleGetLineId(sportId, leagueId, eventId, betType, betSelection, handicap)
                    If IsNumeric(lineId(0, 1)) AndAlso lineId(0, 1) <> betSlipArray(i, 7) Then 'the odds changed, show a msg box and give option to place the bet
                        Dim msg As String
                        Dim bOdd As String = ""
                        Dim bOddNow As String = ""
                        ' In US format, a positive price gets a plus sign and both prices are
                        ' rounded to whole numbers, so 120 shows as +120 and -110 as -110.
                        ' Otherwise both prices go through UsToEur and show with three decimals.
                        If oddsFormat = "US" Then
                            If lineId(0, 1) > 0 Then
                                bOddNow = "+" & Format(lineId(0, 1), "0")
                            Else
                                bOddNow = Format(lineId(0, 1), "0")
                            End If

                            If betSlipArray(i, 7) > 0 Then
                                bOdd = "+" & Format(betSlipArray(i, 7), "0")
                            Else
                                bOdd = Format(betSlipArray(i, 7), "0")
                            End If
                            msg = betSlipArray(i, 2) & "@" & betSlipArray(i, 3) & vbNewLine & _
                                    "Odds changed: " & bOdd & " -> " & bOddNow & vbNewLine & _
                                    vbNewLine & _
                                    "Place bet?"
                        Else
                            msg = betSlipArray(i, 2) & "@" & betSlipArray(i, 3) & vbNewLine & _
                                    "Odds changed: " & Format(UsToEur(betSlipArray(i, 7)), "0.000") & " -> " & Format(UsToEur(lineId(0, 1)), "0.000") & vbNewLine & _
                                    vbNewLine & _
                                    "Place bet?"
                        End If

                        ' The box is centred on this form with fixed offsets. With Left 100, Width
                        ' 800 and a box 400 wide, x is 100 + 400 - 200 - 18 = 282.
                        Call showMsgBox("warning.png",
                            msg,
                            True,
                            "Yes",
                            "No",
                            Me.Left + Me.Width / 2 - FormMsgBox.Width / 2 - 18,
                            Me.Top + Me.Height / 2 - FormMsgBox.Height / 2 + 48)
                        ' buttonClick is read as the Yes answer. Yes stores the new price in
                        ' column 7, rounded to a whole number, so history keeps the odds actually
                        ' taken. No ends the loop before this bet is sent.
                        If buttonClick Then
                            betSlipArray(i, 7) = Format(lineId(0, 1), "0")
                        Else
                            errMsg = betSlipArray(i, 2) & "@" & betSlipArray(i, 3) & vbNewLine & "Bet not placed."
                            Exit For
                        End If
                    End If
                    ' The bet is sent only when a numeric line ID came back. Columns 2 and 3 of
                    ' the line reply are passed to pinnaclePlaceBet unchanged.
                    If IsNumeric(lineId(0, 0)) Then
                        Dim betPlaced = pinnaclePlaceBet(sportId, leagueId, eventId, lineId(0, 0), betType, betSlipArray(i, 10), betSelection, lineId(0, 2), lineId(0, 3), handicap)
                        ' Any reply other than "BET ACCEPTED" becomes the error and stops the
                        ' loop. Bets placed earlier in the loop still go to history below.
                        If betPlaced(0, 0) <> "BET ACCEPTED" Then
                            errMsg = betSlipArray(i, 2) & "@" & betSlipArray(i, 3) & vbNewLine & betPlaced(0, 0)
                            Exit For
                        Else
                            ' Copies the whole row to dataArray2 but puts the current time in
                            ' column 12, as an OLE Automation date rounded to six decimals. Since
                            ' a day is 86400 seconds, that is steps of about 0.0864 seconds.
                            For j As Integer = 0 To UBound(betSlipArray, 2)
                                If j = 12 Then
                                    dataArray2(i, j) = Math.Round(Now.ToOADate, 6)
                                Else
                                    dataArray2(i, j) = betSlipArray(i, j)
                                End If
                            Next
                        End If
                    Else 'Not IsNumeric(lineId(0, 0))
                        errMsg = betSlipArray(i, 2) & "@" & betSlipArray(i, 3) & vbNewLine & "EVENT DOES NOT EXIST"
                        Exit For
                    End If

                Else
                    errMsg = betSlipArray(i, 2) & "@" & betSlipArray(i, 3) & vbNewLine & "EVENT DOES NOT EXIST"
                    Exit For
                End If
            Else
                ' An unticked row is copied to history the same way, with no call to the
                ' bookmaker, so it also leaves the slip.
                For j As Integer = 0 To UBound(betSlipArray, 2)
                    If j = 12 Then
                        dataArray2(i, j) = Math.Round(Now.ToOADate, 6)
                    Else
                        dataArray2(i, j) = betSlipArray(i, j)
                    End If
                Next
            End If
        Next

        ' On success, every row, ticked or not, is appended to history, followed by a newline, and
        ' then the slip file is deleted.
        If errMsg = "" Then
            Call writeArrayToFile(thPath & "user\betHistory.txt", dataArray2, True)
            My.Computer.FileSystem.WriteAllText(thPath & "user\betHistory.txt", Environment.NewLine, True, System.Text.Encoding.ASCII)
            My.Computer.FileSystem.DeleteFile(thPath & "user\betSlip.txt")
            Call showMsgBox("info.png",
                "Bets have been stored to bet history.",
                False,
                "Ok",
                "Cancel",
                Me.Left + Me.Width / 2 - FormMsgBox.Width / 2 - 18,
                Me.Top + Me.Height / 2 - FormMsgBox.Height / 2 + 48)
            ' The main form's bet slip label is hidden because the slip file no longer exists, and
            ' DoEvents lets that change repaint at once.
            Me.Close()
            FormMain.LabelBetSlip.Visible = False
            Application.DoEvents()
        Else
            ' The rows handled before the error, bets the bookmaker accepted among them, are stored
            ' as above and leave the slip, so that placing again does not send them twice.
            Dim handled = removeEmptyRows(dataArray2, 0)
            ' When no row was handled before the error, the filtered array has an upper bound
            ' below zero. In that case nothing is written and the form stays open.
            If UBound(handled) >= 0 Then
                Call writeArrayToFile(thPath & "user\betHistory.txt", handled, True)
                My.Computer.FileSystem.WriteAllText(thPath & "user\betHistory.txt", Environment.NewLine, True, System.Text.Encoding.ASCII)
                ' The handled rows are always the first ones, because the loop fills dataArray2
                ' from row 0 up to the failing row. Blanking column 0 of that many leading slip
                ' rows therefore marks exactly those rows for removal.
                For i As Integer = 0 To UBound(handled)
                    betSlipArray(i, 0) = ""
                Next
                ' The slip file is rewritten rather than appended, keeping only the rows not yet
                ' handled, the failing one included.
                Call writeArrayToFile(thPath & "user\betSlip.txt", removeEmptyRows(betSlipArray, 0), False)
            End If
            Call showMsgBox("warning.png",
                errMsg,
                False,
                "Ok",
                "Cancel",
                Me.Left + Me.Width / 2 - FormMsgBox.Width / 2 - 18,
                Me.Top + Me.Height / 2 - FormMsgBox.Height / 2 + 48)
            ' As after removing a bet, the slip is shown again from the shorter file.
            If UBound(handled) >= 0 Then
                Me.Close()
                My.Forms.FormBetSlip.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the current odds for slip row r, using the same column mapping as the click handler.
    ''' It returns 0 when the event ID is not numeric or no numeric line ID comes back. r must be a
    ''' valid row index, and the row's pinEventId.txt is read without first checking that it exists.
    ''' </summary>
    Public Function pinGetOdds(r As Integer)
        Dim sportId As String = "3"
        Dim leagueId, eventId, betType, betSelection As String
        Dim handicap As Double
        Dim eventStatus As String
        Dim errMsg As String = ""

        Call ImportTextFile(thPath & "user\betSlip.txt", False) 'dataArray keeps lines from text file
        Dim betSlipArray As Object = dataArray
        Dim dataArray2(UBound(betSlipArray), UBound(betSlipArray, 2)) 'array to hold bet info

        Call ImportTextFile(thPath & "user\game_data\" & betSlipArray(r, 0) & "\pinEventId.txt", False)
        eventId = dataArray(0, 0)

        eventStatus = schedule(findMatchArr(schedule, betSlipArray(r, 0), 0, 0, False), 4) 'S, IS, P
        If eventStatus = "S" Then
            leagueId = "5425"
        Else
            leagueId = "246"
        End If

        'Bet selection
        If betSlipArray(r, 4) = "ML" Then
            betType = "Moneyline"
            If betSlipArray(r, 5) = betSlipArray(r, 2) Then 'team1
                betSelection = "TEAM1"
            Else
                betSelection = "TEAM2"
            End If
        ElseIf betSlipArray(r, 4) = "RL" Then
            betType = "Spread"
            If betSlipArray(r, 5) = betSlipArray(r, 2) Then 'team1
                betSelection = "TEAM1"
            Else
                betSelection = "TEAM2"
            End If
            handicap = betSlipArray(r, 6)
        Else
            betType = "Total_Points"
            betSelection = UCase(betSlipArray(r, 5))
            handicap = betSlipArray(r, 6)
        End If
        Dim odds As Double = 0
        If IsNumeric(eventId) Then
            Dim lineId = pinnacleGetLineId(sportId, leagueId, eventId, betType, betSelection, handicap)
            ' The price is returned in the same US form the click handler compares with column 7,
            ' and only when the line ID is numeric.
            If IsNumeric(lineId(0, 0)) Then
                odds = lineId(0, 1)
            Else
                odds = 0
            End If
        Else
            odds = 0
        End If
        Return odds
    End Function
End Class
