' Drives the simulation-results panel of the main form. A totals slider shifts an over/under line
' around a base total and shows the model probabilities for that line. Hover handlers pop a shared
' slider or combo box over one bet row, and the slider's value then recomputes that row's expected
' return. The base total comes from pinTot.txt when its last row carries a line, else from the
' simulated score matrix rounded to the nearest half run, else 8.5. importTextFile loads each file
' into the shared dataArray, so rpg and pOver read whichever file was imported last; the cbBet
' field tells the later ValueChanged which row the single TrackBarBet or ComboBoxBet is editing.
Partial Public Class FormMain
    Inherits Form

    ''' <summary>
    ''' Runs only once a simulation exists for the game (simTime.txt present); otherwise the total
    ''' labels keep their previous text. Each slider step moves the displayed line by half a run
    ''' from the base total.
    ''' </summary>
    Private Sub TrackBarTotals_MouseUp(sender As Object, e As EventArgs) Handles TrackBarTotals.MouseUp

        If fExists(thPath & "user\game_data\" & gameID & "\simTime.txt") = True Then

            Dim scorearray As Object
            Dim tempDbl As Double

            'Totals = Score Matrix
            'import score matrix
            importTextFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", False)

            'set default scoreMatrix average runs - line not important
            scorearray = rpg(dataArray)

            'if pinnacle totals in use
            If fExists(thPath & "user\game_data\" & gameID & "\pinTot.txt") = True Then

                'import pinnacle totals
                importTextFile(thPath & "user\game_data\" & gameID & "\pinTot.txt", False)

                'get line if present
                If CStr(dataArray(UBound(dataArray), 1)) <> "" Then
                    ' A pinnacle line takes precedence over the simulated one. The score matrix is
                    ' re-imported straight after, because importTextFile has just replaced
                    ' dataArray with pinTot.txt and pOver below must read the matrix.
                    tempDbl = dataArray(UBound(dataArray), 1)
                    importTextFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", False)
                Else
                    'if simTime.txt
                    If fExists(thPath & "user\game_data\" & gameID & "\simTime.txt") = True Then

                        'import score matrix
                        importTextFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", False)

                        'update runs
                        scorearray = rpg(dataArray)

                        'average of average runs
                        tempDbl = 2 * ((scorearray(0) + scorearray(1)) / scorearray(2))

                        'use score matrix average run to set total line
                        tempDbl = Math.Round(tempDbl, MidpointRounding.AwayFromZero) / 2
                    End If
                End If
            Else
                'if simTime.txt
                If fExists(thPath & "user\game_data\" & gameID & "\simTime.txt") = True Then

                    'import score matrix
                    importTextFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", False)

                    'update runs
                    scorearray = rpg(dataArray)

                    'average of average runs
                    tempDbl = 2 * ((scorearray(0) + scorearray(1)) / scorearray(2))

                    'use score matrix average run to set total line
                    tempDbl = Math.Round(tempDbl, MidpointRounding.AwayFromZero) / 2
                Else
                    'if no pinnacle then use default total
                    tempDbl = 8.5
                End If
            End If

            ' tempDbl now holds the base total. A matrix-derived total is rounded to the nearest
            ' half: a ratio of 8.4 doubles to 16.8, rounds to 17 and halves to 8.5, while 8.2
            ' gives 16.4, then 16, then 8.0.
            Dim awsTxt As String
            Dim hmsTxt As String
            ' tempDbl2 receives pOver of the score matrix still held in dataArray, evaluated at
            ' the shifted line.
            Dim tempDbl2 As Double
            Dim tempDbl3 As Double

            'set text
            awsTxt = "U" & (TrackBarTotals.Value * 0.5) + tempDbl
            ' + binds tighter than &, so the shift is added before concatenation: slider value 2
            ' with base 8.5 gives "U9.5" and "O9.5".
            hmsTxt = "O" & (TrackBarTotals.Value * 0.5) + tempDbl

            'probability of over (score line)
            tempDbl2 = pOver(dataArray, (TrackBarTotals.Value * 0.5) + tempDbl)

            LabelTotUnder.Text = awsTxt
            LabelTotOver.Text = hmsTxt

            ' Under is taken as the complement of over, so the two probabilities always add to 1
            ' before formatting.
            tempDbl3 = 1 - tempDbl2

            ' "0 %" multiplies by 100 and keeps the space, so 0.573 shows as "57 %".
            LabelTotProbUnder.Text = Format(tempDbl3, "0 %")
            LabelTotProbOver.Text = Format(tempDbl2, "0 %")

        End If

    End Sub

    Private Sub LabelSimBoxScore_MouseHover(sender As Object, e As EventArgs) Handles LabelSimBoxScore.MouseHover

        ' Hover highlight for the box-score link; MouseLeave restores silver.
        LabelSimBoxScore.ForeColor = Color.White

    End Sub

    Private Sub LabelSimBoxScore_MouseLeave(sender As Object, e As EventArgs) Handles LabelSimBoxScore.MouseLeave

        LabelSimBoxScore.ForeColor = Color.Silver

    End Sub

    Private Sub LabelSimBoxScore_Click(sender As Object, e As EventArgs) Handles LabelSimBoxScore.Click

        ' simTime.txt marks a simulated game, and only then is the box score generated.
        If fExists(thPath & "user\game_data\" & gameID & "\simTime.txt") = True Then

            htmlBoxscore(gameID)

        Else

            ' Centres the message box on the main form: its left edge is the form's centre x minus
            ' half the box width, and its top is worked out the same way.
            showMsgBox("warning.png", "Matchup is not simulated.", False, "Ok", "Cancel", My.Forms.FormMain.Left + (My.Forms.FormMain.Width / 2) - (FormMsgBox.Width / 2), My.Forms.FormMain.Top + (My.Forms.FormMain.Height / 2) - (FormMsgBox.Height / 2))

        End If

    End Sub

    ''' <summary>
    ''' Opens the shared slider over the away moneyline row. cbBet is set before Value so that any
    ''' ValueChanged raised by the assignment updates this row. The label text becomes the start
    ''' value: "57%" becomes 57, and a "-" placeholder becomes 50; the string is converted to the
    ''' integer Value implicitly.
    ''' </summary>
    Private Sub LabelMlProbAway2_MouseHover(sender As Object, e As EventArgs) Handles LabelMlProbAway2.MouseHover

        cbBet = "MlAway"

        ' Away rows sit at top 54 and home rows 29 pixels lower; the readout label sits 186 px (86
        ' + 100) to the right of the slider.
        TrackBarBet.Left = 12
        TrackBarBet.Top = 54

        LabelTrackBarBet.Left = 12 + 86 + 100
        LabelTrackBarBet.Top = 54

        TrackBarBet.Value = Replace(Replace(LabelMlProbAway2.Text, "%", ""), "-", "50")

        TrackBarBet.Visible = True
        LabelTrackBarBet.Visible = True

    End Sub
    ''' <summary>
    ''' Same as the away moneyline, placed on the home row at top 83.
    ''' </summary>
    Private Sub LabelMlProbHome2_MouseHover(sender As Object, e As EventArgs) Handles LabelMlProbHome2.MouseHover

        cbBet = "MlHome"

        TrackBarBet.Left = 12
        TrackBarBet.Top = 54 + 29

        LabelTrackBarBet.Left = 12 + 86 + 100
        LabelTrackBarBet.Top = 54 + 29

        TrackBarBet.Value = Replace(Replace(LabelMlProbHome2.Text, "%", ""), "-", "50")

        TrackBarBet.Visible = True
        LabelTrackBarBet.Visible = True

    End Sub
    ''' <summary>
    ''' Run-line column: the slider starts at left 245 (12 + 86 + 101 + 46).
    ''' </summary>
    Private Sub LabelRlProbAway2_MouseHover(sender As Object, e As EventArgs) Handles LabelRlProbAway2.MouseHover

        cbBet = "RlAway"

        TrackBarBet.Left = 12 + 86 + 101 + 46
        TrackBarBet.Top = 54

        LabelTrackBarBet.Left = 12 + 86 + 101 + 46 + 86 + 100
        LabelTrackBarBet.Top = 54

        TrackBarBet.Value = Replace(Replace(LabelRlProbAway2.Text, "%", ""), "-", "50")

        TrackBarBet.Visible = True
        LabelTrackBarBet.Visible = True

    End Sub
    ''' <summary>
    ''' Home run-line row, same column as the away one.
    ''' </summary>
    Private Sub LabelRlProbHome2_MouseHover(sender As Object, e As EventArgs) Handles LabelRlProbHome2.MouseHover

        cbBet = "RlHome"

        TrackBarBet.Left = 12 + 86 + 101 + 46
        TrackBarBet.Top = 54 + 29

        LabelTrackBarBet.Left = 12 + 86 + 101 + 46 + 86 + 100
        LabelTrackBarBet.Top = 54 + 29

        TrackBarBet.Value = Replace(Replace(LabelRlProbHome2.Text, "%", ""), "-", "50")

        TrackBarBet.Visible = True
        LabelTrackBarBet.Visible = True

    End Sub
    ''' <summary>
    ''' Totals column at left 479, under row.
    ''' </summary>
    Private Sub LabelTotProbUnder2_MouseHover(sender As Object, e As EventArgs) Handles LabelTotProbUnder2.MouseHover

        cbBet = "TotUnder"

        TrackBarBet.Left = 479
        TrackBarBet.Top = 54

        LabelTrackBarBet.Left = 479 + 86 + 100
        LabelTrackBarBet.Top = 54

        TrackBarBet.Value = Replace(Replace(LabelTotProbUnder2.Text, "%", ""), "-", "50")

        TrackBarBet.Visible = True
        LabelTrackBarBet.Visible = True

    End Sub
    ''' <summary>
    ''' Totals column, over row at top 83.
    ''' </summary>
    Private Sub LabelTotProbOver2_MouseHover(sender As Object, e As EventArgs) Handles LabelTotProbOver2.MouseHover

        cbBet = "TotOver"

        TrackBarBet.Left = 479
        TrackBarBet.Top = 54 + 29

        LabelTrackBarBet.Left = 479 + 86 + 100
        LabelTrackBarBet.Top = 54 + 29

        TrackBarBet.Value = Replace(Replace(LabelTotProbOver2.Text, "%", ""), "-", "50")

        TrackBarBet.Visible = True
        LabelTrackBarBet.Visible = True

    End Sub

    ''' <summary>
    ''' Hides both controls when the pointer leaves the slider. Top is parked at 120, away from the
    ''' rows, until the next hover places it again.
    ''' </summary>
    Private Sub TrackBarBet_MouseLeave(sender As Object, e As EventArgs) Handles TrackBarBet.MouseLeave

        TrackBarBet.Top = 120
        TrackBarBet.Visible = False
        LabelTrackBarBet.Visible = False

    End Sub

    ''' <summary>
    ''' Applies the slider to the row named by cbBet. Each case turns the value into a probability p
    ''' = Value / 100 and writes it to the readout and to the row's probability label. When p is
    ''' above zero and the row has odds, it shows odds × p, the expected return per unit staked. US
    ''' odds go through UsToEur after the "+" is dropped; any other format is read as decimal odds.
    ''' </summary>
    Private Sub TrackBarBet_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarBet.ValueChanged

        Select Case cbBet

            Case "MlAway"

                ' Example: Value 50 gives p 0.5, and decimal odds 2.10 then yield 2.10 / (1 / 0.5)
                ' = 1.05, shown as "1.05".
                Dim ml As Double = TrackBarBet.Value / 100
                LabelTrackBarBet.Text = Format(ml, "0%")
                LabelMlProbAway2.Text = Format(ml, "0%")

                ' A zero value is skipped, so 1 / ml is never taken at zero probability and the EV
                ' fields keep their last values.
                If ml > 0 Then

                    ' A "-" or empty odds label means there is no price, so the EV row is left
                    ' untouched.
                    If LabelMlOddsAway.Text <> "-" AndAlso LabelMlOddsAway.Text <> "" Then

                        ' Pixel limits for the EV bar width.
                        Dim max As Integer = 58
                        Dim min As Integer = 23

                        Dim odds As Double
                        If oddsFormat = "US" Then
                            odds = UsToEur(Replace(LabelMlOddsAway.Text, "+", "")) / (1 / ml)
                        Else
                            odds = (LabelMlOddsAway.Text) / (1 / ml)
                        End If
                        LabelMlEvAway.Text = Format(odds, "0.00")
                        ' Width is 30 px at break-even plus 1 px per hundredth above 1, clamped to
                        ' 23..58. So 1.05 gives 35, anything at or below 0.93 gives 23, and
                        ' anything at or above 1.28 gives 58. The Double result is converted to
                        ' the Integer width implicitly.
                        PanelMlEvAway3.Width = Math.Min(Math.Max(((odds - 1) * 100) + 30, min), max)
                        ' Green only above 1; red at exactly 1 and below.
                        If odds > 1 Then
                            PanelMlEvAway3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            PanelMlEvAway3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If

                    End If

                End If

            ' Same calculation as MlAway, written to the home moneyline labels and bar.
            Case "MlHome"

                Dim ml As Double = TrackBarBet.Value / 100
                LabelTrackBarBet.Text = Format(ml, "0%")
                LabelMlProbHome2.Text = Format(ml, "0%")

                If ml > 0 Then

                    If LabelMlOddsHome.Text <> "-" AndAlso LabelMlOddsHome.Text <> "" Then

                        Dim max As Integer = 58
                        Dim min As Integer = 23

                        Dim odds As Double
                        If oddsFormat = "US" Then
                            odds = UsToEur(Replace(LabelMlOddsHome.Text, "+", "")) / (1 / ml)
                        Else
                            odds = (LabelMlOddsHome.Text) / (1 / ml)
                        End If
                        LabelMlEvHome.Text = Format(odds, "0.00")
                        PanelMlEvHome3.Width = Math.Min(Math.Max(((odds - 1) * 100) + 30, min), max)
                        If odds > 1 Then
                            PanelMlEvHome3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            PanelMlEvHome3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If

                    End If

                End If

            ' Same calculation, applied to the away run-line odds and bar.
            Case "RlAway"

                Dim rl As Double = TrackBarBet.Value / 100
                LabelTrackBarBet.Text = Format(rl, "0%")
                LabelRlProbAway2.Text = Format(rl, "0%")

                If rl > 0 Then

                    If LabelRlOddsAway.Text <> "-" AndAlso LabelRlOddsAway.Text <> "" Then

                        Dim max As Integer = 58
                        Dim min As Integer = 23

                        Dim odds As Double
                        If oddsFormat = "US" Then
                            odds = UsToEur(Replace(LabelRlOddsAway.Text, "+", "")) / (1 / rl)
                        Else
                            odds = (LabelRlOddsAway.Text) / (1 / rl)
                        End If

                        LabelRlEvAway.Text = Format(odds, "0.00")
                        PanelRlEvAway3.Width = Math.Min(Math.Max(((odds - 1) * 100) + 30, min), max)
                        If odds > 1 Then
                            PanelRlEvAway3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            PanelRlEvAway3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If

                    End If

                End If

            ' Same calculation for the home run line.
            Case "RlHome"

                Dim rl As Double = TrackBarBet.Value / 100
                LabelTrackBarBet.Text = Format(rl, "0%")
                LabelRlProbHome2.Text = Format(rl, "0%")

                If rl > 0 Then

                    If LabelRlOddsHome.Text <> "-" AndAlso LabelRlOddsHome.Text <> "" Then

                        Dim max As Integer = 58
                        Dim min As Integer = 23

                        Dim odds As Double
                        If oddsFormat = "US" Then
                            odds = UsToEur(Replace(LabelRlOddsHome.Text, "+", "")) / (1 / rl)
                        Else
                            odds = (LabelRlOddsHome.Text) / (1 / rl)
                        End If
                        LabelRlEvHome.Text = Format(odds, "0.00")
                        PanelRlEvHome3.Width = Math.Min(Math.Max(((odds - 1) * 100) + 30, min), max)
                        If odds > 1 Then
                            PanelRlEvHome3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            PanelRlEvHome3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If

                    End If

                End If

            ' Same calculation for the under total.
            Case "TotUnder"

                Dim total As Double = TrackBarBet.Value / 100
                LabelTrackBarBet.Text = Format(total, "0%")
                LabelTotProbUnder2.Text = Format(total, "0%")

                If total > 0 Then

                    If LabelTotOddsUnder.Text <> "-" AndAlso LabelTotOddsUnder.Text <> "" Then

                        Dim max As Integer = 58
                        Dim min As Integer = 23

                        Dim odds As Double
                        If oddsFormat = "US" Then
                            odds = UsToEur(Replace(LabelTotOddsUnder.Text, "+", "")) / (1 / total)
                        Else
                            odds = (LabelTotOddsUnder.Text) / (1 / total)
                        End If

                        LabelTotEvUnder.Text = Format(odds, "0.00")
                        PanelTotEvUnder3.Width = Math.Min(Math.Max(((odds - 1) * 100) + 30, min), max)
                        If odds > 1 Then
                            PanelTotEvUnder3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            PanelTotEvUnder3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If

                    End If

                End If

            ' Same calculation for the over total.
            Case "TotOver"

                Dim total As Double = TrackBarBet.Value / 100
                LabelTrackBarBet.Text = Format(total, "0%")
                LabelTotProbOver2.Text = Format(total, "0%")

                If total > 0 Then

                    If LabelTotOddsOver.Text <> "-" AndAlso LabelTotOddsOver.Text <> "" Then

                        Dim max As Integer = 58
                        Dim min As Integer = 23

                        Dim odds As Double
                        If oddsFormat = "US" Then
                            odds = UsToEur(Replace(LabelTotOddsOver.Text, "+", "")) / (1 / total)
                        Else
                            odds = (LabelTotOddsOver.Text) / (1 / total)
                        End If

                        LabelTotEvOver.Text = Format(odds, "0.00")
                        PanelTotEvOver3.Width = Math.Min(Math.Max(((odds - 1) * 100) + 30, min), max)
                        If odds > 1 Then
                            PanelTotEvOver3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            PanelTotEvOver3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If

                    End If

                End If

        End Select

    End Sub

    ''' <summary>
    ''' Fills the shared combo box with run-line handicaps for the away row. (k - 7) * 0.5 maps k
    ''' from 14 down to 0 onto +3.5 down to -3.5. k 6 to 8 are skipped, which drops -0.5, 0 and +0.5
    ''' and leaves 12 items. Positive values get an explicit "+" and are added as strings, negatives
    ''' as numbers, so the match below compares ToString forms.
    ''' </summary>
    Private Sub LabelRlHcpAway_MouseHover(sender As Object, e As EventArgs) Handles LabelRlHcpAway.MouseHover

        cbBet = "RlAway"

        ComboBoxBet.Top = 54
        ComboBoxBet.Left = 243
        ComboBoxBet.Width = 48

        ComboBoxBet.Items.Clear()

        For k = 14 To 0 Step -1

            If k > 8 Then
                ComboBoxBet.Items.Add("+" & (k - 7) * 0.5)
            ElseIf k < 6 Then
                ComboBoxBet.Items.Add((k - 7) * 0.5)
            End If

        Next

        'select index of item
        For i = 0 To (ComboBoxBet.Items.Count - 1)

            If LabelRlHcpAway.Text = ComboBoxBet.Items(i).ToString Then
                ComboBoxBet.SelectedIndex = i
                Exit For
            ElseIf i = (ComboBoxBet.Items.Count - 1) Then
                ' When no item matches the label, the fallback index is Round(12 / 2) - 2 = 4,
                ' which is "+1.5".
                ComboBoxBet.SelectedIndex = (Math.Round(ComboBoxBet.Items.Count / 2, 0) - 2)
            End If

        Next

        ComboBoxBet.Visible = True

    End Sub
    ''' <summary>
    ''' Same handicap list as the away row, placed on the home row at top 83.
    ''' </summary>
    Private Sub LabelRlHcpHome_MouseHover(sender As Object, e As EventArgs) Handles LabelRlHcpHome.MouseHover

        cbBet = "RlHome"

        ComboBoxBet.Top = 54 + 29
        ComboBoxBet.Left = 243
        ComboBoxBet.Width = 48

        ComboBoxBet.Items.Clear()

        For k = 14 To 0 Step -1

            If k > 8 Then
                ComboBoxBet.Items.Add("+" & (k - 7) * 0.5)
            ElseIf k < 6 Then
                ComboBoxBet.Items.Add((k - 7) * 0.5)
            End If

        Next

        'select index of item
        For i = 0 To (ComboBoxBet.Items.Count - 1)

            If LabelRlHcpHome.Text = ComboBoxBet.Items(i).ToString Then
                ComboBoxBet.SelectedIndex = i
                Exit For
            ElseIf i = (ComboBoxBet.Items.Count - 1) Then
                ComboBoxBet.SelectedIndex = (Math.Round(ComboBoxBet.Items.Count / 2, 0) - 2)
            End If

        Next

        ComboBoxBet.Visible = True

    End Sub

    ''' <summary>
    ''' Lists under lines around the game total. The base total is found as in
    ''' TrackBarTotals_MouseUp: the pinTot.txt line if present, else the score-matrix average
    ''' rounded to the nearest half, else 8.5.
    ''' </summary>
    Private Sub LabelTotLineUnder_MouseHover(sender As Object, e As EventArgs) Handles LabelTotLineUnder.MouseHover

        cbBet = "TotUnder"
        ComboBoxBet.Top = 54
        ComboBoxBet.Left = 476
        ComboBoxBet.Width = 57

        ComboBoxBet.Items.Clear()

        Dim tempDbl As Double

        'get game total line
        If fExists(thPath & "user\game_data\" & gameID & "\pinTot.txt") = True Then
            ' Nothing here reads the score matrix after this import, so pinTot.txt can stay in
            ' dataArray.
            importTextFile(thPath & "user\game_data\" & gameID & "\pinTot.txt", False)
            'get line if present
            If CStr(dataArray(UBound(dataArray), 1)) <> "" Then
                tempDbl = dataArray(UBound(dataArray), 1)
            Else
                'if simTime.txt
                If fExists(thPath & "user\game_data\" & gameID & "\simTime.txt") = True Then

                    'import score matrix
                    importTextFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", False)

                    'update runs
                    Dim scorearray As Object = rpg(dataArray)

                    'average of average runs
                    tempDbl = 2 * ((scorearray(0) + scorearray(1)) / scorearray(2))

                    'use score matrix average run to set total line
                    tempDbl = Math.Round(tempDbl, MidpointRounding.AwayFromZero) / 2
                Else
                    ' pinTot.txt exists but holds no line and the game is not simulated, so the
                    ' default total is used.
                    tempDbl = 8.5
                End If
            End If
        Else
            'if simTime.txt
            If fExists(thPath & "user\game_data\" & gameID & "\simTime.txt") = True Then

                'import score matrix
                importTextFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", False)

                'update runs
                Dim scorearray As Object = rpg(dataArray)

                'average of average runs
                tempDbl = 2 * ((scorearray(0) + scorearray(1)) / scorearray(2))

                'use score matrix average run to set total line
                tempDbl = Math.Round(tempDbl, MidpointRounding.AwayFromZero) / 2
            Else
                ' There is no pinnacle file and no simulation, so the default total is used.
                tempDbl = 8.5
            End If
        End If

        ' The list runs in half steps from 3 above the base down to 2.5 below it: base 8.5 gives
        ' U11.5 through U6, twelve items.
        Dim lowTot As Double = tempDbl + 3
        Dim upTot As Double = tempDbl - 2.5
        Dim j As Double

        For j = lowTot To upTot Step -0.5
            ComboBoxBet.Items.Add("U" & j)
        Next

        'select index of item
        For i = 0 To (ComboBoxBet.Items.Count - 1)

            If LabelTotLineUnder.Text = ComboBoxBet.Items(i).ToString Then
                ComboBoxBet.SelectedIndex = i
                Exit For
            ElseIf i = (ComboBoxBet.Items.Count - 1) Then
                ' The fallback index 4 picks base + 1, for example "U9.5" for base 8.5.
                ComboBoxBet.SelectedIndex = (Math.Round(ComboBoxBet.Items.Count / 2, 0) - 2)
            End If

        Next

        ComboBoxBet.Visible = True

    End Sub

End Class
