' Handles the main form's betslip and backend controls. Clicking the total-over picture box checks
' the over probability, odds and line labels, then rebuilds the saved betslip in memory with one
' new over bet added and writes it back to the betslip text file. Clicking it refuses to add a bet
' when the imported betslip already ends at row index 4. Afterwards it reopens the betslip form.
' The betslip label highlights on hover, and the betslip and backend labels open their forms.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

#Region "Bet Button Controls"
    Private Sub PictureBoxBetTotOver_Click(sender As Object, e As EventArgs) Handles PictureBoxBetTotOver.Click
        '-Get prob and odds
        Dim probOver = LabelTotProbOver2.Text
        Dim odOver = LabelTotOddsOver.Text
        Dim lineOver = LabelTotLineOver.Text

        '-Check that prob and odds are ok!
        If probOver = "-" Or odOver = "-" Then
            ' The message box is centred over this form: for Left 100, Width 800 and a box 300
            ' wide, X = 100 + 400 - 150 = 350.
            showMsgBox("warning.png",
                       "Check probability and/or odds.",
                       False,
                       "Ok",
                       "Cancel",
                       Me.Left + (Me.Width / 2) - (FormMsgBox.Width / 2),
                       Me.Top + (Me.Height / 2) - (FormMsgBox.Height / 2))
            Return
        End If

        '-Check that line is ok!
        If lineOver = "-" Then
            showMsgBox("warning.png",
                       "Check line.",
                       False,
                       "Ok",
                       "Cancel",
                       Me.Left + (Me.Width / 2) - (FormMsgBox.Width / 2),
                       Me.Top + (Me.Height / 2) - (FormMsgBox.Height / 2))
            Return
        End If

        '-Get number of bets in betslip
        Dim nBet As Int32
        ' nBet ends up as the row index of the new bet: 0 when no betslip file exists, otherwise
        ' one past the last imported row.
        If fExists(thPath & "user\betSlip.txt") = True Then
            '-Import betslip
            importTextFile(thPath & "user\betSlip.txt", False)

            '-Too many bets?
            If UBound(dataArray, 1) = 4 Then
                showMsgBox("warning.png",
                           "Max number of bets on betslip.",
                           False,
                           "Ok",
                           "Cancel",
                           Me.Left + (Me.Width / 2) - (FormMsgBox.Width / 2),
                           Me.Top + (Me.Height / 2) - (FormMsgBox.Height / 2))
                Return
            End If

            ' With three saved bets, the upper bound is 2, so nBet is 3 and the new bet goes in
            ' row 3.
            nBet = UBound(dataArray, 1) + 1
        Else
            nBet = 0
        End If

        '-Get prob/line/odds for over/under (newSlip: 0-gameID, 1-date, 2-away, 3-home, 4-bet.type {TOT/HCP}, 5-bet.type.line {TOT: OVER/UNDER, SPREAD: AWAY/HOME},
        '                                    6-bet.type.line.line, 7-bet.type.odds.in.us.format, 8-bet.type.prob ex: 0.5623, 9-bet.type.ev ex: 0.113,
        '                                    10-bet.size [empty], 11-bet.placed {yes/no}, 12-bet.result [empty])
        Dim newSlip(0 To nBet, 0 To 12) As Object
        ' Rows below nBet copy all 13 columns from the imported data unchanged; only the final row
        ' is built from the current game and labels.
        For i = 0 To nBet
            If i <> nBet Then
                For j = 0 To 12
                    newSlip(i, j) = dataArray(i, j)
                Next
            Else
                '-Build array
                newSlip(i, 0) = gameID
                newSlip(i, 1) = gameDate
                newSlip(i, 2) = awayTeamShort
                newSlip(i, 3) = homeTeamShort
                newSlip(i, 4) = "TOT"
                newSlip(i, 5) = "Over"
                ' The "O" prefix is stripped, so "O215.5" is stored as "215.5".
                newSlip(i, 6) = Replace(LabelTotLineOver.Text, "O", "")
                If oddsFormat = "US" Then
                    newSlip(i, 7) = Replace(LabelTotOddsOver.Text, "+", "")
                Else
                    ' Odds are always saved in US format, with decimal odds converted through
                    ' EurToUs and rounded to a whole number.
                    newSlip(i, 7) = Format(EurToUs(Replace(LabelTotOddsOver.Text, "+", "")), "0")
                End If
                ' A percentage label such as "56.23%" becomes 0.5623.
                newSlip(i, 8) = Replace(LabelTotProbOver2.Text, "%", "") / 100
                ' The ds character in the EV text is replaced with a period, so the saved value
                ' always uses a dot.
                newSlip(i, 9) = Replace(LabelTotEvOver.Text, ds, ".")
                newSlip(i, 10) = defBetSize
                newSlip(i, 11) = "no" '-placed?
                newSlip(i, 12) = ""
            End If
        Next

        '-Save betslip to file
        'newSlip(betId, colId)
        writeArrayToFile(thPath & "user\betSlip.txt", newSlip, False)

        '-Show (reload) formBetSlip
        FormBetSlip.Close()
        FormBetSlip.Show()
    End Sub
#End Region

#Region "Labels"

#Region "Betslip label"
    Private Sub LabelBetSlip_MouseHover(sender As Object, e As EventArgs) Handles LabelBetSlip.MouseHover
        LabelBetSlip.ForeColor = Color.White
    End Sub
    Private Sub LabelBetSlip_MouseLeave(sender As Object, e As EventArgs) Handles LabelBetSlip.MouseLeave
        LabelBetSlip.ForeColor = Color.Silver
    End Sub
    Private Sub LabelBetSlip_Click(sender As Object, e As EventArgs) Handles LabelBetSlip.Click
        FormBetSlip.Show()
    End Sub
#End Region

#Region "Backend label"
    Private Sub LabelBackEnd_Click(sender As Object, e As EventArgs) Handles LabelBackEnd.Click
        FormBackEnd.Show()
    End Sub
#End Region


#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Designer components are disposed only on an explicit dispose; the base class cleanup
            ' runs in every case.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
