' Adds one bet to the betslip file when one of five bet buttons is clicked: away or home
' moneyline, away or home run line, or total under. Each handler first rejects the click while a
' label it needs still shows "-". It then reads the existing slip into dataArray, refuses once
' five rows are there, and copies those rows into a new array one row larger. The last row is
' filled from the current game fields and the labels for that market, using the same
' thirteen-column order for every market. The whole array is then written back over the file, and
' FormBetSlip is closed and shown again.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'SLIP
    Private Sub PictureBoxBetMlAway_Click(sender As Object, e As EventArgs) Handles PictureBoxBetMlAway.Click
        ' A label reading "-" has no value to show. Both labels are checked because the odds feed
        ' column 7 and the probability feeds column 8 below.
        If LabelMlProbAway2.Text = "-" Or LabelMlOddsAway.Text = "-" Then
            ' The message box is centred on this form. For example, Left 100, Width 800 and a box
            ' 300 wide give 100 + 400 - 150 = 350 for its left edge; the top is worked out the
            ' same way from Top and Height.
            showMsgBox("warning.png", "Check probability and/or odds.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2))
            Exit Sub
        End If

        ' The number of rows already on the slip, which is also the row index the new bet will
        ' get.
        Dim linesInBetSlip As Integer
        ' With no file yet the slip starts empty and the new bet becomes row 0.
        If fExists(thPath & "user\betSlip.txt") = True Then
            importTextFile(thPath & "user\betSlip.txt", False)
            ' UBound returns the upper index of the first dimension, so 4 means rows 0 to 4, which
            ' is five bets and the cap.
            If UBound(dataArray) = 4 Then
                showMsgBox("warning.png", "Max number of bets on betslip.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2))
                Exit Sub
            Else
                ' Example: a slip holding two bets gives UBound 1, so linesInBetSlip is 2 and the
                ' new bet goes into row 2.
                linesInBetSlip = UBound(dataArray) + 1
            End If
        Else
            linesInBetSlip = 0
        End If

        ' VB array bounds are inclusive, so this holds linesInBetSlip + 1 rows of 13 columns:
        ' every old row plus one.
        Dim betSlipArray(linesInBetSlip, 12)
        ' Rows below linesInBetSlip are copied column by column; only the last row is new.
        For i = 0 To linesInBetSlip
            If Not i = linesInBetSlip Then
                For k = 0 To 12
                    betSlipArray(i, k) = dataArray(i, k)
                Next
            Else
                ' Columns 0 to 3 identify the game from the form's current game fields, in the
                ' same order for every market.
                betSlipArray(i, 0) = gameID
                betSlipArray(i, 1) = gameDate
                betSlipArray(i, 2) = awayTeamShort
                betSlipArray(i, 3) = homeTeamShort
                ' Column 4 is the market code and column 5 the side picked. A moneyline has no
                ' handicap, so column 6 stays empty.
                betSlipArray(i, 4) = "ML"
                betSlipArray(i, 5) = awayTeamShort
                betSlipArray(i, 6) = ""
                ' Column 7 always holds US odds. US text only loses its "+" sign; any other format
                ' goes through EurToUs and Format "0", which rounds to a whole number.
                If oddsFormat = "US" Then
                    betSlipArray(i, 7) = Replace(LabelMlOddsAway.Text, "+", "")
                Else
                    betSlipArray(i, 7) = Format(EurToUs(Replace(LabelMlOddsAway.Text, "+", "")), "0")
                End If
                ' The percent text becomes a fraction, e.g. "55.5%" becomes 55.5 / 100 = 0.555.
                ' The step from string to number relies on implicit conversion.
                betSlipArray(i, 8) = Replace(LabelMlProbAway2.Text, "%", "") / 100
                ' Every occurrence of ds in the EV text is replaced by a period, so column 9 is
                ' stored with "." as its separator.
                betSlipArray(i, 9) = Replace(LabelMlEvAway.Text, ds, ".")
                ' Column 10 starts at defBetSize, and columns 11 and 12 are set to "no" and an
                ' empty string for every new bet.
                betSlipArray(i, 10) = defBetSize
                betSlipArray(i, 11) = "no"
                betSlipArray(i, 12) = ""
            End If
        Next
        ' The array rewrites the whole file, old rows included, so a row is added only after every
        ' check above has passed.
        writeArrayToFile(thPath & "user\betSlip.txt", betSlipArray, False)
        ' The slip form is closed and shown again only after the file write, so it reappears once
        ' the file already holds the new row.
        FormBetSlip.Close()
        FormBetSlip.Show()

    End Sub
    ''' <summary>
    ''' Same steps as the away moneyline handler, but it reads the home labels and puts
    ''' homeTeamShort in column 5. Columns 2 and 3 keep away then home whichever side is picked.
    ''' </summary>
    Private Sub PictureBoxBetMlHome_Click(sender As Object, e As EventArgs) Handles PictureBoxBetMlHome.Click
        If LabelMlProbHome2.Text = "-" Or LabelMlOddsHome.Text = "-" Then
            showMsgBox("warning.png", "Check probability and/or odds.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2))
            Exit Sub
        End If

        Dim linesInBetSlip As Integer
        If fExists(thPath & "user\betSlip.txt") = True Then
            importTextFile(thPath & "user\betSlip.txt", False)
            ' This is the same five-row cap as in every handler; a click at the cap leaves the
            ' file untouched.
            If UBound(dataArray) = 4 Then
                showMsgBox("warning.png", "Max number of bets on betslip.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2))
                Exit Sub
            Else
                linesInBetSlip = UBound(dataArray) + 1
            End If
        Else
            linesInBetSlip = 0
        End If

        Dim betSlipArray(linesInBetSlip, 12)
        For i = 0 To linesInBetSlip
            If Not i = linesInBetSlip Then
                For k = 0 To 12
                    betSlipArray(i, k) = dataArray(i, k)
                Next
            Else
                betSlipArray(i, 0) = gameID
                betSlipArray(i, 1) = gameDate
                betSlipArray(i, 2) = awayTeamShort
                betSlipArray(i, 3) = homeTeamShort
                betSlipArray(i, 4) = "ML"
                betSlipArray(i, 5) = homeTeamShort
                betSlipArray(i, 6) = ""
                If oddsFormat = "US" Then
                    betSlipArray(i, 7) = Replace(LabelMlOddsHome.Text, "+", "")
                Else
                    betSlipArray(i, 7) = Format(EurToUs(Replace(LabelMlOddsHome.Text, "+", "")), "0")
                End If
                betSlipArray(i, 8) = Replace(LabelMlProbHome2.Text, "%", "") / 100
                betSlipArray(i, 9) = Replace(LabelMlEvHome.Text, ds, ".")
                betSlipArray(i, 10) = defBetSize
                betSlipArray(i, 11) = "no"
                betSlipArray(i, 12) = ""
            End If
        Next
        writeArrayToFile(thPath & "user\betSlip.txt", betSlipArray, False)
        FormBetSlip.Close()
        FormBetSlip.Show()

    End Sub
    ''' <summary>
    ''' Run line bet on the away side. Besides odds and probability it needs a handicap, which is
    ''' checked second, so the odds/probability message takes priority.
    ''' </summary>
    Private Sub PictureBoxBetRLAway_Click(sender As Object, e As EventArgs) Handles PictureBoxBetRlAway.Click
        If LabelRlProbAway2.Text = "-" Or LabelRlOddsAway.Text = "-" Then
            showMsgBox("warning.png", "Check probability and/or odds.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2))
            Exit Sub
        ElseIf LabelRlHcpAway.Text = "-" Then
            showMsgBox("warning.png", "Check hcp.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2))
            Exit Sub
        End If

        Dim linesInBetSlip As Integer
        If fExists(thPath & "user\betSlip.txt") = True Then
            importTextFile(thPath & "user\betSlip.txt", False)
            If UBound(dataArray) = 4 Then
                showMsgBox("warning.png", "Max number of bets on betslip.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2))
                Exit Sub
            Else
                linesInBetSlip = UBound(dataArray) + 1
            End If
        Else
            linesInBetSlip = 0
        End If

        Dim betSlipArray(linesInBetSlip, 12)
        For i = 0 To linesInBetSlip
            If Not i = linesInBetSlip Then
                For k = 0 To 12
                    betSlipArray(i, k) = dataArray(i, k)
                Next
            Else
                betSlipArray(i, 0) = gameID
                betSlipArray(i, 1) = gameDate
                betSlipArray(i, 2) = awayTeamShort
                betSlipArray(i, 3) = homeTeamShort
                betSlipArray(i, 4) = "RL"
                betSlipArray(i, 5) = awayTeamShort
                ' Column 6 holds the handicap with any "+" removed, so "+1.5" is stored as "1.5"
                ' while "-1.5" stays as it is.
                betSlipArray(i, 6) = Replace(LabelRlHcpAway.Text, "+", "")
                If oddsFormat = "US" Then
                    betSlipArray(i, 7) = Replace(LabelRlOddsAway.Text, "+", "")
                Else
                    betSlipArray(i, 7) = Format(EurToUs(Replace(LabelRlOddsAway.Text, "+", "")), "0")
                End If
                ' Probability and EV here come from the run line labels, not the moneyline ones.
                betSlipArray(i, 8) = Replace(LabelRlProbAway2.Text, "%", "") / 100
                betSlipArray(i, 9) = Replace(LabelRlEvAway.Text, ds, ".")
                betSlipArray(i, 10) = defBetSize
                betSlipArray(i, 11) = "no"
                betSlipArray(i, 12) = ""
            End If
        Next
        writeArrayToFile(thPath & "user\betSlip.txt", betSlipArray, False)
        FormBetSlip.Close()
        FormBetSlip.Show()

    End Sub
    ''' <summary>
    ''' Home run line: identical to the away version except that it reads the home labels and stores
    ''' homeTeamShort as the pick.
    ''' </summary>
    Private Sub PictureBoxBetRLHome_Click(sender As Object, e As EventArgs) Handles PictureBoxBetRlHome.Click
        If LabelRlProbHome2.Text = "-" Or LabelRlOddsHome.Text = "-" Then
            showMsgBox("warning.png", "Check probability and/or odds.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2))
            Exit Sub
        ElseIf LabelRlHcpHome.Text = "-" Then
            showMsgBox("warning.png", "Check hcp.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2))
            Exit Sub
        End If

        Dim linesInBetSlip As Integer
        If fExists(thPath & "user\betSlip.txt") = True Then
            importTextFile(thPath & "user\betSlip.txt", False)
            If UBound(dataArray) = 4 Then
                showMsgBox("warning.png", "Max number of bets on betslip.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2))
                Exit Sub
            Else
                linesInBetSlip = UBound(dataArray) + 1
            End If
        Else
            linesInBetSlip = 0
        End If

        Dim betSlipArray(linesInBetSlip, 12)
        For i = 0 To linesInBetSlip
            If Not i = linesInBetSlip Then
                For k = 0 To 12
                    betSlipArray(i, k) = dataArray(i, k)
                Next
            Else
                betSlipArray(i, 0) = gameID
                betSlipArray(i, 1) = gameDate
                betSlipArray(i, 2) = awayTeamShort
                betSlipArray(i, 3) = homeTeamShort
                betSlipArray(i, 4) = "RL"
                betSlipArray(i, 5) = homeTeamShort
                ' A handicap shown as just "-" was rejected above, so a leading minus that reaches
                ' this line belongs to a negative handicap.
                betSlipArray(i, 6) = Replace(LabelRlHcpHome.Text, "+", "")
                If oddsFormat = "US" Then
                    betSlipArray(i, 7) = Replace(LabelRlOddsHome.Text, "+", "")
                Else
                    betSlipArray(i, 7) = Format(EurToUs(Replace(LabelRlOddsHome.Text, "+", "")), "0")
                End If
                betSlipArray(i, 8) = Replace(LabelRlProbHome2.Text, "%", "") / 100
                betSlipArray(i, 9) = Replace(LabelRlEvHome.Text, ds, ".")
                betSlipArray(i, 10) = defBetSize
                betSlipArray(i, 11) = "no"
                betSlipArray(i, 12) = ""
            End If
        Next
        writeArrayToFile(thPath & "user\betSlip.txt", betSlipArray, False)
        FormBetSlip.Close()
        FormBetSlip.Show()

    End Sub
    ''' <summary>
    ''' Total under bet: column 5 holds the literal "Under" rather than a team, and the line label
    ''' must also have a value.
    ''' </summary>
    Private Sub PictureBoxBetTotUnder_Click(sender As Object, e As EventArgs) Handles PictureBoxBetTotUnder.Click
        If LabelTotProbUnder2.Text = "-" Or LabelTotOddsUnder.Text = "-" Then
            showMsgBox("warning.png", "Check probability and/or odds.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2))
            Exit Sub
        ElseIf LabelTotLineUnder.Text = "-" Then
            showMsgBox("warning.png", "Check line.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2))
            Exit Sub
        End If

        Dim linesInBetSlip As Integer
        If fExists(thPath & "user\betSlip.txt") = True Then
            importTextFile(thPath & "user\betSlip.txt", False)
            If UBound(dataArray) = 4 Then
                showMsgBox("warning.png", "Max number of bets on betslip.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2))
                Exit Sub
            Else
                linesInBetSlip = UBound(dataArray) + 1
            End If
        Else
            linesInBetSlip = 0
        End If

        Dim betSlipArray(linesInBetSlip, 12)
        For i = 0 To linesInBetSlip
            If Not i = linesInBetSlip Then
                For k = 0 To 12
                    betSlipArray(i, k) = dataArray(i, k)
                Next
            Else
                betSlipArray(i, 0) = gameID
                betSlipArray(i, 1) = gameDate
                betSlipArray(i, 2) = awayTeamShort
                betSlipArray(i, 3) = homeTeamShort
                betSlipArray(i, 4) = "TOT"
                betSlipArray(i, 5) = "Under"
                ' Every "U" is removed from the line text, so "U8.5" is stored as "8.5" in column
                ' 6.
                betSlipArray(i, 6) = Replace(LabelTotLineUnder.Text, "U", "")
                If oddsFormat = "US" Then
                    betSlipArray(i, 7) = Replace(LabelTotOddsUnder.Text, "+", "")
                Else
                    betSlipArray(i, 7) = Format(EurToUs(Replace(LabelTotOddsUnder.Text, "+", "")), "0")
                End If
                betSlipArray(i, 8) = Replace(LabelTotProbUnder2.Text, "%", "") / 100
                betSlipArray(i, 9) = Replace(LabelTotEvUnder.Text, ds, ".")
                betSlipArray(i, 10) = defBetSize
                betSlipArray(i, 11) = "no"
                betSlipArray(i, 12) = ""
            End If
        Next
        ' As in the other handlers, the write replaces the file with the copied rows plus this
        ' under bet.
        writeArrayToFile(thPath & "user\betSlip.txt", betSlipArray, False)
        FormBetSlip.Close()
        FormBetSlip.Show()
    End Sub

End Class
