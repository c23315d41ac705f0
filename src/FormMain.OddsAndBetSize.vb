' Lets the user change a bet's line and record its odds by hovering over the odds-panel labels.
' Each hover handler positions a shared ComboBoxBet or TextBoxBet beside the hovered label and
' stores which bet it serves in cbBet or tbBet; both controls hide again on mouse leave. Picking a
' combo entry runs the SelectedIndexChanged handler, which uses cbBet to choose the labels to
' update. That handler recomputes the probability from the game's scoreMatrix.txt and derives an
' expected value from the quoted odds. Every read of dataArray must follow the importTextFile call
' that fills it.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region " "

    Private Sub LabelTotLineOver_MouseHover(sender As Object, e As EventArgs) Handles LabelTotLineOver.MouseHover

        ' ComboBoxBet_SelectedIndexChanged reads cbBet to decide which labels a choice updates.
        cbBet = "TotOver"

        ComboBoxBet.Top = 83
        ComboBoxBet.Left = 476
        ComboBoxBet.Width = 57

        ' Clearing resets SelectedIndex to -1, so the selection made below always raises
        ' SelectedIndexChanged.
        ComboBoxBet.Items.Clear()

        Dim totLine As Double
        ' A usable last row in pinTot.txt wins, then a line derived from scoreMatrix.txt when
        ' simTime.txt exists, and 8.5 otherwise.
        If fExists(thPath & "user\game_data\" & gameID & "\pinTot.txt") Then
            importTextFile(thPath & "user\game_data\" & gameID & "\pinTot.txt", False)
            ' Column 1 of the last row of the imported pinTot data holds the line; an empty cell
            ' falls through to the derived line.
            If CStr(dataArray(UBound(dataArray, 1), 1)) <> "" Then
                totLine = dataArray(UBound(dataArray, 1), 1)
            ElseIf fExists(thPath & "user\game_data\" & gameID & "\simTime.txt") Then
                importTextFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", False)
                Dim a = rpg(dataArray)
                ' Doubling, rounding away from zero and halving snaps to the nearest half:
                ' (a(0)+a(1))/a(2) = 8.3 gives 16.6, then 17, then 8.5.
                totLine = 2 * ((a(0) + a(1)) / a(2))
                totLine = Math.Round(totLine, MidpointRounding.AwayFromZero) / 2
            Else
                totLine = 8.5
            End If
        ElseIf fExists(thPath & "user\game_data\" & gameID & "\simTime.txt") Then
            importTextFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", False)
            Dim a = rpg(dataArray)
            totLine = 2 * ((a(0) + a(1)) / a(2))
            totLine = Math.Round(totLine, MidpointRounding.AwayFromZero) / 2
        Else
            totLine = 8.5
        End If

        ' The list runs 0.5 apart from totLine+3 down to totLine-2.5, which is 12 entries; for 8.5
        ' that is O11.5 down to O6.
        Dim ul = totLine + 3
        Dim ll = totLine - 2.5

        For series = ul To ll Step -0.5
            ComboBoxBet.Items.Add("O" & series)
        Next

        ' Setting SelectedIndex here fires SelectedIndexChanged. A match with the current label
        ' changes nothing there, but the fallback choice rewrites the label and its probability.
        For choices = 0 To ComboBoxBet.Items.Count - 1
            If LabelTotLineOver.Text = ComboBoxBet.Items(choices).ToString Then
                ComboBoxBet.SelectedIndex = choices
                Exit For
            Else
                If choices = ComboBoxBet.Items.Count - 1 Then
                    ' With 12 entries this picks index Round(6)-2 = 4, which is totLine+1 (O9.5
                    ' for 8.5).
                    ComboBoxBet.SelectedIndex = Math.Round(ComboBoxBet.Items.Count / 2, 0) - 2
                End If
            End If
        Next

        ' Made visible only after the selection, because the SelectedIndexChanged handler hides
        ' the combo.
        ComboBoxBet.Visible = True
    End Sub

    Private Sub ComboBoxBet_MouseLeave(sender As Object, e As EventArgs) Handles ComboBoxBet.MouseLeave
        ComboBoxBet.Visible = False
    End Sub

    Private Sub ComboBoxBet_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBet.SelectedIndexChanged
        ComboBoxBet.Visible = False
        ' Lets the form repaint the hidden combo before the file import and calculation that
        ' follow.
        Application.DoEvents()

        Dim betOpt As String = ComboBoxBet.SelectedItem.ToString

        ' These stay 0 if scoreMatrix.txt is missing, so the expected-value block below is
        ' skipped.
        Dim odd As Double,
            cp As Double,
            og As Double,
            ev As Double

        Select Case cbBet
            Case "RlAway"
                ' Runs only when the choice differs from the shown handicap, so reselecting the
                ' current entry leaves the labels alone.
                If betOpt <> LabelRlHcpAway.Text Then
                    LabelRlHcpAway.Text = betOpt
                    If fExists(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt") Then
                        importTextFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", False)
                        ' pHcpHome is called with the home-side handicap, which is the away value
                        ' with its sign flipped; the away probability is its complement.
                        cp = pHcpHome(dataArray, -1 * Replace(betOpt, "+", ""))
                        odd = 1 - cp
                        LabelRlProbAway2.Text = Format(odd, "0%")
                    End If
                    If odd > 0 AndAlso LabelRlOddsAway.Text <> "-" AndAlso LabelRlOddsAway.Text <> "" Then
                        If oddsFormat = "US" Then
                            ' Expected value is decimal odds times probability: odds 2.10 at 0.5
                            ' gives 1.05. US odds have the "+" stripped before UsToEur converts
                            ' them.
                            ev = UsToEur(Replace(LabelRlOddsAway.Text, "+", "")) / (1 / odd)
                        Else
                            ev = LabelRlOddsAway.Text / (1 / odd)
                        End If
                        LabelRlEvAway.Text = Format(ev, "0.00")
                        ' Bar width is 30 plus the edge in percent, clamped to 23..58: ev 1.05
                        ' gives 35, 0.90 gives 23 and 1.40 gives 58.
                        PanelRlEvAway3.Width = Math.Min(Math.Max(((ev - 1) * 100) + 30, 23), 58)
                        If ev > 1 Then
                            ' Green marks a positive edge (ev above 1) and red the rest.
                            PanelRlEvAway3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            PanelRlEvAway3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If
                    End If
                End If
            Case "RlHome"
                If betOpt <> LabelRlHcpHome.Text Then
                    LabelRlHcpHome.Text = betOpt
                    If fExists(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt") Then
                        importTextFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", False)
                        ' Home handicap is passed as shown, minus any "+"; cp is used directly as
                        ' the home probability.
                        cp = pHcpHome(dataArray, Replace(betOpt, "+", ""))
                        LabelRlProbHome2.Text = Format(cp, "0%")
                    End If
                    If cp > 0 AndAlso LabelRlOddsHome.Text <> "-" AndAlso LabelRlOddsHome.Text <> "" Then
                        If oddsFormat = "US" Then
                            ev = UsToEur(Replace(LabelRlOddsHome.Text, "+", "")) / (1 / cp)
                        Else
                            ev = LabelRlOddsHome.Text / (1 / cp)
                        End If
                        LabelRlEvHome.Text = Format(ev, "0.00")
                        PanelRlEvHome3.Width = Math.Min(Math.Max(((ev - 1) * 100) + 30, 23), 58)
                        If ev > 1 Then
                            PanelRlEvHome3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            PanelRlEvHome3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If
                    End If
                End If
            Case "TotUnder"
                If betOpt <> LabelTotLineUnder.Text Then
                    LabelTotLineUnder.Text = betOpt
                    If fExists(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt") Then
                        importTextFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", False)
                        ' Under uses pOver at the same line, and its probability is the
                        ' complement.
                        og = pOver(dataArray, Replace(betOpt, "U", ""))
                        odd = 1 - og
                        LabelTotProbUnder2.Text = Format(odd, "0%")
                    End If
                    If odd > 0 AndAlso LabelTotOddsUnder.Text <> "-" AndAlso LabelTotOddsUnder.Text <> "" Then
                        If oddsFormat = "US" Then
                            ev = UsToEur(Replace(LabelTotOddsUnder.Text, "+", "")) / (1 / odd)
                        Else
                            ev = LabelTotOddsUnder.Text / (1 / odd)
                        End If
                        LabelTotEvUnder.Text = Format(ev, "0.00")
                        PanelTotEvUnder3.Width = Math.Min(Math.Max(((ev - 1) * 100) + 30, 23), 58)
                        If ev > 1 Then
                            PanelTotEvUnder3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            PanelTotEvUnder3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If
                    End If
                End If
            Case "TotOver"
                If betOpt <> LabelTotLineOver.Text Then
                    LabelTotLineOver.Text = betOpt
                    If fExists(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt") Then
                        importTextFile(thPath & "user\game_data\" & gameID & "\scoreMatrix.txt", False)
                        ' The "O" prefix is stripped to leave the numeric line passed to pOver.
                        og = pOver(dataArray, Replace(betOpt, "O", ""))
                        LabelTotProbOver2.Text = Format(og, "0%")
                    End If
                    If og > 0 AndAlso LabelTotOddsOver.Text <> "-" AndAlso LabelTotOddsOver.Text <> "" Then
                        If oddsFormat = "US" Then
                            ev = UsToEur(Replace(LabelTotOddsOver.Text, "+", "")) / (1 / og)
                        Else
                            ev = LabelTotOddsOver.Text / (1 / og)
                        End If
                        LabelTotEvOver.Text = Format(ev, "0.00")
                        PanelTotEvOver3.Width = Math.Min(Math.Max(((ev - 1) * 100) + 30, 23), 58)
                        If ev > 1 Then
                            PanelTotEvOver3.BackColor = Color.FromArgb(255, 128, 255, 128)
                        Else
                            PanelTotEvOver3.BackColor = Color.FromArgb(255, 255, 128, 128)
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' TextBoxBet columns are 99, 333 and 566 for the three markets, with row 53 for away/under and
    ''' 81 for home/over; tbBet records which label it was opened over.
    ''' </summary>
    Private Sub LabelMlOddsAway_MouseHover(sender As Object, e As EventArgs) Handles LabelMlOddsAway.MouseHover
        tbBet = "MlAway"
        TextBoxBet.Left = 99
        TextBoxBet.Top = 53
        TextBoxBet.Visible = True
    End Sub

    Private Sub LabelMlOddsHome_MouseHover(sender As Object, e As EventArgs) Handles LabelMlOddsHome.MouseHover
        tbBet = "MlHome"
        TextBoxBet.Left = 99
        TextBoxBet.Top = 81
        TextBoxBet.Visible = True
    End Sub

    Private Sub LabelRlOddsAway_MouseHover(sender As Object, e As EventArgs) Handles LabelRlOddsAway.MouseHover
        tbBet = "RlAway"
        TextBoxBet.Left = 333
        TextBoxBet.Top = 53
        TextBoxBet.Visible = True
    End Sub

    Private Sub LabelRlOddsHome_MouseHover(sender As Object, e As EventArgs) Handles LabelRlOddsHome.MouseHover
        tbBet = "RlHome"
        TextBoxBet.Left = 333
        TextBoxBet.Top = 81
        TextBoxBet.Visible = True
    End Sub

    Private Sub LabelTotOddsUnder_MouseHover(sender As Object, e As EventArgs) Handles LabelTotOddsUnder.MouseHover
        tbBet = "TotUnder"
        TextBoxBet.Left = 566
        TextBoxBet.Top = 53
        TextBoxBet.Visible = True
    End Sub

    Private Sub LabelTotOddsOver_MouseHover(sender As Object, e As EventArgs) Handles LabelTotOddsOver.MouseHover
        tbBet = "TotOver"
        TextBoxBet.Left = 566
        TextBoxBet.Top = 81
        TextBoxBet.Visible = True
    End Sub

    Private Sub TextBoxBet_MouseLeave(sender As Object, e As EventArgs) Handles TextBoxBet.MouseLeave
        ' The box hides once the pointer leaves it.
        TextBoxBet.Visible = False
    End Sub

#End Region ' Game Odds and Betting

End Class
