' Handles per-row edits on the bet slip window and keeps the numbered rows of controls in step
' with the betSlip.txt file under thPath. Each handler reloads the file through importTextFile,
' which fills the shared dataArray. It then builds a changed copy and writes the whole copy back
' with writeArrayToFile, so the file, not the controls, holds the saved slip. Bet-size boxes keep
' a fallback value in selectedBetBetSize on MouseEnter, then check, round and store the new size
' on MouseLeave. Delete icons remove one row and redraw the window, and the Pinnacle check boxes
' flag a row for live odds and fetch its current price through pinGetOdds.
Option Explicit On
Imports System
Imports System.Runtime
Partial Public Class FormBetSlip
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks and saves the bet size typed for the fourth row when the pointer leaves the box. Bad
    ''' input puts back the value held in selectedBetBetSize instead of raising an error.
    ''' </summary>
    Private Sub TextBoxBetSizeBet04_MouseLeave(sender As Object, e As EventArgs) Handles TextBoxBetSizeBet04.MouseLeave

        Try

            ' Commas and periods are both turned into ds, so "12,5" and "12.5" end up as the same
            ' text before the numeric check.
            TextBoxBetSizeBet04.Text = Replace(TextBoxBetSizeBet04.Text, ",", ds)
            TextBoxBetSizeBet04.Text = Replace(TextBoxBetSizeBet04.Text, ".", ds)

            ' Non-numeric text and sizes of zero or below both fall back to the earlier value and
            ' stop before the file is touched.
            If Not IsNumeric(TextBoxBetSizeBet04.Text) Then
                TextBoxBetSizeBet04.Text = selectedBetBetSize
                Exit Sub
            ElseIf IsNumeric(TextBoxBetSizeBet04.Text) AndAlso TextBoxBetSizeBet04.Text <= 0 Then
                TextBoxBetSizeBet04.Text = selectedBetBetSize
                Exit Sub
            End If

            ' Rounds to cents. For example, "12.345" becomes 12.35, or 12.34 if the double sits
            ' just under the midpoint.
            TextBoxBetSizeBet04.Text = Math.Round(CDbl(TextBoxBetSizeBet04.Text), 2)

            ' In US mode the "+" sign is removed and the odds are converted through UsToEur before
            ' multiplying. Otherwise the text is taken as a decimal price, so a size of 10 at 1.85
            ' shows "Payout: 18.5".
            If oddsFormat = "US" Then
                LabelPayoutBet04.Text = "Payout: " & Math.Round(TextBoxBetSizeBet04.Text * UsToEur(Replace(TextBoxOddsBet04.Text, "+", "")), 2)
            Else
                LabelPayoutBet04.Text = "Payout: " & Math.Round(TextBoxOddsBet04.Text * TextBoxBetSizeBet04.Text, 2)
            End If

            ' The file is read again right before the write, so any other column changed since the
            ' window opened is kept.
            importTextFile(thPath & "user\betSlip.txt", False)
            ' The copy has the same bounds as the loaded array. Only row 3 (the fourth bet),
            ' column 10 (the stake), is replaced.
            Dim arrTmp(UBound(dataArray, 1), UBound(dataArray, 2)) As Object
            For i = 0 To UBound(dataArray, 1)
                For j = 0 To UBound(dataArray, 2)
                    If i = 3 And j = 10 Then
                        arrTmp(i, j) = TextBoxBetSizeBet04.Text
                    Else
                        arrTmp(i, j) = dataArray(i, j)
                    End If
                Next j
            Next i
            writeArrayToFile(thPath & "user\betSlip.txt", arrTmp, False)

        Catch
            TextBoxBetSizeBet04.Text = selectedBetBetSize
        End Try

    End Sub

    Private Sub TextBoxBetSizeBet05_MouseEnter(sender As Object, e As EventArgs) Handles TextBoxBetSizeBet05.MouseEnter
        ' Saves the current text before editing starts, so the matching MouseLeave handler can put
        ' it back if the new value is rejected.
        selectedBetBetSize = TextBoxBetSizeBet05.Text
    End Sub

    ''' <summary>
    ''' Same steps as the fourth-row handler, but writes to row 4, column 10, for the fifth bet.
    ''' </summary>
    Private Sub TextBoxBetSizeBet05_MouseLeave(sender As Object, e As EventArgs) Handles TextBoxBetSizeBet05.MouseLeave

        Try

            TextBoxBetSizeBet05.Text = Replace(TextBoxBetSizeBet05.Text, ",", ds)
            TextBoxBetSizeBet05.Text = Replace(TextBoxBetSizeBet05.Text, ".", ds)

            If Not IsNumeric(TextBoxBetSizeBet05.Text) Then
                TextBoxBetSizeBet05.Text = selectedBetBetSize
                Exit Sub
            ElseIf IsNumeric(TextBoxBetSizeBet05.Text) AndAlso TextBoxBetSizeBet05.Text <= 0 Then
                TextBoxBetSizeBet05.Text = selectedBetBetSize
                Exit Sub
            End If

            TextBoxBetSizeBet05.Text = Math.Round(CDbl(TextBoxBetSizeBet05.Text), 2)

            If oddsFormat = "US" Then
                LabelPayoutBet05.Text = "Payout: " & Math.Round(TextBoxBetSizeBet05.Text * UsToEur(Replace(TextBoxOddsBet05.Text, "+", "")), 2)
            Else
                LabelPayoutBet05.Text = "Payout: " & Math.Round(TextBoxOddsBet05.Text * TextBoxBetSizeBet05.Text, 2)
            End If

            importTextFile(thPath & "user\betSlip.txt", False)
            Dim arrTmp(UBound(dataArray, 1), UBound(dataArray, 2)) As Object
            For i = 0 To UBound(dataArray, 1)
                For j = 0 To UBound(dataArray, 2)
                    If i = 4 And j = 10 Then
                        arrTmp(i, j) = TextBoxBetSizeBet05.Text
                    Else
                        arrTmp(i, j) = dataArray(i, j)
                    End If
                Next j
            Next i
            writeArrayToFile(thPath & "user\betSlip.txt", arrTmp, False)

        Catch
            TextBoxBetSizeBet05.Text = selectedBetBetSize
        End Try

    End Sub

    ''' <summary>
    ''' Each delete icon passes its 1-based row number to delBet, between startMacro and endMacro.
    ''' </summary>
    Private Sub PictureBoxDelBet01_Click(sender As Object, e As EventArgs) Handles PictureBoxDelBet01.Click
        startMacro()
        delBet(1)
        endMacro()
    End Sub

    Private Sub PictureBoxDelBet02_Click(sender As Object, e As EventArgs) Handles PictureBoxDelBet02.Click
        startMacro()
        delBet(2)
        endMacro()
    End Sub
    Private Sub PictureBoxDelBet03_Click(sender As Object, e As EventArgs) Handles PictureBoxDelBet03.Click
        startMacro()
        delBet(3)
        endMacro()
    End Sub

    Private Sub PictureBoxDelBet04_Click(sender As Object, e As EventArgs) Handles PictureBoxDelBet04.Click
        startMacro()
        delBet(4)
        endMacro()
    End Sub

    Private Sub PictureBoxDelBet05_Click(sender As Object, e As EventArgs) Handles PictureBoxDelBet05.Click
        startMacro()
        delBet(5)
        endMacro()
    End Sub

    ''' <summary>
    ''' betNr is 1-based and maps to array row betNr - 1. Nothing happens if the slip file is
    ''' missing.
    ''' </summary>
    Private Sub delBet(ByVal betNr As Integer)

        Dim m As Integer = 0

        If fExists(thPath & "user\betSlip.txt") = True Then
            importTextFile(thPath & "user\betSlip.txt", False)
            ' With two or more rows, the chosen row is left out and the rest move up. For example,
            ' with three rows and betNr = 2, source rows 0 and 2 become rows 0 and 1.
            If UBound(dataArray, 1) > 0 Then
                ' Only columns 0 to 12 are copied, so the slip is expected to have exactly 13
                ' columns.
                Dim arrTmp(UBound(dataArray, 1) - 1, 12)
                For i = 0 To UBound(dataArray, 1)
                    If Not i = betNr - 1 Then
                        For j = 0 To 12
                            arrTmp(m, j) = dataArray(i, j)
                        Next j
                        ' m counts the rows already written, so the kept rows close the gap left
                        ' by the removed one.
                        m += 1
                    End If
                Next i
                writeArrayToFile(thPath & "user\betSlip.txt", arrTmp, False)
                ' The window is closed and the default instance shown again after the write, so it
                ' is redrawn from the shortened file.
                Me.Close()
                My.Forms.FormBetSlip.Show()
            Else
                My.Computer.FileSystem.DeleteFile(thPath & "user\betSlip.txt")
                Me.Close()
                ' The slip is now empty, so its label on the main form is hidden.
                FormMain.LabelBetSlip.Visible = False
                Application.DoEvents()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Checking the box ties the first row's odds to pinGetOdds. Unchecking it gives control of the
    ''' odds back to the user. Either way, column 11 of the row in the file records the choice as
    ''' "yes" or "no".
    ''' </summary>
    Private Sub CheckBoxPinnacleBet01_Click(sender As Object, e As EventArgs) Handles CheckBoxPinnacleBet01.Click

        Dim betNr As Integer = 1

        If CheckBoxPinnacleBet01.Checked Then
            ' A return of zero is taken as "no price available". The box is unchecked again and
            ' nothing is written.
            If pinGetOdds(betNr - 1) = 0 Then
                CheckBoxPinnacleBet01.Checked = False
                showMsgBox("warning.png", "Event not available on Pinnacle.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2 - 18), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2 + 48))
            Else
                ' The odds box is locked while live odds are on, so typed odds cannot overwrite
                ' the fetched price.
                TextBoxOddsBet01.Enabled = False
                LabelPinnacleBet01.BackColor = Color.Navy
                LabelPinnacleBet01.ForeColor = Color.Orange

                If fExists(thPath & "user\betSlip.txt") = True Then
                    importTextFile(thPath & "user\betSlip.txt", False)
                    Dim arrData As Object = dataArray

                    ' The copy keeps every row and column 0 to 12. Only row betNr - 1 is changed.
                    Dim arrTmp(UBound(arrData, 1), 12)
                    For i = 0 To UBound(arrData, 1)
                        If Not i = betNr - 1 Then
                            For j = 0 To 12
                                arrTmp(i, j) = arrData(i, j)
                            Next j
                        Else
                            For j = 0 To 12
                                If j = 11 Then
                                    arrTmp(i, j) = "yes"
                                ElseIf j = 7 Then
                                    If Not pinGetOdds(betNr - 1) = 0 Then
                                        ' The stored odds are compared with the fetched price
                                        ' rounded to a whole number. Any difference shows a
                                        ' warning, and the new value is stored anyway.
                                        If Not arrData(i, j) = Math.Round(CDbl(pinGetOdds(betNr - 1)), 0) Then
                                            showMsgBox("warning.png", "Odds changed.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2 - 18), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2 + 48))
                                        End If
                                        ' Column 7 stores the price in US form as a whole number,
                                        ' whatever display format is chosen.
                                        arrTmp(i, j) = Math.Round(CDbl(pinGetOdds(betNr - 1)), 0)
                                        ' US display adds "+" to positive prices, so a stored 150
                                        ' shows as "+150" and -120 stays "-120". Other formats
                                        ' show UsToEur of the stored value to three decimals.
                                        If oddsFormat = "US" Then
                                            If CDbl(arrTmp(i, j)) > 0 Then
                                                TextBoxOddsBet01.Text = "+" & arrTmp(i, j)
                                            Else
                                                TextBoxOddsBet01.Text = arrTmp(i, j)
                                            End If
                                        Else
                                            TextBoxOddsBet01.Text = Format(UsToEur(arrTmp(i, j)), "0.000")
                                        End If
                                    End If
                                    ' The payout is only recalculated when the size box is
                                    ' numeric. It uses the odds text just set, and strips the "+"
                                    ' again before the US conversion.
                                    If IsNumeric(TextBoxBetSizeBet01.Text) AndAlso oddsFormat = "US" Then
                                        LabelPayoutBet01.Text = "Payout: " & Math.Round(TextBoxBetSizeBet01.Text * UsToEur(Replace(TextBoxOddsBet01.Text, "+", "")), 2)
                                    ElseIf IsNumeric(TextBoxBetSizeBet01.Text) Then
                                        LabelPayoutBet01.Text = "Payout: " & Math.Round(TextBoxOddsBet01.Text * TextBoxBetSizeBet01.Text, 2)
                                    End If
                                    ' Lets pending window messages run, so the new odds, payout
                                    ' and any warning are drawn before the file is written.
                                    Application.DoEvents()
                                Else
                                    arrTmp(i, j) = arrData(i, j)
                                End If
                            Next j
                        End If
                    Next i
                    writeArrayToFile(thPath & "user\betSlip.txt", arrTmp, False)
                End If
            End If
        Else
            ' Unchecking re-enables manual odds and restores the grey label colours. The stored
            ' odds in column 7 are left as they are.
            TextBoxOddsBet01.Enabled = True
            LabelPinnacleBet01.BackColor = Color.FromArgb(255, 224, 224, 224)
            LabelPinnacleBet01.ForeColor = Color.Silver

            If fExists(thPath & "user\betSlip.txt") = True Then
                importTextFile(thPath & "user\betSlip.txt", False)
                Dim arrData As Object = dataArray

                Dim arrTmp(UBound(arrData, 1), 12)
                For i = 0 To UBound(arrData, 1)
                    If Not i = betNr - 1 Then
                        For j = 0 To 12
                            arrTmp(i, j) = arrData(i, j)
                        Next j
                    Else
                        For j = 0 To 12
                            If j = 11 Then
                                arrTmp(i, j) = "no"
                            Else
                                arrTmp(i, j) = arrData(i, j)
                            End If
                        Next j
                    End If
                Next i
                writeArrayToFile(thPath & "user\betSlip.txt", arrTmp, False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same steps as the first-row handler, applied to the second row (array row 1) and its
    ''' controls.
    ''' </summary>
    Private Sub CheckBoxPinnacleBet02_Click(sender As Object, e As EventArgs) Handles CheckBoxPinnacleBet02.Click

        Dim betNr As Integer = 2

        If CheckBoxPinnacleBet02.Checked Then
            ' A zero price unchecks the box and shows the same "not available" warning, leaving
            ' the file untouched.
            If pinGetOdds(betNr - 1) = 0 Then
                CheckBoxPinnacleBet02.Checked = False
                showMsgBox("warning.png", "Event not available on Pinnacle.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2 - 18), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2 + 48))
            Else
                TextBoxOddsBet02.Enabled = False
                LabelPinnacleBet02.BackColor = Color.Navy
                LabelPinnacleBet02.ForeColor = Color.Orange

                If fExists(thPath & "user\betSlip.txt") = True Then
                    importTextFile(thPath & "user\betSlip.txt", False)
                    Dim arrData As Object = dataArray

                    Dim arrTmp(UBound(arrData, 1), 12)
                    For i = 0 To UBound(arrData, 1)
                        If Not i = betNr - 1 Then
                            For j = 0 To 12
                                arrTmp(i, j) = arrData(i, j)
                            Next j
                        Else
                            For j = 0 To 12
                                If j = 11 Then
                                    arrTmp(i, j) = "yes"
                                ElseIf j = 7 Then
                                    ' The stored odds are replaced by the rounded live price, with
                                    ' a warning if they differ, as in the first-row handler.
                                    If Not pinGetOdds(betNr - 1) = 0 Then
                                        If Not arrData(i, j) = Math.Round(CDbl(pinGetOdds(betNr - 1)), 0) Then
                                            showMsgBox("warning.png", "Odds changed.", False, "Ok", "Cancel", CInt(Me.Left + Me.Width / 2 - FormMsgBox.Width / 2 - 18), CInt(Me.Top + Me.Height / 2 - FormMsgBox.Height / 2 + 48))
                                        End If
                                        arrTmp(i, j) = Math.Round(CDbl(pinGetOdds(betNr - 1)), 0)
                                        If oddsFormat = "US" Then
                                            If CDbl(arrTmp(i, j)) > 0 Then
                                                TextBoxOddsBet02.Text = "+" & arrTmp(i, j)
                                            Else
                                                TextBoxOddsBet02.Text = arrTmp(i, j)
                                            End If
                                        Else
                                            TextBoxOddsBet02.Text = Format(UsToEur(arrTmp(i, j)), "0.000")
                                        End If
                                    End If
                                    If IsNumeric(TextBoxBetSizeBet02.Text) AndAlso oddsFormat = "US" Then
                                        LabelPayoutBet02.Text = "Payout: " & Math.Round(TextBoxBetSizeBet02.Text * UsToEur(Replace(TextBoxOddsBet02.Text, "+", "")), 2)
                                    ElseIf IsNumeric(TextBoxBetSizeBet02.Text) Then
                                        LabelPayoutBet02.Text = "Payout: " & Math.Round(TextBoxOddsBet02.Text * TextBoxBetSizeBet02.Text, 2)
                                    End If
                                    Application.DoEvents()
                                Else
                                    arrTmp(i, j) = arrData(i, j)
                                End If
                            Next j
                        End If
                    Next i
                    ' The whole slip is written back, with row 1 now flagged "yes" and holding the
                    ' fetched odds.
                    writeArrayToFile(thPath & "user\betSlip.txt", arrTmp, False)
                End If
            End If
        Else
            TextBoxOddsBet02.Enabled = True
            LabelPinnacleBet02.BackColor = Color.FromArgb(255, 224, 224, 224)
            LabelPinnacleBet02.ForeColor = Color.Silver

            If fExists(thPath & "user\betSlip.txt") = True Then
                importTextFile(thPath & "user\betSlip.txt", False)
                Dim arrData As Object = dataArray

                Dim arrTmp(UBound(arrData, 1), 12)
                For i = 0 To UBound(arrData, 1)
                    If Not i = betNr - 1 Then
                        For j = 0 To 12
                            arrTmp(i, j) = arrData(i, j)
                        Next j
                    Else
                        For j = 0 To 12
                            If j = 11 Then
                                ' Clearing the flag only changes column 11. The last fetched odds
                                ' stay in the file.
                                arrTmp(i, j) = "no"
                            Else
                                arrTmp(i, j) = arrData(i, j)
                            End If
                        Next j
                    End If
                Next i
                writeArrayToFile(thPath & "user\betSlip.txt", arrTmp, False)
            End If
        End If

    End Sub

End Class
