' Uses one text box to edit the odds of one of six markets (Ml, Rl and Tot, each with two sides),
' chosen by the string in tbBet. Showing the box copies that market's odds label into it, or an
' even-money default. Hiding the box checks the typed value and writes it back to the same label.
' It then recomputes that market's EV from the odds and its matching probability label, and shows
' the EV as text, as a clamped bar width, and as a green or red colour. tbBet must be set before
' the box's visibility changes, and oddsFormat decides whether values are read as US or decimal
' odds in both branches.
Partial Public Class FormMain
    Private Sub TextBoxBet_VisibleChanged(sender As Object, e As EventArgs) Handles TextBoxBet.VisibleChanged
        ' The visible branch only fills in the box and changes no label. Each case reads one odds
        ' label and treats "-" or an empty label as having no price yet.
        If TextBoxBet.Visible Then
            ' tbBet picks which label is read; a value matching none of the six cases leaves the
            ' box text as it was.
            Select Case tbBet
                Case "MlAway"
                    ' With no price, the box gets even money: +100 in US form or 2.000 in decimal
                    ' form, which are the same payout written two ways.
                    If LabelMlOddsAway.Text = "-" Or LabelMlOddsAway.Text = "" Then
                        If oddsFormat = "US" Then
                            TextBoxBet.Text = "+100"
                        Else
                            TextBoxBet.Text = Format(2, "0.000")
                        End If
                    Else
                        ' US text is copied as it is, sign included. Decimal text is parsed and
                        ' rounded to three places, so 1.95 shows as 1.950.
                        If oddsFormat = "US" Then
                            TextBoxBet.Text = LabelMlOddsAway.Text
                        Else
                            TextBoxBet.Text = Format(CDbl(LabelMlOddsAway.Text), "0.000")
                        End If
                    End If
                ' Same filling-in as the away case, reading the Ml home label.
                Case "MlHome"
                    If LabelMlOddsHome.Text = "-" Or LabelMlOddsHome.Text = "" Then
                        If oddsFormat = "US" Then
                            TextBoxBet.Text = "+100"
                        Else
                            TextBoxBet.Text = Format(2, "0.000")
                        End If
                    Else
                        If oddsFormat = "US" Then
                            TextBoxBet.Text = LabelMlOddsHome.Text
                        Else
                            TextBoxBet.Text = Format(CDbl(LabelMlOddsHome.Text), "0.000")
                        End If
                    End If
                ' The Rl away label, with the same default and formatting.
                Case "RlAway"
                    If LabelRlOddsAway.Text = "-" Or LabelRlOddsAway.Text = "" Then
                        If oddsFormat = "US" Then
                            TextBoxBet.Text = "+100"
                        Else
                            TextBoxBet.Text = Format(2, "0.000")
                        End If
                    Else
                        If oddsFormat = "US" Then
                            TextBoxBet.Text = LabelRlOddsAway.Text
                        Else
                            TextBoxBet.Text = Format(CDbl(LabelRlOddsAway.Text), "0.000")
                        End If
                    End If
                Case "RlHome"
                    If LabelRlOddsHome.Text = "-" Or LabelRlOddsHome.Text = "" Then
                        If oddsFormat = "US" Then
                            TextBoxBet.Text = "+100"
                        Else
                            TextBoxBet.Text = Format(2, "0.000")
                        End If
                    Else
                        If oddsFormat = "US" Then
                            TextBoxBet.Text = LabelRlOddsHome.Text
                        Else
                            TextBoxBet.Text = Format(CDbl(LabelRlOddsHome.Text), "0.000")
                        End If
                    End If
                ' The two Tot cases follow the same pattern for the under and over labels.
                Case "TotUnder"
                    If LabelTotOddsUnder.Text = "-" Or LabelTotOddsUnder.Text = "" Then
                        If oddsFormat = "US" Then
                            TextBoxBet.Text = "+100"
                        Else
                            TextBoxBet.Text = Format(2, "0.000")
                        End If
                    Else
                        If oddsFormat = "US" Then
                            TextBoxBet.Text = LabelTotOddsUnder.Text
                        Else
                            TextBoxBet.Text = Format(CDbl(LabelTotOddsUnder.Text), "0.000")
                        End If
                    End If
                Case "TotOver"
                    If LabelTotOddsOver.Text = "-" Or LabelTotOddsOver.Text = "" Then
                        If oddsFormat = "US" Then
                            TextBoxBet.Text = "+100"
                        Else
                            TextBoxBet.Text = Format(2, "0.000")
                        End If
                    Else
                        If oddsFormat = "US" Then
                            TextBoxBet.Text = LabelTotOddsOver.Text
                        Else
                            TextBoxBet.Text = Format(CDbl(LabelTotOddsOver.Text), "0.000")
                        End If
                    End If
            End Select
        Else
            ' The hidden branch commits the edit. probDbl starts at 0 on each call, so a missing
            ' or non-numeric probability label leaves it at 0 and skips the EV update.
            Dim betStr, s As String
            Dim oddsDbl, probDbl, EV As Double
            ' An unmatched tbBet writes nothing back and updates no EV.
            Select Case tbBet
                Case "MlAway"
                    ' The plus sign is dropped, and both "." and "," become ds, so 2.5 and 2,5
                    ' parse the same way. "+150" becomes 150, and "-120" keeps its minus.
                    betStr = Replace(TextBoxBet.Text, "+", "")
                    betStr = Replace(betStr, ".", ds)
                    betStr = Replace(betStr, ",", ds)
                    If IsNumeric(betStr) Then
                        oddsDbl = CDbl(betStr)
                        ' Only plausible odds are stored: US odds must be at least 100 or at most
                        ' -100, and decimal odds must exceed 1. Anything else, such as US 50,
                        ' decimal 0.9 or non-numeric text, leaves the label unchanged, so the EV
                        ' below uses the earlier price.
                        If oddsFormat = "US" AndAlso oddsDbl >= 100 Then
                            ' Positive US odds get their + back by plain concatenation, so an
                            ' entry like 150.5 keeps its decimals. Negative odds go through Format
                            ' "0" and are rounded to a whole number.
                            LabelMlOddsAway.Text = "+" & oddsDbl
                        ElseIf oddsFormat = "US" AndAlso oddsDbl <= -100 Then
                            LabelMlOddsAway.Text = Format(oddsDbl, "0")
                        ElseIf oddsFormat <> "US" AndAlso oddsDbl > 1 Then
                            LabelMlOddsAway.Text = Format(oddsDbl, "0.000")
                        End If
                    End If
                    ' The probability comes from the Ml away probability label in percent form, so
                    ' 52.5% becomes 0.525.
                    s = Replace(LabelMlProbAway2.Text, "%", "")
                    If IsNumeric(s) Then probDbl = CDbl(s) / 100
                    ' EV needs a positive probability and a price. The label is tested rather than
                    ' oddsDbl, because a rejected edit can still leave an earlier valid price in
                    ' it.
                    If probDbl > 0 AndAlso LabelMlOddsAway.Text <> "-" AndAlso LabelMlOddsAway.Text <> "" Then
                        If oddsFormat = "US" Then
                            ' US odds go through UsToEur so that both branches divide decimal odds
                            ' by 1/p. Dividing by 1/p is the same as multiplying by p: decimal
                            ' 2.100 at 50% gives 2.1 / 2 = 1.05.
                            EV = UsToEur(CDbl(Replace(LabelMlOddsAway.Text, "+", ""))) / (1 / probDbl)
                        Else
                            EV = CDbl(LabelMlOddsAway.Text) / (1 / probDbl)
                        End If
                        ' Two decimals are shown, so 1.0525 displays as 1.05.
                        LabelMlEvAway.Text = Format(EV, "0.00")
                        ' The bar is 30 wide at break-even and grows 100 per unit of EV, clamped
                        ' to 23..58. EV 1.05 gives 35; 1.40 would give 70 and is capped at 58;
                        ' 0.90 would give 20 and is raised to 23.
                        PanelMlEvAway3.Width = Math.Min(Math.Max((EV - 1) * 100 + 30, 23), 58)
                        ' Green marks EV above 1 and red marks EV of 1 or below, so exact
                        ' break-even shows red.
                        If EV > 1 Then PanelMlEvAway3.BackColor = Color.FromArgb(255, 128, 255, 128) Else PanelMlEvAway3.BackColor = Color.FromArgb(255, 255, 128, 128)
                    End If
                ' Same steps as the away case, writing to the Ml home odds label, EV label and
                ' bar.
                Case "MlHome"
                    betStr = Replace(TextBoxBet.Text, "+", "")
                    betStr = Replace(betStr, ".", ds)
                    betStr = Replace(betStr, ",", ds)
                    If IsNumeric(betStr) Then
                        oddsDbl = CDbl(betStr)
                        If oddsFormat = "US" AndAlso oddsDbl >= 100 Then
                            LabelMlOddsHome.Text = "+" & oddsDbl
                        ElseIf oddsFormat = "US" AndAlso oddsDbl <= -100 Then
                            LabelMlOddsHome.Text = Format(oddsDbl, "0")
                        ElseIf oddsFormat <> "US" AndAlso oddsDbl > 1 Then
                            LabelMlOddsHome.Text = Format(oddsDbl, "0.000")
                        End If
                    End If
                    ' The home side reads its own probability label, so the two sides of one
                    ' market are scored independently.
                    s = Replace(LabelMlProbHome2.Text, "%", "")
                    If IsNumeric(s) Then probDbl = CDbl(s) / 100
                    If probDbl > 0 AndAlso LabelMlOddsHome.Text <> "-" AndAlso LabelMlOddsHome.Text <> "" Then
                        If oddsFormat = "US" Then
                            EV = UsToEur(CDbl(Replace(LabelMlOddsHome.Text, "+", ""))) / (1 / probDbl)
                        Else
                            EV = CDbl(LabelMlOddsHome.Text) / (1 / probDbl)
                        End If
                        LabelMlEvHome.Text = Format(EV, "0.00")
                        PanelMlEvHome3.Width = Math.Min(Math.Max((EV - 1) * 100 + 30, 23), 58)
                        If EV > 1 Then PanelMlEvHome3.BackColor = Color.FromArgb(255, 128, 255, 128) Else PanelMlEvHome3.BackColor = Color.FromArgb(255, 255, 128, 128)
                    End If
                ' The Rl away set: odds in LabelRlOddsAway, probability from LabelRlProbAway2,
                ' result in LabelRlEvAway and PanelRlEvAway3.
                Case "RlAway"
                    betStr = Replace(TextBoxBet.Text, "+", "")
                    betStr = Replace(betStr, ".", ds)
                    betStr = Replace(betStr, ",", ds)
                    If IsNumeric(betStr) Then
                        oddsDbl = CDbl(betStr)
                        If oddsFormat = "US" AndAlso oddsDbl >= 100 Then
                            LabelRlOddsAway.Text = "+" & oddsDbl
                        ElseIf oddsFormat = "US" AndAlso oddsDbl <= -100 Then
                            LabelRlOddsAway.Text = Format(oddsDbl, "0")
                        ElseIf oddsFormat <> "US" AndAlso oddsDbl > 1 Then
                            LabelRlOddsAway.Text = Format(oddsDbl, "0.000")
                        End If
                    End If
                    s = Replace(LabelRlProbAway2.Text, "%", "")
                    If IsNumeric(s) Then probDbl = CDbl(s) / 100
                    ' This check runs even when the typed value was rejected, so leaving the box
                    ' with bad text still refreshes the EV from the kept price.
                    If probDbl > 0 AndAlso LabelRlOddsAway.Text <> "-" AndAlso LabelRlOddsAway.Text <> "" Then
                        If oddsFormat = "US" Then
                            EV = UsToEur(CDbl(Replace(LabelRlOddsAway.Text, "+", ""))) / (1 / probDbl)
                        Else
                            EV = CDbl(LabelRlOddsAway.Text) / (1 / probDbl)
                        End If
                        LabelRlEvAway.Text = Format(EV, "0.00")
                        PanelRlEvAway3.Width = Math.Min(Math.Max((EV - 1) * 100 + 30, 23), 58)
                        If EV > 1 Then PanelRlEvAway3.BackColor = Color.FromArgb(255, 128, 255, 128) Else PanelRlEvAway3.BackColor = Color.FromArgb(255, 255, 128, 128)
                    End If
                ' The Rl home set, with the same parsing, limits and EV scale.
                Case "RlHome"
                    betStr = Replace(TextBoxBet.Text, "+", "")
                    betStr = Replace(betStr, ".", ds)
                    betStr = Replace(betStr, ",", ds)
                    If IsNumeric(betStr) Then
                        oddsDbl = CDbl(betStr)
                        If oddsFormat = "US" AndAlso oddsDbl >= 100 Then
                            LabelRlOddsHome.Text = "+" & oddsDbl
                        ElseIf oddsFormat = "US" AndAlso oddsDbl <= -100 Then
                            LabelRlOddsHome.Text = Format(oddsDbl, "0")
                        ElseIf oddsFormat <> "US" AndAlso oddsDbl > 1 Then
                            LabelRlOddsHome.Text = Format(oddsDbl, "0.000")
                        End If
                    End If
                    s = Replace(LabelRlProbHome2.Text, "%", "")
                    If IsNumeric(s) Then probDbl = CDbl(s) / 100
                    ' The home label is rechecked here; after a valid edit it always holds the
                    ' newly formatted price.
                    If probDbl > 0 AndAlso LabelRlOddsHome.Text <> "-" AndAlso LabelRlOddsHome.Text <> "" Then
                        If oddsFormat = "US" Then
                            EV = UsToEur(CDbl(Replace(LabelRlOddsHome.Text, "+", ""))) / (1 / probDbl)
                        Else
                            EV = CDbl(LabelRlOddsHome.Text) / (1 / probDbl)
                        End If
                        LabelRlEvHome.Text = Format(EV, "0.00")
                        PanelRlEvHome3.Width = Math.Min(Math.Max((EV - 1) * 100 + 30, 23), 58)
                        If EV > 1 Then PanelRlEvHome3.BackColor = Color.FromArgb(255, 128, 255, 128) Else PanelRlEvHome3.BackColor = Color.FromArgb(255, 255, 128, 128)
                    End If
                ' The Tot under set: odds in LabelTotOddsUnder, probability from
                ' LabelTotProbUnder2, result in LabelTotEvUnder and PanelTotEvUnder3.
                Case "TotUnder"
                    betStr = Replace(TextBoxBet.Text, "+", "")
                    betStr = Replace(betStr, ".", ds)
                    betStr = Replace(betStr, ",", ds)
                    If IsNumeric(betStr) Then
                        oddsDbl = CDbl(betStr)
                        If oddsFormat = "US" AndAlso oddsDbl >= 100 Then
                            LabelTotOddsUnder.Text = "+" & oddsDbl
                        ElseIf oddsFormat = "US" AndAlso oddsDbl <= -100 Then
                            LabelTotOddsUnder.Text = Format(oddsDbl, "0")
                        ElseIf oddsFormat <> "US" AndAlso oddsDbl > 1 Then
                            LabelTotOddsUnder.Text = Format(oddsDbl, "0.000")
                        End If
                    End If
                    s = Replace(LabelTotProbUnder2.Text, "%", "")
                    If IsNumeric(s) Then probDbl = CDbl(s) / 100
                    If probDbl > 0 AndAlso LabelTotOddsUnder.Text <> "-" AndAlso LabelTotOddsUnder.Text <> "" Then
                        If oddsFormat = "US" Then
                            ' The stored US text starts with + only for positive odds, so removing
                            ' it leaves a signed number for UsToEur.
                            EV = UsToEur(CDbl(Replace(LabelTotOddsUnder.Text, "+", ""))) / (1 / probDbl)
                        Else
                            EV = CDbl(LabelTotOddsUnder.Text) / (1 / probDbl)
                        End If
                        LabelTotEvUnder.Text = Format(EV, "0.00")
                        PanelTotEvUnder3.Width = Math.Min(Math.Max((EV - 1) * 100 + 30, 23), 58)
                        If EV > 1 Then PanelTotEvUnder3.BackColor = Color.FromArgb(255, 128, 255, 128) Else PanelTotEvUnder3.BackColor = Color.FromArgb(255, 255, 128, 128)
                    End If
                ' The Tot over set, the last of the six, ending the same way.
                Case "TotOver"
                    betStr = Replace(TextBoxBet.Text, "+", "")
                    betStr = Replace(betStr, ".", ds)
                    betStr = Replace(betStr, ",", ds)
                    If IsNumeric(betStr) Then
                        oddsDbl = CDbl(betStr)
                        If oddsFormat = "US" AndAlso oddsDbl >= 100 Then
                            LabelTotOddsOver.Text = "+" & oddsDbl
                        ElseIf oddsFormat = "US" AndAlso oddsDbl <= -100 Then
                            LabelTotOddsOver.Text = Format(oddsDbl, "0")
                        ElseIf oddsFormat <> "US" AndAlso oddsDbl > 1 Then
                            LabelTotOddsOver.Text = Format(oddsDbl, "0.000")
                        End If
                    End If
                    s = Replace(LabelTotProbOver2.Text, "%", "")
                    If IsNumeric(s) Then probDbl = CDbl(s) / 100
                    ' When the probability reads 0% or is missing, probDbl is 0 and the previous
                    ' EV text, width and colour stay on screen.
                    If probDbl > 0 AndAlso LabelTotOddsOver.Text <> "-" AndAlso LabelTotOddsOver.Text <> "" Then
                        If oddsFormat = "US" Then
                            EV = UsToEur(CDbl(Replace(LabelTotOddsOver.Text, "+", ""))) / (1 / probDbl)
                        Else
                            ' Decimal odds are read back from the label just written, so the value
                            ' has either passed the greater-than-1 check or is the earlier price.
                            EV = CDbl(LabelTotOddsOver.Text) / (1 / probDbl)
                        End If
                        LabelTotEvOver.Text = Format(EV, "0.00")
                        ' The same clamp applies here, so the widest bar, 58, is reached at EV
                        ' 1.28 and anything higher looks the same.
                        PanelTotEvOver3.Width = Math.Min(Math.Max((EV - 1) * 100 + 30, 23), 58)
                        ' The colour uses the unrounded EV, so an EV of 1.004 shows as 1.00 in
                        ' text but is still coloured green.
                        If EV > 1 Then PanelTotEvOver3.BackColor = Color.FromArgb(255, 128, 255, 128) Else PanelTotEvOver3.BackColor = Color.FromArgb(255, 255, 128, 128)
                    End If
            End Select
        End If
    End Sub
End Class
