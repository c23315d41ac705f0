' Keeps Pinnacle live odds in step with slip rows 3, 4 and 5, and lets the user clear the whole
' slip. Each checkbox handler reads the slip file through importTextFile, which fills the shared
' dataArray. It then builds a new 13-column array that differs only in row r-1 and writes it back
' with writeArrayToFile. Checking a box needs nonzero odds from pinGetOdds; it then sets column 11
' to "yes", stores the rounded odds in column 7, shows them in US or decimal form and recomputes
' the payout. Unchecking re-enables manual odds entry and sets column 11 to "no". The three
' handlers differ only in r and in the controls they touch, so a change to one must be repeated in
' the other two.
Partial Public Class FormBetSlip
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handler for slip row 3. r is the 1-based row number, while pinGetOdds and the file array are
    ''' indexed from 0, which is why every lookup uses r - 1.
    ''' </summary>
    Private Sub CheckBoxPinnacleBet03_Click(sender As Object, e As EventArgs) Handles CheckBoxPinnacleBet03.Click

        Dim r As Integer = 3

        If CheckBoxPinnacleBet03.Checked = True Then

            ' A zero from pinGetOdds means no odds are available. The checkbox is reverted and the
            ' slip file is left untouched, so the row never gets marked as live.
            If pinGetOdds(r - 1) = 0 Then

                CheckBoxPinnacleBet03.Checked = False
                ' The dialog is centred over this form and then nudged by fixed offsets. For
                ' example, Left 100, Width 400 and a dialog Width of 200 give X = 100 + 200 - 100
                ' - 18 = 182.
                showMsgBox("warning.png", "Event not available on Pinnacle.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2 - 18, Me.Top + Me.Height / 2 - FormMsgBox.Height / 2 + 48)

            Else

                ' The odds box is locked while live odds apply, so a manual edit cannot drift away
                ' from the value stored in column 7.
                TextBoxOddsBet03.Enabled = False
                LabelPinnacleBet03.BackColor = Color.Navy
                LabelPinnacleBet03.ForeColor = Color.Orange

                ' UPDATE betSlip
                If fExists(thPath & "user\betSlip.txt") Then

                    importTextFile(thPath & "user\betSlip.txt", False)
                    ' This takes whatever array importTextFile left in the shared dataArray, so it
                    ' must run right after the import and before any other call that fills
                    ' dataArray.
                    Dim dataArrayBetSlipOrig = dataArray
                    ' The rebuilt array keeps the file's row count, but only columns 0 to 12 are
                    ' carried into it.
                    Dim dataArrayBetSlip(UBound(dataArrayBetSlipOrig, 1), 12)
                    For i = 0 To UBound(dataArrayBetSlipOrig, 1)
                        ' Every row other than r - 1 is copied unchanged. If the file holds fewer
                        ' than r rows, i never reaches r - 1 and the file is rewritten as it was
                        ' read.
                        If i <> r - 1 Then
                            For j = 0 To 12
                                dataArrayBetSlip(i, j) = dataArrayBetSlipOrig(i, j)
                            Next
                        Else
                            For j = 0 To 12
                                If j = 11 Then
                                    ' Column 11 is the live-odds flag. It is "yes" here and set
                                    ' back to "no" when the box is unchecked.
                                    dataArrayBetSlip(i, j) = "yes"
                                ElseIf j = 7 Then
                                    If pinGetOdds(r - 1) <> 0 Then
                                        ' The stored odds are compared with the rounded current
                                        ' odds, and the user is warned on any difference. For
                                        ' example, stored -110 against a current -112.4 rounds to
                                        ' -112, which triggers the warning. Math.Round's default
                                        ' banker's rounding turns -112.5 into -112.
                                        If dataArrayBetSlipOrig(i, j) <> Math.Round(CDbl(pinGetOdds(r - 1)), 0) Then showMsgBox("warning.png", "Odds changed.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2 - 18, Me.Top + Me.Height / 2 - FormMsgBox.Height / 2 + 48)
                                        ' Column 7 keeps the odds as whole US-style numbers. Only
                                        ' the display below changes with oddsFormat.
                                        dataArrayBetSlip(i, j) = Math.Round(CDbl(pinGetOdds(r - 1)), 0)
                                        If oddsFormat = "US" Then
                                            ' Positive US odds get an explicit plus sign, so 150
                                            ' is shown as "+150". Negative values already carry
                                            ' their minus sign.
                                            If CDbl(dataArrayBetSlip(i, j)) > 0 Then TextBoxOddsBet03.Text = "+" & dataArrayBetSlip(i, j) Else TextBoxOddsBet03.Text = dataArrayBetSlip(i, j)
                                        Else
                                            ' Outside US format, the text box shows the stored
                                            ' value converted by UsToEur to three decimals.
                                            TextBoxOddsBet03.Text = Format(UsToEur(dataArrayBetSlip(i, j)), "0.000")
                                        End If
                                    End If
                                    If IsNumeric(TextBoxBetSizeBet03.Text) Then
                                        ' In both formats the payout is stake times decimal odds,
                                        ' rounded to 2 places. In US mode the "+" is stripped and
                                        ' the odds are passed through UsToEur first. Otherwise the
                                        ' text box already holds decimal odds, so a stake of 10 at
                                        ' 2.500 gives "Payout: 25". Both paths rely on implicit
                                        ' string-to-number conversion of the text boxes.
                                        If oddsFormat = "US" Then LabelPayoutBet03.Text = "Payout: " & Math.Round(TextBoxBetSizeBet03.Text * UsToEur(Replace(TextBoxOddsBet03.Text, "+", "")), 2) Else LabelPayoutBet03.Text = "Payout: " & Math.Round(TextBoxOddsBet03.Text * TextBoxBetSizeBet03.Text, 2)
                                    End If
                                    ' This lets the updated odds and payout labels repaint before
                                    ' the file is written.
                                    Application.DoEvents()
                                Else
                                    dataArrayBetSlip(i, j) = dataArrayBetSlipOrig(i, j)
                                End If
                            Next
                        End If
                    Next
                    ' The whole slip is written back, not just the changed row. Every other row
                    ' therefore round-trips through importTextFile and writeArrayToFile unchanged.
                    writeArrayToFile(thPath & "user\betSlip.txt", dataArrayBetSlip, False)
                End If
                ' END UPDATE betSlip

            End If

        Else

            ' Unchecking hands the odds back to the user and restores the grey label colours.
            TextBoxOddsBet03.Enabled = True
            LabelPinnacleBet03.BackColor = Color.FromArgb(255, 224, 224, 224)
            LabelPinnacleBet03.ForeColor = Color.Silver

            ' UPDATE betSlip
            If fExists(thPath & "user\betSlip.txt") Then

                ' This is the same read-copy-write pattern as the checked branch. Only column 11
                ' changes, so column 7 keeps the last live odds that were stored.
                importTextFile(thPath & "user\betSlip.txt", False)
                Dim dataArrayBetSlipOrig = dataArray
                Dim dataArrayBetSlip(UBound(dataArrayBetSlipOrig, 1), 12)
                For i = 0 To UBound(dataArrayBetSlipOrig, 1)
                    If i <> r - 1 Then
                        For j = 0 To 12
                            dataArrayBetSlip(i, j) = dataArrayBetSlipOrig(i, j)
                        Next
                    Else
                        For j = 0 To 12
                            If j = 11 Then
                                dataArrayBetSlip(i, j) = "no"
                            Else
                                dataArrayBetSlip(i, j) = dataArrayBetSlipOrig(i, j)
                            End If
                        Next
                    End If
                Next
                writeArrayToFile(thPath & "user\betSlip.txt", dataArrayBetSlip, False)
            End If
            ' END UPDATE betSlip

        End If

    End Sub

    ''' <summary>
    ''' Handler for slip row 4, identical to the row 3 handler except that r = 4 and it uses the
    ''' Bet04 controls.
    ''' </summary>
    Private Sub CheckBoxPinnacleBet04_Click(sender As Object, e As EventArgs) Handles CheckBoxPinnacleBet04.Click

        Dim r As Integer = 4

        If CheckBoxPinnacleBet04.Checked = True Then

            ' As in row 3, zero odds revert the checkbox and leave the file alone.
            If pinGetOdds(r - 1) = 0 Then

                CheckBoxPinnacleBet04.Checked = False
                showMsgBox("warning.png", "Event not available on Pinnacle.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2 - 18, Me.Top + Me.Height / 2 - FormMsgBox.Height / 2 + 48)

            Else

                TextBoxOddsBet04.Enabled = False
                LabelPinnacleBet04.BackColor = Color.Navy
                LabelPinnacleBet04.ForeColor = Color.Orange

                ' UPDATE betSlip
                If fExists(thPath & "user\betSlip.txt") Then

                    importTextFile(thPath & "user\betSlip.txt", False)
                    Dim dataArrayBetSlipOrig = dataArray
                    Dim dataArrayBetSlip(UBound(dataArrayBetSlipOrig, 1), 12)
                    For i = 0 To UBound(dataArrayBetSlipOrig, 1)
                        If i <> r - 1 Then
                            For j = 0 To 12
                                dataArrayBetSlip(i, j) = dataArrayBetSlipOrig(i, j)
                            Next
                        Else
                            For j = 0 To 12
                                If j = 11 Then
                                    dataArrayBetSlip(i, j) = "yes"
                                ElseIf j = 7 Then
                                    If pinGetOdds(r - 1) <> 0 Then

                                        ' The warning compares the stored column 7 with the
                                        ' freshly rounded odds before they are overwritten on the
                                        ' next line.
                                        If dataArrayBetSlipOrig(i, j) <> Math.Round(CDbl(pinGetOdds(r - 1)), 0) Then showMsgBox("warning.png", "Odds changed.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2 - 18, Me.Top + Me.Height / 2 - FormMsgBox.Height / 2 + 48)
                                        dataArrayBetSlip(i, j) = Math.Round(CDbl(pinGetOdds(r - 1)), 0)
                                        If oddsFormat = "US" Then
                                            If CDbl(dataArrayBetSlip(i, j)) > 0 Then TextBoxOddsBet04.Text = "+" & dataArrayBetSlip(i, j) Else TextBoxOddsBet04.Text = dataArrayBetSlip(i, j)
                                        Else
                                            TextBoxOddsBet04.Text = Format(UsToEur(dataArrayBetSlip(i, j)), "0.000")
                                        End If
                                    End If
                                    If IsNumeric(TextBoxBetSizeBet04.Text) Then
                                        ' The payout is stake times decimal odds. US text loses
                                        ' its "+" and goes through UsToEur, while decimal text is
                                        ' used directly.
                                        If oddsFormat = "US" Then LabelPayoutBet04.Text = "Payout: " & Math.Round(TextBoxBetSizeBet04.Text * UsToEur(Replace(TextBoxOddsBet04.Text, "+", "")), 2) Else LabelPayoutBet04.Text = "Payout: " & Math.Round(TextBoxOddsBet04.Text * TextBoxBetSizeBet04.Text, 2)
                                    End If
                                    Application.DoEvents()
                                Else
                                    dataArrayBetSlip(i, j) = dataArrayBetSlipOrig(i, j)
                                End If
                            Next
                        End If
                    Next
                    writeArrayToFile(thPath & "user\betSlip.txt", dataArrayBetSlip, False)
                End If
                ' END UPDATE betSlip

            End If

        Else

            ' Unchecking row 4 re-enables manual odds entry, and below, column 11 of row index 3
            ' is set back to "no".
            TextBoxOddsBet04.Enabled = True
            LabelPinnacleBet04.BackColor = Color.FromArgb(255, 224, 224, 224)
            LabelPinnacleBet04.ForeColor = Color.Silver

            ' UPDATE betSlip
            If fExists(thPath & "user\betSlip.txt") Then

                importTextFile(thPath & "user\betSlip.txt", False)
                Dim dataArrayBetSlipOrig = dataArray
                Dim dataArrayBetSlip(UBound(dataArrayBetSlipOrig, 1), 12)
                For i = 0 To UBound(dataArrayBetSlipOrig, 1)
                    If i <> r - 1 Then
                        For j = 0 To 12
                            dataArrayBetSlip(i, j) = dataArrayBetSlipOrig(i, j)
                        Next
                    Else
                        For j = 0 To 12
                            If j = 11 Then
                                dataArrayBetSlip(i, j) = "no"
                            Else
                                dataArrayBetSlip(i, j) = dataArrayBetSlipOrig(i, j)
                            End If
                        Next
                    End If
                Next
                writeArrayToFile(thPath & "user\betSlip.txt", dataArrayBetSlip, False)
            End If
            ' END UPDATE betSlip

        End If

    End Sub

    ''' <summary>
    ''' Handler for slip row 5, identical to the row 3 handler except that r = 5 and it uses the
    ''' Bet05 controls.
    ''' </summary>
    Private Sub CheckBoxPinnacleBet05_Click(sender As Object, e As EventArgs) Handles CheckBoxPinnacleBet05.Click

        Dim r As Integer = 5

        If CheckBoxPinnacleBet05.Checked = True Then

            ' As in the other rows, zero odds revert the checkbox and leave the file alone.
            If pinGetOdds(r - 1) = 0 Then

                CheckBoxPinnacleBet05.Checked = False
                showMsgBox("warning.png", "Event not available on Pinnacle.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2 - 18, Me.Top + Me.Height / 2 - FormMsgBox.Height / 2 + 48)

            Else

                TextBoxOddsBet05.Enabled = False
                LabelPinnacleBet05.BackColor = Color.Navy
                LabelPinnacleBet05.ForeColor = Color.Orange

                ' UPDATE betSlip
                If fExists(thPath & "user\betSlip.txt") Then

                    importTextFile(thPath & "user\betSlip.txt", False)
                    Dim dataArrayBetSlipOrig = dataArray
                    Dim dataArrayBetSlip(UBound(dataArrayBetSlipOrig, 1), 12)
                    For i = 0 To UBound(dataArrayBetSlipOrig, 1)
                        If i <> r - 1 Then
                            For j = 0 To 12
                                dataArrayBetSlip(i, j) = dataArrayBetSlipOrig(i, j)
                            Next
                        Else
                            For j = 0 To 12
                                If j = 11 Then
                                    dataArrayBetSlip(i, j) = "yes"
                                ElseIf j = 7 Then
                                    If pinGetOdds(r - 1) <> 0 Then

                                        ' The stored odds are compared with the new rounded value
                                        ' before column 7 is overwritten.
                                        If dataArrayBetSlipOrig(i, j) <> Math.Round(CDbl(pinGetOdds(r - 1)), 0) Then showMsgBox("warning.png", "Odds changed.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2 - 18, Me.Top + Me.Height / 2 - FormMsgBox.Height / 2 + 48)
                                        dataArrayBetSlip(i, j) = Math.Round(CDbl(pinGetOdds(r - 1)), 0)
                                        If oddsFormat = "US" Then
                                            If CDbl(dataArrayBetSlip(i, j)) > 0 Then TextBoxOddsBet05.Text = "+" & dataArrayBetSlip(i, j) Else TextBoxOddsBet05.Text = dataArrayBetSlip(i, j)
                                        Else
                                            TextBoxOddsBet05.Text = Format(UsToEur(dataArrayBetSlip(i, j)), "0.000")
                                        End If
                                    End If
                                    If IsNumeric(TextBoxBetSizeBet05.Text) Then
                                        ' The payout is stake times decimal odds, converted from
                                        ' US form by UsToEur when oddsFormat is "US".
                                        If oddsFormat = "US" Then LabelPayoutBet05.Text = "Payout: " & Math.Round(TextBoxBetSizeBet05.Text * UsToEur(Replace(TextBoxOddsBet05.Text, "+", "")), 2) Else LabelPayoutBet05.Text = "Payout: " & Math.Round(TextBoxOddsBet05.Text * TextBoxBetSizeBet05.Text, 2)
                                    End If
                                    Application.DoEvents()
                                Else
                                    dataArrayBetSlip(i, j) = dataArrayBetSlipOrig(i, j)
                                End If
                            Next
                        End If
                    Next
                    writeArrayToFile(thPath & "user\betSlip.txt", dataArrayBetSlip, False)
                End If
                ' END UPDATE betSlip

            End If

        Else

            ' Unchecking row 5 re-enables manual odds entry and restores the grey label colours.
            TextBoxOddsBet05.Enabled = True
            LabelPinnacleBet05.BackColor = Color.FromArgb(255, 224, 224, 224)
            LabelPinnacleBet05.ForeColor = Color.Silver

            ' UPDATE betSlip
            If fExists(thPath & "user\betSlip.txt") Then

                importTextFile(thPath & "user\betSlip.txt", False)
                Dim dataArrayBetSlipOrig = dataArray
                Dim dataArrayBetSlip(UBound(dataArrayBetSlipOrig, 1), 12)
                For i = 0 To UBound(dataArrayBetSlipOrig, 1)
                    If i <> r - 1 Then
                        For j = 0 To 12
                            dataArrayBetSlip(i, j) = dataArrayBetSlipOrig(i, j)
                        Next
                    Else
                        For j = 0 To 12
                            If j = 11 Then
                                dataArrayBetSlip(i, j) = "no"
                            Else
                                dataArrayBetSlip(i, j) = dataArrayBetSlipOrig(i, j)
                            End If
                        Next
                    End If
                Next
                ' The full slip is written back, with only column 11 of row index 4 changed to
                ' "no".
                writeArrayToFile(thPath & "user\betSlip.txt", dataArrayBetSlip, False)
            End If
            ' END UPDATE betSlip

        End If

    End Sub

    ''' <summary>
    ''' The slip file is deleted, if it exists, before the form closes and the main window's
    ''' label is hidden.
    ''' </summary>
    Private Sub LabelRemoveAllBets_Click(sender As Object, e As EventArgs) Handles LabelRemoveAllBets.Click

        ' The existence check keeps DeleteFile from being called on a slip that was never saved.
        If fExists(thPath & "user\betSlip.txt") Then My.Computer.FileSystem.DeleteFile(thPath & "user\betSlip.txt")
        Me.Close()
        ' The main window's slip label is hidden after this form closes. DoEvents then lets the
        ' main window repaint so the change shows at once.
        FormMain.LabelBetSlip.Visible = False
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Hover and leave switch the label between DodgerBlue and Blue so it behaves like a link.
    ''' MouseLeave restores the resting colour that hover replaced.
    ''' </summary>
    Private Sub LabelRemoveAllBets_MouseHover(sender As Object, e As EventArgs) Handles LabelRemoveAllBets.MouseHover

        LabelRemoveAllBets.ForeColor = Color.DodgerBlue

    End Sub

    Private Sub LabelRemoveAllBets_MouseLeave(sender As Object, e As EventArgs) Handles LabelRemoveAllBets.MouseLeave

        LabelRemoveAllBets.ForeColor = Color.Blue

    End Sub

End Class
