' Keeps the bet slip's odds and stake boxes valid and mirrors each accepted edit into the
' betSlip.txt file under thPath. Each box's MouseEnter handler saves its current text in
' selectedBetOdds or selectedBetBetSize. The matching MouseLeave handler falls back to that saved
' text whenever the new entry is refused or a step throws, so a leave only makes sense after an
' enter on the same box. An accepted entry is normalised and rounded, used to refresh that bet's
' payout label, and written into the row whose index is the bet number minus one. Odds go to
' column 7, with column 9 recomputed from them, and stakes go to column 10. The file is reloaded
' with importTextFile before every write, and all rows are copied over so other bets stay as
' loaded.
Imports System.Math
Partial Public Class FormBetSlip
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates and reformats the odds typed for the fourth bet, then stores them in row 3 of the
    ''' slip file; a refused entry leaves the file untouched.
    ''' </summary>
    Private Sub TextBoxOddsBet04_MouseLeave(sender As Object, e As EventArgs) Handles TextBoxOddsBet04.MouseLeave

        Try
            ' Both ',' and '.' are turned into ds, so either separator typed is read the same way
            ' by IsNumeric and CDbl below.
            TextBoxOddsBet04.Text = Replace(TextBoxOddsBet04.Text, ",", ds)
            TextBoxOddsBet04.Text = Replace(TextBoxOddsBet04.Text, ".", ds)
            ' Text that is not a number is replaced by the value saved on MouseEnter, and nothing
            ' is written.
            If IsNumeric(TextBoxOddsBet04.Text) = False Then
                TextBoxOddsBet04.Text = selectedBetOdds
                Exit Sub
            ElseIf IsNumeric(TextBoxOddsBet04.Text) = True And oddsFormat = "US" Then
                ' US odds strictly between -100 and 100 are refused; the '+' is stripped first, so
                ' '+50' fails while '+100' and '-100' pass.
                If CDbl((Replace(TextBoxOddsBet04.Text, "+", ""))) < 100 And CDbl((Replace(TextBoxOddsBet04.Text, "+", ""))) > -100 Then
                    TextBoxOddsBet04.Text = selectedBetOdds
                    Exit Sub
                End If
            ElseIf IsNumeric(TextBoxOddsBet04.Text) = True And oddsFormat <> "US" Then
                ' The string is compared to 1 through late-bound conversion, so decimal odds below
                ' 1, such as 0.5, are refused and exactly 1 passes.
                If TextBoxOddsBet04.Text < 1 Then
                    TextBoxOddsBet04.Text = selectedBetOdds
                    Exit Sub
                End If
            End If
            If oddsFormat = "US" Then
                ' Positive US odds are rounded to a whole number and given a leading '+', so
                ' '150.4' shows as '+150'. Zero cannot reach here, and negatives such as '-110.6'
                ' become '-111' with no sign added.
                If IsNumeric(TextBoxOddsBet04.Text) = True AndAlso CInt(TextBoxOddsBet04.Text) > 0 Then
                    TextBoxOddsBet04.Text = Round(CDbl(TextBoxOddsBet04.Text), 0)
                    TextBoxOddsBet04.Text = Replace(TextBoxOddsBet04.Text, "+", "")
                    TextBoxOddsBet04.Text = "+" & TextBoxOddsBet04.Text
                Else
                    TextBoxOddsBet04.Text = Round(CDbl(TextBoxOddsBet04.Text), 0)
                End If
            Else
                ' Decimal odds keep three places, so 2.5 is shown as 2.500.
                TextBoxOddsBet04.Text = Format(Round(CDbl(TextBoxOddsBet04.Text), 3), "0.000")
            End If

            ' The loop below reads dataArray right after this call, so it relies on importTextFile
            ' having loaded the current slip rows into it.
            importTextFile(thPath & "user\betSlip.txt", False)
            ' tempArray copies dataArray's bounds so the written file keeps the same number of
            ' rows and columns.
            Dim tempArray(UBound(dataArray, 1), UBound(dataArray, 2)) As Object
            For i As Integer = 0 To UBound(dataArray, 1)
                For j As Integer = 0 To UBound(dataArray, 2)
                    ' Column 7 of the edited row always receives US odds without a '+': US input
                    ' is stored as rounded, and decimal input goes through EurToUs and is rounded
                    ' to a whole number.
                    If i = 3 And j = 7 Then
                        If oddsFormat = "US" Then
                            tempArray(i, j) = Replace(TextBoxOddsBet04.Text, "+", "")
                        Else
                            tempArray(i, j) = Round(EurToUs(CDbl(TextBoxOddsBet04.Text)), 0)
                        End If
                        ' Column 9 is UsToEur of the new column 7 value divided by the reciprocal
                        ' of column 8, which equals multiplying by column 8. If UsToEur returns
                        ' 2.5 and column 8 holds 4, column 9 becomes 2.5 / 0.25 = 10. Because the
                        ' division is done in Double, a zero in column 8 gives an infinite divisor
                        ' and a result of 0 instead of an error.
                        tempArray(i, 9) = Round(UsToEur(CDbl(tempArray(i, j))) / (1.0 / CDbl(dataArray(i, 8))), 2)
                    ElseIf Not (i = 3 And j = 9) Then
                        tempArray(i, j) = dataArray(i, j)
                    End If
                Next
            Next

            ' The payout uses the same bet's stake box, and US odds are converted with UsToEur
            ' first; a stake of 10 at decimal odds 2.500 shows 'Payout: 25'.
            If oddsFormat = "US" Then
                LabelPayoutBet04.Text = "Payout: " & Round(CDbl(TextBoxBetSizeBet04.Text) * UsToEur(CDbl(Replace(TextBoxOddsBet04.Text, "+", ""))), 2)
            Else
                LabelPayoutBet04.Text = "Payout: " & Round(CDbl(TextBoxOddsBet04.Text) * CDbl(TextBoxBetSizeBet04.Text), 2)
            End If
            ' The whole grid is written back, so every other row and column keeps what
            ' importTextFile loaded.
            writeArrayToFile(thPath & "user\betSlip.txt", tempArray, False)

        Catch
            ' Any failure, including a failed read or write of the file, restores the text
            ' captured on MouseEnter, in decimal format with three places.
            If oddsFormat = "US" Then
                TextBoxOddsBet04.Text = selectedBetOdds
            Else
                TextBoxOddsBet04.Text = Format(selectedBetOdds, "0.000")
            End If
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Saves the fifth bet's odds text as the fallback for the MouseLeave handler below.
    ''' </summary>
    Private Sub TextBoxOddsBet05_MouseEnter(sender As Object, e As EventArgs) Handles TextBoxOddsBet05.MouseEnter
        selectedBetOdds = TextBoxOddsBet05.Text
    End Sub

    ''' <summary>
    ''' Same checks, formatting and file update as the fourth bet's handler, but aimed at row 4 and
    ''' at the fifth bet's stake box and payout label.
    ''' </summary>
    Private Sub TextBoxOddsBet05_MouseLeave(sender As Object, e As EventArgs) Handles TextBoxOddsBet05.MouseLeave

        Try
            TextBoxOddsBet05.Text = Replace(TextBoxOddsBet05.Text, ",", ds)
            TextBoxOddsBet05.Text = Replace(TextBoxOddsBet05.Text, ".", ds)
            If IsNumeric(TextBoxOddsBet05.Text) = False Then
                TextBoxOddsBet05.Text = selectedBetOdds
                Exit Sub
            ElseIf IsNumeric(TextBoxOddsBet05.Text) = True And oddsFormat = "US" Then
                If CDbl((Replace(TextBoxOddsBet05.Text, "+", ""))) < 100 And CDbl((Replace(TextBoxOddsBet05.Text, "+", ""))) > -100 Then
                    TextBoxOddsBet05.Text = selectedBetOdds
                    Exit Sub
                End If
            ElseIf IsNumeric(TextBoxOddsBet05.Text) = True And oddsFormat <> "US" Then
                If TextBoxOddsBet05.Text < 1 Then
                    TextBoxOddsBet05.Text = selectedBetOdds
                    Exit Sub
                End If
            End If
            If oddsFormat = "US" Then
                If IsNumeric(TextBoxOddsBet05.Text) = True AndAlso CInt(TextBoxOddsBet05.Text) > 0 Then
                    TextBoxOddsBet05.Text = Round(CDbl(TextBoxOddsBet05.Text), 0)
                    TextBoxOddsBet05.Text = Replace(TextBoxOddsBet05.Text, "+", "")
                    TextBoxOddsBet05.Text = "+" & TextBoxOddsBet05.Text
                Else
                    TextBoxOddsBet05.Text = Round(CDbl(TextBoxOddsBet05.Text), 0)
                End If
            Else
                TextBoxOddsBet05.Text = Format(Round(CDbl(TextBoxOddsBet05.Text), 3), "0.000")
            End If

            importTextFile(thPath & "user\betSlip.txt", False)
            Dim tempArray(UBound(dataArray, 1), UBound(dataArray, 2)) As Object
            For i As Integer = 0 To UBound(dataArray, 1)
                For j As Integer = 0 To UBound(dataArray, 2)
                    ' Row 4 here must match the fifth bet; any other index would overwrite another
                    ' bet's odds.
                    If i = 4 And j = 7 Then
                        If oddsFormat = "US" Then
                            tempArray(i, j) = Replace(TextBoxOddsBet05.Text, "+", "")
                        Else
                            tempArray(i, j) = Round(EurToUs(CDbl(TextBoxOddsBet05.Text)), 0)
                        End If
                        ' As for the fourth bet, column 9 is derived from the new column 7 and the
                        ' row's column 8.
                        tempArray(i, 9) = Round(UsToEur(CDbl(tempArray(i, j))) / (1.0 / CDbl(dataArray(i, 8))), 2)
                    ElseIf Not (i = 4 And j = 9) Then
                        tempArray(i, j) = dataArray(i, j)
                    End If
                Next
            Next

            If oddsFormat = "US" Then
                LabelPayoutBet05.Text = "Payout: " & Round(CDbl(TextBoxBetSizeBet05.Text) * UsToEur(CDbl(Replace(TextBoxOddsBet05.Text, "+", ""))), 2)
            Else
                LabelPayoutBet05.Text = "Payout: " & Round(CDbl(TextBoxOddsBet05.Text) * CDbl(TextBoxBetSizeBet05.Text), 2)
            End If
            writeArrayToFile(thPath & "user\betSlip.txt", tempArray, False)

        Catch
            ' Fallback on any thrown error, identical to the fourth bet's handler.
            If oddsFormat = "US" Then
                TextBoxOddsBet05.Text = selectedBetOdds
            Else
                TextBoxOddsBet05.Text = Format(selectedBetOdds, "0.000")
            End If
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Saves the first bet's stake text so MouseLeave can restore it when the new stake is refused.
    ''' </summary>
    Private Sub TextBoxBetSizeBet01_MouseEnter(sender As Object, e As EventArgs) Handles TextBoxBetSizeBet01.MouseEnter
        selectedBetBetSize = TextBoxBetSizeBet01.Text
    End Sub

    ''' <summary>
    ''' Validates the first bet's stake, refreshes its payout and stores the stake in row 0, column
    ''' 10 of the slip file.
    ''' </summary>
    Private Sub TextBoxBetSizeBet01_MouseLeave(sender As Object, e As EventArgs) Handles TextBoxBetSizeBet01.MouseLeave
        Try
            TextBoxBetSizeBet01.Text = Replace(TextBoxBetSizeBet01.Text, ",", ds)
            TextBoxBetSizeBet01.Text = Replace(TextBoxBetSizeBet01.Text, ".", ds)
            If IsNumeric(TextBoxBetSizeBet01.Text) = False Then
                TextBoxBetSizeBet01.Text = selectedBetBetSize
                Exit Sub
            End If
            ' A zero or negative stake, such as '0' or '-5', is refused through a late-bound
            ' comparison of the text with 0.
            If IsNumeric(TextBoxBetSizeBet01.Text) = True AndAlso TextBoxBetSizeBet01.Text <= 0 Then
                TextBoxBetSizeBet01.Text = selectedBetBetSize
                Exit Sub
            End If
            ' Stakes are rounded to two places, so 12.3456 becomes 12.35.
            TextBoxBetSizeBet01.Text = Round(CDbl(TextBoxBetSizeBet01.Text), 2)

            If oddsFormat = "US" Then
                ' The payout is recomputed here, before the file is read, from the stake just
                ' rounded and the first bet's current odds text, with any '+' removed for CDbl.
                LabelPayoutBet01.Text = "Payout: " & Round(CDbl(TextBoxBetSizeBet01.Text) * UsToEur(CDbl(Replace(TextBoxOddsBet01.Text, "+", ""))), 2)
            Else
                LabelPayoutBet01.Text = "Payout: " & Round(CDbl(TextBoxOddsBet01.Text) * CDbl(TextBoxBetSizeBet01.Text), 2)
            End If

            importTextFile(thPath & "user\betSlip.txt", False)
            Dim tempArray(UBound(dataArray, 1), UBound(dataArray, 2)) As Object
            For i As Integer = 0 To UBound(dataArray, 1)
                For j As Integer = 0 To UBound(dataArray, 2)
                    ' Only the stake cell is replaced; unlike the odds handlers, no other column
                    ' is derived from it.
                    If i = 0 And j = 10 Then
                        tempArray(i, j) = TextBoxBetSizeBet01.Text
                    Else
                        tempArray(i, j) = dataArray(i, j)
                    End If
                Next
            Next

            ' Writing the whole grid back leaves the odds columns and every other bet as loaded.
            writeArrayToFile(thPath & "user\betSlip.txt", tempArray, False)
        Catch
            ' A failed conversion or file step restores the saved stake; the payout label may
            ' already hold the value computed above.
            TextBoxBetSizeBet01.Text = selectedBetBetSize
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Fallback for the second bet's stake.
    ''' </summary>
    Private Sub TextBoxBetSizeBet02_MouseEnter(sender As Object, e As EventArgs) Handles TextBoxBetSizeBet02.MouseEnter
        selectedBetBetSize = TextBoxBetSizeBet02.Text
    End Sub

    ''' <summary>
    ''' Same stake checks as the first bet, writing to row 1, column 10 and refreshing the second
    ''' payout label.
    ''' </summary>
    Private Sub TextBoxBetSizeBet02_MouseLeave(sender As Object, e As EventArgs) Handles TextBoxBetSizeBet02.MouseLeave
        Try
            TextBoxBetSizeBet02.Text = Replace(TextBoxBetSizeBet02.Text, ",", ds)
            TextBoxBetSizeBet02.Text = Replace(TextBoxBetSizeBet02.Text, ".", ds)
            If IsNumeric(TextBoxBetSizeBet02.Text) = False Then
                TextBoxBetSizeBet02.Text = selectedBetBetSize
                Exit Sub
            End If
            If IsNumeric(TextBoxBetSizeBet02.Text) = True AndAlso TextBoxBetSizeBet02.Text <= 0 Then
                TextBoxBetSizeBet02.Text = selectedBetBetSize
                Exit Sub
            End If
            TextBoxBetSizeBet02.Text = Round(CDbl(TextBoxBetSizeBet02.Text), 2)

            If oddsFormat = "US" Then
                LabelPayoutBet02.Text = "Payout: " & Round(CDbl(TextBoxBetSizeBet02.Text) * UsToEur(CDbl(Replace(TextBoxOddsBet02.Text, "+", ""))), 2)
            Else
                LabelPayoutBet02.Text = "Payout: " & Round(CDbl(TextBoxOddsBet02.Text) * CDbl(TextBoxBetSizeBet02.Text), 2)
            End If

            importTextFile(thPath & "user\betSlip.txt", False)
            Dim tempArray(UBound(dataArray, 1), UBound(dataArray, 2)) As Object
            For i As Integer = 0 To UBound(dataArray, 1)
                For j As Integer = 0 To UBound(dataArray, 2)
                    If i = 1 And j = 10 Then
                        tempArray(i, j) = TextBoxBetSizeBet02.Text
                    Else
                        tempArray(i, j) = dataArray(i, j)
                    End If
                Next
            Next

            writeArrayToFile(thPath & "user\betSlip.txt", tempArray, False)
        Catch
            TextBoxBetSizeBet02.Text = selectedBetBetSize
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Fallback for the third bet's stake.
    ''' </summary>
    Private Sub TextBoxBetSizeBet03_MouseEnter(sender As Object, e As EventArgs) Handles TextBoxBetSizeBet03.MouseEnter
        selectedBetBetSize = TextBoxBetSizeBet03.Text
    End Sub

    ''' <summary>
    ''' Same stake checks as the first bet, writing to row 2, column 10 and refreshing the third
    ''' payout label.
    ''' </summary>
    Private Sub TextBoxBetSizeBet03_MouseLeave(sender As Object, e As EventArgs) Handles TextBoxBetSizeBet03.MouseLeave
        Try
            TextBoxBetSizeBet03.Text = Replace(TextBoxBetSizeBet03.Text, ",", ds)
            TextBoxBetSizeBet03.Text = Replace(TextBoxBetSizeBet03.Text, ".", ds)
            If IsNumeric(TextBoxBetSizeBet03.Text) = False Then
                TextBoxBetSizeBet03.Text = selectedBetBetSize
                Exit Sub
            End If
            If IsNumeric(TextBoxBetSizeBet03.Text) = True AndAlso TextBoxBetSizeBet03.Text <= 0 Then
                TextBoxBetSizeBet03.Text = selectedBetBetSize
                Exit Sub
            End If
            TextBoxBetSizeBet03.Text = Round(CDbl(TextBoxBetSizeBet03.Text), 2)

            If oddsFormat = "US" Then
                LabelPayoutBet03.Text = "Payout: " & Round(CDbl(TextBoxBetSizeBet03.Text) * UsToEur(CDbl(Replace(TextBoxOddsBet03.Text, "+", ""))), 2)
            Else
                LabelPayoutBet03.Text = "Payout: " & Round(CDbl(TextBoxOddsBet03.Text) * CDbl(TextBoxBetSizeBet03.Text), 2)
            End If

            importTextFile(thPath & "user\betSlip.txt", False)
            Dim tempArray(UBound(dataArray, 1), UBound(dataArray, 2)) As Object
            For i As Integer = 0 To UBound(dataArray, 1)
                For j As Integer = 0 To UBound(dataArray, 2)
                    If i = 2 And j = 10 Then
                        tempArray(i, j) = TextBoxBetSizeBet03.Text
                    Else
                        tempArray(i, j) = dataArray(i, j)
                    End If
                Next
            Next

            writeArrayToFile(thPath & "user\betSlip.txt", tempArray, False)
        Catch
            TextBoxBetSizeBet03.Text = selectedBetBetSize
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Saves the fourth bet's stake text in selectedBetBetSize, the field the stake leave handlers
    ''' restore from.
    ''' </summary>
    Private Sub TextBoxBetSizeBet04_MouseEnter(sender As Object, e As EventArgs) Handles TextBoxBetSizeBet04.MouseEnter
        selectedBetBetSize = TextBoxBetSizeBet04.Text
    End Sub

End Class
