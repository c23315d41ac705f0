' Checks and reformats the odds typed into the bet-slip odds boxes when the pointer leaves them,
' then rewrites that bet's row in the saved bet slip and refreshes its payout label. Each
' MouseEnter handler stores the box's current text in the shared selectedBetOdds, and the
' MouseLeave handlers restore that text whenever input is rejected or any step throws, so a box's
' enter must run before its leave. Each leave handler reloads betSlip.txt with importTextFile,
' reads the result from dataArray, copies it into a new array with only its own row's odds and
' derived column changed, and writes the whole array back with writeArrayToFile. Behaviour depends
' on oddsFormat: "US" means signed whole numbers, and any other value means odds with three
' decimals.
Partial Public Class FormBetSlip
    Inherits System.Windows.Forms.Form

    Private Sub TextBoxOddsBet01_MouseLeave(sender As Object, e As EventArgs) Handles TextBoxOddsBet01.MouseLeave 'print on leaving
        Try
            ' Both comma and period are mapped to ds, so either separator is accepted; an entry
            ' holding both, such as "1,234.5", ends up with two separators, fails IsNumeric and is
            ' reverted.
            TextBoxOddsBet01.Text = Replace(TextBoxOddsBet01.Text, ",", ds)
            TextBoxOddsBet01.Text = Replace(TextBoxOddsBet01.Text, ".", ds)

            ' Three kinds of input are rejected: non-numeric text, US odds strictly between -100
            ' and 100 (such as "50" or "-99"), and other odds below 1. Each one restores the value
            ' saved on mouse enter and exits before the file is touched.
            If Not IsNumeric(TextBoxOddsBet01.Text) Then
                TextBoxOddsBet01.Text = selectedBetOdds
                Exit Sub
            ElseIf IsNumeric(TextBoxOddsBet01.Text) AndAlso oddsFormat = "US" Then
                If CDbl(Replace(TextBoxOddsBet01.Text, "+", "")) < 100 AndAlso CDbl(Replace(TextBoxOddsBet01.Text, "+", "")) > -100 Then
                    TextBoxOddsBet01.Text = selectedBetOdds
                    Exit Sub
                End If
            ElseIf IsNumeric(TextBoxOddsBet01.Text) AndAlso oddsFormat <> "US" Then
                If CDbl(TextBoxOddsBet01.Text) < 1 Then
                    TextBoxOddsBet01.Text = selectedBetOdds
                    Exit Sub
                End If
            End If

            If oddsFormat = "US" Then
                ' Positive US odds are rounded to a whole number and given a leading "+", so
                ' "150.4" becomes "+150". Zero was already rejected, so the else branch only sees
                ' negatives, and "-110.6" rounds to "-111" with no sign added; an entry too large
                ' for CInt throws and is reverted by the catch.
                If IsNumeric(TextBoxOddsBet01.Text) AndAlso CInt(TextBoxOddsBet01.Text) > 0 Then
                    TextBoxOddsBet01.Text = Math.Round(CDbl(TextBoxOddsBet01.Text), 0)
                    TextBoxOddsBet01.Text = Replace(TextBoxOddsBet01.Text, "+", "")
                    TextBoxOddsBet01.Text = "+" & TextBoxOddsBet01.Text
                Else
                    TextBoxOddsBet01.Text = Math.Round(CDbl(TextBoxOddsBet01.Text), 0)
                End If
            Else
                ' Non-US odds are shown to three decimals, so "1.85" becomes "1.850".
                TextBoxOddsBet01.Text = Format(Math.Round(CDbl(TextBoxOddsBet01.Text), 3), "0.000")
            End If

            'save to file
            importTextFile(thPath & "user\betSlip.txt", False)

            ' textToPrint has the same bounds as the freshly loaded dataArray, so every row and
            ' column the file holds is carried over.
            Dim textToPrint(UBound(dataArray, 1), UBound(dataArray, 2)) As Object

            For i As Integer = 0 To UBound(dataArray, 1)
                For j As Integer = 0 To UBound(dataArray, 2)
                    ' Row index 0 is this bet. Column index 7 gets the odds as a whole number
                    ' without "+": in US mode it comes straight from the box, otherwise through
                    ' EurToUs rounded to 0 decimals.
                    If i = (1 - 1) And j = (8 - 1) Then
                        If oddsFormat = "US" Then
                            textToPrint(i, j) = Replace(TextBoxOddsBet01.Text, "+", "")
                        Else
                            textToPrint(i, j) = Math.Round(EurToUs(TextBoxOddsBet01.Text), 0)
                        End If
                        ' Column index 9 is UsToEur of the stored odds divided by the reciprocal
                        ' of column 8, which amounts to multiplying by it, rounded to 2 places. If
                        ' UsToEur gives 2.5 and column 8 holds 10, this stores 25; a column 8 of 0
                        ' gives 1/0 = infinity and so stores 0.
                        textToPrint(i, 10 - 1) = Math.Round(UsToEur(textToPrint(i, j)) / (1 / CDbl(dataArray(i, 9 - 1))), 2)
                    ElseIf i = (1 - 1) And j = (10 - 1) Then
                    Else
                        ' Everything else is copied unchanged, including other bets' rows. This
                        ' row's column 9 is skipped by the empty branch above, so the value
                        ' written while j was 7 is not overwritten when j reaches 9.
                        textToPrint(i, j) = dataArray(i, j)
                    End If
                Next
            Next

            'update bet payout
            If oddsFormat = "US" Then
                ' The US payout is the bet size times UsToEur of the unsigned odds, rounded to 2
                ' places; a non-numeric bet size throws, and the catch reverts the odds box.
                LabelPayoutBet01.Text = "Payout: " & Math.Round(CDbl(TextBoxBetSizeBet01.Text) * UsToEur(Replace(TextBoxOddsBet01.Text, "+", "")), 2)
            Else
                ' Both strings are multiplied through implicit numeric conversion, so "1.850" with
                ' a bet size of "20" gives 37.
                LabelPayoutBet01.Text = "Payout: " & Math.Round(TextBoxOddsBet01.Text * TextBoxBetSizeBet01.Text, 2)
            End If
            ' The rebuilt array is written back whole, and only this bet's row differs from what
            ' was read.
            writeArrayToFile(thPath & "user\betSlip.txt", textToPrint, False)

        Catch
            ' Any exception, such as a file error or a bad bet size, lands here and restores the
            ' saved text; outside US mode it is shown again to three decimals.
            If oddsFormat = "US" Then
                TextBoxOddsBet01.Text = selectedBetOdds
            Else
                TextBoxOddsBet01.Text = Format(selectedBetOdds, "0.000")
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the text from before editing so the leave handler can revert it; selectedBetOdds is
    ''' shared by all boxes, so it holds whichever box was entered last.
    ''' </summary>
    Private Sub TextBoxOddsBet02_MouseEnter(sender As Object, e As EventArgs) Handles TextBoxOddsBet02.MouseEnter
        selectedBetOdds = TextBoxOddsBet02.Text
    End Sub
    ''' <summary>
    ''' Follows the same steps as bet 1's handler, but uses row index 1 and bet 2's size and payout
    ''' controls.
    ''' </summary>
    Private Sub TextBoxOddsBet02_MouseLeave(sender As Object, e As EventArgs) Handles TextBoxOddsBet02.MouseLeave 'print on leaving
        Try
            TextBoxOddsBet02.Text = Replace(TextBoxOddsBet02.Text, ",", ds)
            TextBoxOddsBet02.Text = Replace(TextBoxOddsBet02.Text, ".", ds)

            If Not IsNumeric(TextBoxOddsBet02.Text) Then
                TextBoxOddsBet02.Text = selectedBetOdds
                Exit Sub
            ElseIf IsNumeric(TextBoxOddsBet02.Text) AndAlso oddsFormat = "US" Then
                If CDbl(Replace(TextBoxOddsBet02.Text, "+", "")) < 100 AndAlso CDbl(Replace(TextBoxOddsBet02.Text, "+", "")) > -100 Then
                    TextBoxOddsBet02.Text = selectedBetOdds
                    Exit Sub
                End If
            ElseIf IsNumeric(TextBoxOddsBet02.Text) AndAlso oddsFormat <> "US" Then
                If CDbl(TextBoxOddsBet02.Text) < 1 Then
                    TextBoxOddsBet02.Text = selectedBetOdds
                    Exit Sub
                End If
            End If

            If oddsFormat = "US" Then
                If IsNumeric(TextBoxOddsBet02.Text) AndAlso CInt(TextBoxOddsBet02.Text) > 0 Then
                    TextBoxOddsBet02.Text = Math.Round(CDbl(TextBoxOddsBet02.Text), 0)
                    TextBoxOddsBet02.Text = Replace(TextBoxOddsBet02.Text, "+", "")
                    TextBoxOddsBet02.Text = "+" & TextBoxOddsBet02.Text
                Else
                    TextBoxOddsBet02.Text = Math.Round(CDbl(TextBoxOddsBet02.Text), 0)
                End If
            Else
                TextBoxOddsBet02.Text = Format(Math.Round(CDbl(TextBoxOddsBet02.Text), 3), "0.000")
            End If

            'save to file
            importTextFile(thPath & "user\betSlip.txt", False)

            Dim textToPrint(UBound(dataArray, 1), UBound(dataArray, 2)) As Object

            For i As Integer = 0 To UBound(dataArray, 1)
                For j As Integer = 0 To UBound(dataArray, 2)
                    ' Row index 1 is bet 2: column 7 takes the odds in whole-number form, and
                    ' column 9 is recomputed from them and column 8.
                    If i = (2 - 1) And j = (8 - 1) Then
                        If oddsFormat = "US" Then
                            textToPrint(i, j) = Replace(TextBoxOddsBet02.Text, "+", "")
                        Else
                            textToPrint(i, j) = Math.Round(EurToUs(TextBoxOddsBet02.Text), 0)
                        End If
                        textToPrint(i, 10 - 1) = Math.Round(UsToEur(textToPrint(i, j)) / (1 / CDbl(dataArray(i, 9 - 1))), 2)
                    ElseIf i = (2 - 1) And j = (10 - 1) Then
                    Else
                        ' The empty branch above keeps this copy from overwriting bet 2's freshly
                        ' computed column 9.
                        textToPrint(i, j) = dataArray(i, j)
                    End If
                Next
            Next

            'update bet payout
            If oddsFormat = "US" Then
                LabelPayoutBet02.Text = "Payout: " & Math.Round(CDbl(TextBoxBetSizeBet02.Text) * UsToEur(Replace(TextBoxOddsBet02.Text, "+", "")), 2)
            Else
                LabelPayoutBet02.Text = "Payout: " & Math.Round(TextBoxOddsBet02.Text * TextBoxBetSizeBet02.Text, 2)
            End If
            writeArrayToFile(thPath & "user\betSlip.txt", textToPrint, False)

        Catch
            If oddsFormat = "US" Then
                TextBoxOddsBet02.Text = selectedBetOdds
            Else
                TextBoxOddsBet02.Text = Format(selectedBetOdds, "0.000")
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Saves bet 3's text so a rejected or failed edit can be restored.
    ''' </summary>
    Private Sub TextBoxOddsBet03_MouseEnter(sender As Object, e As EventArgs) Handles TextBoxOddsBet03.MouseEnter
        selectedBetOdds = TextBoxOddsBet03.Text
    End Sub
    ''' <summary>
    ''' Follows the same steps as bet 1's handler, but uses row index 2 and bet 3's size and payout
    ''' controls.
    ''' </summary>
    Private Sub TextBoxOddsBet03_MouseLeave(sender As Object, e As EventArgs) Handles TextBoxOddsBet03.MouseLeave 'print on leaving
        Try
            TextBoxOddsBet03.Text = Replace(TextBoxOddsBet03.Text, ",", ds)
            TextBoxOddsBet03.Text = Replace(TextBoxOddsBet03.Text, ".", ds)

            If Not IsNumeric(TextBoxOddsBet03.Text) Then
                TextBoxOddsBet03.Text = selectedBetOdds
                Exit Sub
            ElseIf IsNumeric(TextBoxOddsBet03.Text) AndAlso oddsFormat = "US" Then
                If CDbl(Replace(TextBoxOddsBet03.Text, "+", "")) < 100 AndAlso CDbl(Replace(TextBoxOddsBet03.Text, "+", "")) > -100 Then
                    TextBoxOddsBet03.Text = selectedBetOdds
                    Exit Sub
                End If
            ElseIf IsNumeric(TextBoxOddsBet03.Text) AndAlso oddsFormat <> "US" Then
                If CDbl(TextBoxOddsBet03.Text) < 1 Then
                    TextBoxOddsBet03.Text = selectedBetOdds
                    Exit Sub
                End If
            End If

            If oddsFormat = "US" Then
                If IsNumeric(TextBoxOddsBet03.Text) AndAlso CInt(TextBoxOddsBet03.Text) > 0 Then
                    TextBoxOddsBet03.Text = Math.Round(CDbl(TextBoxOddsBet03.Text), 0)
                    TextBoxOddsBet03.Text = Replace(TextBoxOddsBet03.Text, "+", "")
                    TextBoxOddsBet03.Text = "+" & TextBoxOddsBet03.Text
                Else
                    TextBoxOddsBet03.Text = Math.Round(CDbl(TextBoxOddsBet03.Text), 0)
                End If
            Else
                TextBoxOddsBet03.Text = Format(Math.Round(CDbl(TextBoxOddsBet03.Text), 3), "0.000")
            End If

            'save to file
            importTextFile(thPath & "user\betSlip.txt", False)

            Dim textToPrint(UBound(dataArray, 1), UBound(dataArray, 2)) As Object

            For i As Integer = 0 To UBound(dataArray, 1)
                For j As Integer = 0 To UBound(dataArray, 2)
                    ' Row index 2 is bet 3, so its column 7 odds and column 9 value are replaced
                    ' here.
                    If i = (3 - 1) And j = (8 - 1) Then
                        If oddsFormat = "US" Then
                            textToPrint(i, j) = Replace(TextBoxOddsBet03.Text, "+", "")
                        Else
                            textToPrint(i, j) = Math.Round(EurToUs(TextBoxOddsBet03.Text), 0)
                        End If
                        textToPrint(i, 10 - 1) = Math.Round(UsToEur(textToPrint(i, j)) / (1 / CDbl(dataArray(i, 9 - 1))), 2)
                    ElseIf i = (3 - 1) And j = (10 - 1) Then
                    Else
                        ' This row's column 9 is skipped so the value set while j was 7 survives.
                        textToPrint(i, j) = dataArray(i, j)
                    End If
                Next
            Next

            'update bet payout
            If oddsFormat = "US" Then
                LabelPayoutBet03.Text = "Payout: " & Math.Round(CDbl(TextBoxBetSizeBet03.Text) * UsToEur(Replace(TextBoxOddsBet03.Text, "+", "")), 2)
            Else
                LabelPayoutBet03.Text = "Payout: " & Math.Round(TextBoxOddsBet03.Text * TextBoxBetSizeBet03.Text, 2)
            End If
            writeArrayToFile(thPath & "user\betSlip.txt", textToPrint, False)

        Catch
            ' On failure bet 3's box gets back its text from mouse enter, formatted to three
            ' decimals unless US odds are in use.
            If oddsFormat = "US" Then
                TextBoxOddsBet03.Text = selectedBetOdds
            Else
                TextBoxOddsBet03.Text = Format(selectedBetOdds, "0.000")
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Saves bet 4's current odds text in the shared selectedBetOdds, replacing whatever an earlier
    ''' box stored.
    ''' </summary>
    Private Sub TextBoxOddsBet04_MouseEnter(sender As Object, e As EventArgs) Handles TextBoxOddsBet04.MouseEnter
        selectedBetOdds = TextBoxOddsBet04.Text
    End Sub

End Class
