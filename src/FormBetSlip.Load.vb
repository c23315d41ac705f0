' Fills a bet slip window, docked to the top right of the screen, from the saved file
' user\betSlip.txt and shows one panel per saved bet. The file is passed to importTextFile, and
' the shared dataArray is then read row by row. Row i fills the panel numbered i + 1 and that
' panel's child controls, which are all found by name. Team codes are swapped for display names
' through desTeams, and the Pinnacle controls follow pinLogin together with field 11. Afterwards
' the form is resized by bet count and FormMain.LabelBetSlip is shown.
Partial Public Class FormBetSlip
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form is first pinned to the right edge, and every direct child of PanelBets whose name
    ''' holds "PanelBet" is hidden, so only the rows read below become visible again; the binary
    ''' InStr match is case-sensitive.
    ''' </summary>
    Private Sub FormBetSlip_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Left = screenSize.width - Width
        Top = 0
        For Each obj As Control In PanelBets.Controls
            If InStr(1, obj.Name, "PanelBet", CompareMethod.Binary) > 0 Then
                obj.Visible = False
            End If
        Next

        Dim desRow, desCol As Integer
        Dim betText1, betTextTemp As String
        Dim mainBet As String

        ' With no file, every bet panel stays hidden, but the width step at the end still reads
        ' whatever dataArray holds.
        If fExists(thPath & "user\betSlip.txt") Then
            importTextFile(thPath & "user\betSlip.txt", False)
            ' Names are built as "0" & (i + 1), so row 0 uses PanelBet01 and row 4 uses
            ' PanelBet05; the Select Case blocks below handle i from 0 to 4.
            For i = 0 To UBound(dataArray, 1)
                ' desRow and desCol locate the teams of fields 2 and 3 in desTeams, and column 1
                ' of those rows gives the names joined with " @ " on the description label.
                desRow = findMatchArr(desTeams, dataArray(i, 2), 0, 0, False)
                desCol = findMatchArr(desTeams, dataArray(i, 3), 0, 0, False)

                PanelBets.Controls("PanelBet0" & i + 1).Visible = True

                ' For a bet that is not a total, field 6 holds the line, and an empty field means
                ' a moneyline. A line with no "-" gets a leading "+", so "1.5" shows "+1.5" while
                ' "-1.5" stays unchanged. Field 5 is the team code that is resolved to its display
                ' name.
                If dataArray(i, 4) <> "TOT" Then
                    If Len(dataArray(i, 6)) > 0 Then
                        If InStr(dataArray(i, 6), "-") > 0 Then
                            betTextTemp = dataArray(i, 6)
                        Else
                            betTextTemp = "+" & dataArray(i, 6)
                        End If
                        mainBet = "Runline"
                    Else
                        betTextTemp = ""
                        mainBet = "Moneyline"
                    End If

                    betText1 = desTeams(findMatchArr(desTeams, dataArray(i, 5), 0, 0, False), 1) & " " & betTextTemp

                    PanelBets.Controls("PanelBet0" & i + 1).Controls("PanelTopBet0" & i + 1).Controls("LabelBet0" & i + 1).Text = betText1
                Else
                    ' Totals keep the raw codes: fields 2, 3, 5 and 6 of "A", "B", "X" and "7.5"
                    ' label the top line "A@B - X 7.5", while the description gets "X 7.5".
                    betText1 = dataArray(i, 5) & " " & dataArray(i, 6)
                    PanelBets.Controls("PanelBet0" & i + 1).Controls("PanelTopBet0" & i + 1).Controls("LabelBet0" & i + 1).Text = dataArray(i, 2) & "@" & dataArray(i, 3) & " - " & dataArray(i, 5) & " " & dataArray(i, 6)
                    mainBet = "Totals"
                End If


                ' Only direct children of the row's panel are visited here; LabelBet sits inside
                ' PanelTopBet, which is why it was reached above by an explicit path.
                For Each obj As Control In PanelBets.Controls("PanelBet0" & i + 1).Controls
                    If obj.Name = "LabelDesBet0" & i + 1 Then
                        ' The description has three lines: the teams, the bet type chosen above,
                        ' and the same bet text as the top label.
                        obj.Text = desTeams(desRow, 1) & " @ " & desTeams(desCol, 1) & vbCrLf & mainBet & vbCrLf & betText1
                    ElseIf obj.Name = "TextBoxOddsBet0" & i + 1 Then
                        ' Non-numeric odds leave the text box unchanged.
                        If IsNumeric(dataArray(i, 7)) Then
                            If oddsFormat = "US" Then
                                ' In US format a positive price gets a "+", so 150 shows "+150"
                                ' and -120 stays "-120". In any other format the price goes
                                ' through UsToEur and shows three decimals.
                                If dataArray(i, 7) > 0 Then
                                    obj.Text = "+" & dataArray(i, 7)
                                Else
                                    obj.Text = dataArray(i, 7)
                                End If
                            Else
                                If IsNumeric(dataArray(i, 7)) Then
                                    obj.Text = Format(UsToEur(dataArray(i, 7)), "0.000")
                                End If
                            End If
                        End If
                    ElseIf obj.Name = "TextBoxBetSizeBet0" & i + 1 Then
                        ' Field 10 must convert with CDbl; it is rounded to two places for the
                        ' stake box.
                        obj.Text = Math.Round(CDbl(dataArray(i, 10)), 2)
                    End If
                    ' The Pinnacle checkbox ends in one of three states. Logged in with "yes"
                    ' gives an enabled, checked box, a locked odds box and a navy/orange label.
                    ' Logged in with "no" gives an enabled, unchecked box, editable odds and a
                    ' grey/silver label. The Select Case sets the matching numbered controls
                    ' directly rather than through obj.
                    If pinLogin AndAlso obj.Name = "CheckBoxPinnacleBet0" & i + 1 AndAlso dataArray(i, 11) = "yes" Then
                        obj.Enabled = True
                        Select Case i
                            Case 0
                                CheckBoxPinnacleBet01.Checked = True
                                TextBoxOddsBet01.Enabled = False
                                LabelPinnacleBet01.BackColor = Color.Navy
                                LabelPinnacleBet01.ForeColor = Color.Orange
                            Case 1
                                CheckBoxPinnacleBet02.Checked = True
                                TextBoxOddsBet02.Enabled = False
                                LabelPinnacleBet02.BackColor = Color.Navy
                                LabelPinnacleBet02.ForeColor = Color.Orange
                            Case 2
                                CheckBoxPinnacleBet03.Checked = True
                                TextBoxOddsBet03.Enabled = False
                                LabelPinnacleBet03.BackColor = Color.Navy
                                LabelPinnacleBet03.ForeColor = Color.Orange
                            Case 3
                                CheckBoxPinnacleBet04.Checked = True
                                TextBoxOddsBet04.Enabled = False
                                LabelPinnacleBet04.BackColor = Color.Navy
                                LabelPinnacleBet04.ForeColor = Color.Orange
                            Case 4
                                CheckBoxPinnacleBet05.Checked = True
                                TextBoxOddsBet05.Enabled = False
                                LabelPinnacleBet05.BackColor = Color.Navy
                                LabelPinnacleBet05.ForeColor = Color.Orange
                        End Select
                    ElseIf pinLogin AndAlso obj.Name = "CheckBoxPinnacleBet0" & i + 1 AndAlso dataArray(i, 11) = "no" Then
                        obj.Enabled = True
                        Select Case i
                            Case 0
                                CheckBoxPinnacleBet01.Checked = False
                                TextBoxOddsBet01.Enabled = True
                                LabelPinnacleBet01.BackColor = Color.FromArgb(255, 224, 224, 224)
                                LabelPinnacleBet01.ForeColor = Color.Silver
                            Case 1
                                CheckBoxPinnacleBet02.Checked = False
                                TextBoxOddsBet02.Enabled = True
                                LabelPinnacleBet02.BackColor = Color.FromArgb(255, 224, 224, 224)
                                LabelPinnacleBet02.ForeColor = Color.Silver
                            Case 2
                                CheckBoxPinnacleBet03.Checked = False
                                TextBoxOddsBet03.Enabled = True
                                LabelPinnacleBet03.BackColor = Color.FromArgb(255, 224, 224, 224)
                                LabelPinnacleBet03.ForeColor = Color.Silver
                            Case 3
                                CheckBoxPinnacleBet04.Checked = False
                                TextBoxOddsBet04.Enabled = True
                                LabelPinnacleBet04.BackColor = Color.FromArgb(255, 224, 224, 224)
                                LabelPinnacleBet04.ForeColor = Color.Silver
                            Case 4
                                CheckBoxPinnacleBet05.Checked = False
                                TextBoxOddsBet05.Enabled = True
                                LabelPinnacleBet05.BackColor = Color.FromArgb(255, 224, 224, 224)
                                LabelPinnacleBet05.ForeColor = Color.Silver
                        End Select
                    ElseIf obj.Name = "CheckBoxPinnacleBet0" & i + 1 Then
                        obj.Enabled = False
                        Select Case i
                            Case 0
                                CheckBoxPinnacleBet01.Checked = False
                                TextBoxOddsBet01.Enabled = True
                                LabelPinnacleBet01.BackColor = Color.FromArgb(255, 224, 224, 224)
                                LabelPinnacleBet01.ForeColor = Color.Silver
                            Case 1
                                CheckBoxPinnacleBet02.Checked = False
                                TextBoxOddsBet02.Enabled = True
                                LabelPinnacleBet02.BackColor = Color.FromArgb(255, 224, 224, 224)
                                LabelPinnacleBet02.ForeColor = Color.Silver
                            Case 2
                                CheckBoxPinnacleBet03.Checked = False
                                TextBoxOddsBet03.Enabled = True
                                LabelPinnacleBet03.BackColor = Color.FromArgb(255, 224, 224, 224)
                                LabelPinnacleBet03.ForeColor = Color.Silver
                            Case 3
                                CheckBoxPinnacleBet04.Checked = False
                                TextBoxOddsBet04.Enabled = True
                                LabelPinnacleBet04.BackColor = Color.FromArgb(255, 224, 224, 224)
                                LabelPinnacleBet04.ForeColor = Color.Silver
                            Case 4
                                CheckBoxPinnacleBet05.Checked = False
                                TextBoxOddsBet05.Enabled = True
                                LabelPinnacleBet05.BackColor = Color.FromArgb(255, 224, 224, 224)
                                LabelPinnacleBet05.ForeColor = Color.Silver
                        End Select
                    End If
                Next
            Next

            ' Payout is set for all five slots, hidden ones included; when a slot's text does not
            ' convert, that statement is skipped and its label keeps its old text.
            On Error Resume Next
            ' US odds have their "+" removed and go through UsToEur before being multiplied by the
            ' stake, so the payout uses the same conversion as the non-US display of the odds.
            If oddsFormat = "US" Then
                LabelPayoutBet01.Text = "Payout: " & Math.Round(TextBoxBetSizeBet01.Text * UsToEur(Replace(TextBoxOddsBet01.Text, "+", "")), 2)
                LabelPayoutBet02.Text = "Payout: " & Math.Round(TextBoxBetSizeBet02.Text * UsToEur(Replace(TextBoxOddsBet02.Text, "+", "")), 2)
                LabelPayoutBet03.Text = "Payout: " & Math.Round(TextBoxBetSizeBet03.Text * UsToEur(Replace(TextBoxOddsBet03.Text, "+", "")), 2)
                LabelPayoutBet04.Text = "Payout: " & Math.Round(TextBoxBetSizeBet04.Text * UsToEur(Replace(TextBoxOddsBet04.Text, "+", "")), 2)
                LabelPayoutBet05.Text = "Payout: " & Math.Round(TextBoxBetSizeBet05.Text * UsToEur(Replace(TextBoxOddsBet05.Text, "+", "")), 2)
            Else
                ' The odds box already holds the converted value here: odds 2.500 and stake 10
                ' give "Payout: 25".
                LabelPayoutBet01.Text = "Payout: " & Math.Round(TextBoxOddsBet01.Text * TextBoxBetSizeBet01.Text, 2)
                LabelPayoutBet02.Text = "Payout: " & Math.Round(TextBoxOddsBet02.Text * TextBoxBetSizeBet02.Text, 2)
                LabelPayoutBet03.Text = "Payout: " & Math.Round(TextBoxOddsBet03.Text * TextBoxBetSizeBet03.Text, 2)
                LabelPayoutBet04.Text = "Payout: " & Math.Round(TextBoxOddsBet04.Text * TextBoxBetSizeBet04.Text, 2)
                LabelPayoutBet05.Text = "Payout: " & Math.Round(TextBoxOddsBet05.Text * TextBoxBetSizeBet05.Text, 2)
            End If

            ' Normal error handling is restored so that failures in the resizing below raise
            ' again.
            On Error GoTo 0
        End If
        ' Indices 0 to 2, so up to three bets, get the narrow width and four or more the wider
        ' one, both scaled like the controls by the form's auto-scale factor: the current font
        ' width over the designer's 6 (AutoScaleDimensions, which the scaling has since replaced).
        ' Left is recomputed because the width changed after the first placement, and the +4 puts
        ' the form 4 pixels past the right screen edge.
        If UBound(dataArray, 1) < 3 Then
            Width = 290 * CurrentAutoScaleDimensions.Width / 6
            Left = screenSize.width - Width + 4
        Else
            Width = 311 * CurrentAutoScaleDimensions.Width / 6
            Left = screenSize.width - Width + 4
        End If

        ' The bet slip indicator on the main form is turned on once this form has loaded, whether
        ' or not a file was found.
        FormMain.LabelBetSlip.Visible = True
    End Sub

    ''' <summary>
    ''' Only slot 1's odds box records its text into selectedBetOdds, as the pointer enters it.
    ''' </summary>
    Private Sub TextBoxOddsBet01_MouseEnter(sender As Object, e As EventArgs) Handles TextBoxOddsBet01.MouseEnter
        selectedBetOdds = TextBoxOddsBet01.Text
    End Sub
End Class
