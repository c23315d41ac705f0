' Keeps the weight labels of the settings form in step with their track bars. A percent-weight bar
' shows its value as a percentage and passes its group ("Bat", "SP" or "RP") to calcTotal. A PAIP
' bar shows its value times a fixed step set per bar, from 1 to 15, and does not call calcTotal.
' These handlers run on every value change, whether it comes from the user or from code that sets
' a Value.
Partial Public Class FormSettings
    Inherits System.Windows.Forms.Form

    Private Sub TrackBarCurrentSeasonSP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarCurrentSeasonSP.ValueChanged
        ' Dividing by 100 before formatting matters because the "0%" format multiplies by 100 and
        ' rounds to a whole number: a value of 35 becomes 0.35 and shows as "35%".
        LabelCurrentSeasonSPVal.Text = Format(TrackBarCurrentSeasonSP.Value / 100, "0%")
        ' calcTotal is called with the group name, so only that group's total is recalculated
        ' after each weight change.
        calcTotal("SP")
    End Sub

    Private Sub TrackBarCurrentSeasonspPAIP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarCurrentSeasonSPPAIP.ValueChanged
        ' The label shows the bar value times 3, so a value of 4 shows "12". The numeric result is
        ' assigned straight to Text through implicit conversion.
        LabelCurrentSeasonSPValPAIP.Text = TrackBarCurrentSeasonSPPAIP.Value * 3
    End Sub

    Private Sub TrackBarCurrentSeasonRP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarCurrentSeasonRP.ValueChanged
        LabelCurrentSeasonRPVal.Text = Format(TrackBarCurrentSeasonRP.Value / 100, "0%")
        calcTotal("RP")
    End Sub
    Private Sub TrackBarCurrentSeasonrpPAIP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarCurrentSeasonRPPAIP.ValueChanged
        ' Relief pitchers use a step of 2 here, so a value of 5 shows "10".
        LabelCurrentSeasonRPValPAIP.Text = TrackBarCurrentSeasonRPPAIP.Value * 2
    End Sub

    Private Sub TrackBarLast2WBat_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarLast2WBat.ValueChanged
        LabelLast2WBatVal.Text = Format(TrackBarLast2WBat.Value / 100, "0%")
        calcTotal("Bat")
    End Sub

    Private Sub TrackBarLast2WBatPAIP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarLast2WBatPAIP.ValueChanged
        ' A step of 1 shows the raw bar value unchanged.
        LabelLast2WBatValPAIP.Text = TrackBarLast2WBatPAIP.Value * 1
    End Sub

    Private Sub TrackBarLast2WSP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarLast2WSP.ValueChanged
        LabelLast2WSPVal.Text = Format(TrackBarLast2WSP.Value / 100, "0%")
        ' Each starting-pitcher weight bar reports to the "SP" group, so each of them refreshes
        ' the same total.
        calcTotal("SP")
    End Sub
    Private Sub TrackBarLast2WspPAIP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarLast2WSPPAIP.ValueChanged
        LabelLast2WSPValPAIP.Text = TrackBarLast2WSPPAIP.Value * 1
    End Sub

    Private Sub TrackBarLast2WRP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarLast2WRP.ValueChanged
        LabelLast2WRPVal.Text = Format(TrackBarLast2WRP.Value / 100, "0%")
        calcTotal("RP")
    End Sub

    Private Sub TrackBarLast2WrpPAIP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarLast2WRPPAIP.ValueChanged
        LabelLast2WRPValPAIP.Text = TrackBarLast2WRPPAIP.Value * 1
    End Sub

    Private Sub TrackBarHistoryBat_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarHistoryBat.ValueChanged
        LabelHistoryBatVal.Text = Format(TrackBarHistoryBat.Value / 100, "0%")
        calcTotal("Bat")
    End Sub

    Private Sub TrackBarHistoryBatPAIP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarHistoryBatPAIP.ValueChanged
        ' The history batting bar uses the largest step, 15: a value of 10 shows "150".
        LabelHistoryBatValPAIP.Text = TrackBarHistoryBatPAIP.Value * 15
    End Sub

    Private Sub TrackBarHistorySP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarHistorySP.ValueChanged
        LabelHistorySPVal.Text = Format(TrackBarHistorySP.Value / 100, "0%")
        calcTotal("SP")
    End Sub

    Private Sub TrackBarHistoryspPAIP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarHistorySPPAIP.ValueChanged
        ' The history starting-pitcher step is 5, so a value of 6 shows "30".
        LabelHistorySPValPAIP.Text = TrackBarHistorySPPAIP.Value * 5
    End Sub

    Private Sub TrackBarHistoryRP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarHistoryRP.ValueChanged
        LabelHistoryRPVal.Text = Format(TrackBarHistoryRP.Value / 100, "0%")
        calcTotal("RP")
    End Sub

    Private Sub TrackBarHistoryrpPAIP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarHistoryRPPAIP.ValueChanged
        ' The history relief step is 2, the same as the current-season relief bar.
        LabelHistoryRPValPAIP.Text = TrackBarHistoryRPPAIP.Value * 2
    End Sub

    Private Sub TrackBarProjectionBat_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarProjectionBat.ValueChanged
        ' The projection and league-average sources have percent bars only, so they have no PAIP
        ' handler.
        LabelProjectionBatVal.Text = Format(TrackBarProjectionBat.Value / 100, "0%")
        calcTotal("Bat")
    End Sub

    Private Sub TrackBarProjectionSP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarProjectionSP.ValueChanged
        LabelProjectionSPVal.Text = Format(TrackBarProjectionSP.Value / 100, "0%")
        calcTotal("SP")
    End Sub

    Private Sub TrackBarProjectionRP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarProjectionRP.ValueChanged
        LabelProjectionRPVal.Text = Format(TrackBarProjectionRP.Value / 100, "0%")
        calcTotal("RP")
    End Sub

    ''' <summary>
    ''' League-average weights add to the same group totals as the other sources through calcTotal.
    ''' </summary>
    Private Sub TrackBarLeagueAvgBat_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarLeagueAvgBat.ValueChanged
        LabelLeagueAvgBatVal.Text = Format(TrackBarLeagueAvgBat.Value / 100, "0%")
        calcTotal("Bat")
    End Sub

    Private Sub TrackBarLeagueAvgSP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarLeagueAvgSP.ValueChanged
        LabelLeagueAvgSPVal.Text = Format(TrackBarLeagueAvgSP.Value / 100, "0%")
        calcTotal("SP")
    End Sub

    Private Sub TrackBarLeagueAvgRP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarLeagueAvgRP.ValueChanged
        ' A value of 0 shows as "0%", and calcTotal still runs, so the "RP" total is recalculated
        ' even when a weight is cleared.
        LabelLeagueAvgRPVal.Text = Format(TrackBarLeagueAvgRP.Value / 100, "0%")
        calcTotal("RP")
    End Sub

End Class
