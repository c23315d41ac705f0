' Fills the settings form's controls from the in-memory settings tables. Each setting's row is
' found by passing its name to findMatchArr and using the returned index as the row. Values from
' column 1 of generalSettings go into text boxes, or select an entry in combo boxes built with
' fixed choices. Weights and counts for each data source come from simSettingsW and simSettingsL,
' both read with the same row index, so the two tables must keep their rows in the same order.
' Once every control is set, calcTotal("All") is called.
Partial Public Class FormSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each block repeats one pattern: look up the row by name, then copy its values into the
    ''' controls. svPos is overwritten by each lookup.
    ''' </summary>
    Private Sub loadSettings()

        Dim svPos As Integer = 0
        Dim param As String

        param = "OddsFormat"
        svPos = findMatchArr(generalSettings, param, 0, 0, False)
        ' Clearing before adding keeps exactly two items in the list when the form is loaded
        ' again.
        ComboBoxOddsFormat.Items.Clear()
        ComboBoxOddsFormat.Items.Add("US")
        ComboBoxOddsFormat.Items.Add("EUR")
        Dim i As Integer = 0
        ' The stored text must match one of the added items exactly. The loop has no upper bound,
        ' so an unmatched value walks past the last item and the Items indexer throws.
        Do Until generalSettings(svPos, 1) = ComboBoxOddsFormat.Items(i).ToString
            i += 1
        Loop
        ComboBoxOddsFormat.SelectedIndex = i

        param = "DefaultBetSize"
        svPos = findMatchArr(generalSettings, param, 0, 0, False)
        TextBoxDefBetSize.Text = CStr(generalSettings(svPos, 1))

        param = "Simulations"
        svPos = findMatchArr(generalSettings, param, 0, 0, False)
        TextBoxNrOfSims.Text = CStr(generalSettings(svPos, 1))

        param = "ParkFactors"
        svPos = findMatchArr(generalSettings, param, 0, 0, False)
        ComboBoxParkFactors.Items.Clear()
        ComboBoxParkFactors.Items.Add("YES")
        ComboBoxParkFactors.Items.Add("NO")
        ' i is reset because it still holds the previous combo's index.
        i = 0
        Do Until generalSettings(svPos, 1) = ComboBoxParkFactors.Items(i).ToString
            i += 1
        Loop
        ComboBoxParkFactors.SelectedIndex = i

        param = "Umpire"
        svPos = findMatchArr(generalSettings, param, 0, 0, False)
        ComboBoxUmpire.Items.Clear()
        ComboBoxUmpire.Items.Add("YES")
        ComboBoxUmpire.Items.Add("NO")
        i = 0
        Do Until generalSettings(svPos, 1) = ComboBoxUmpire.Items(i).ToString
            i += 1
        Loop
        ComboBoxUmpire.SelectedIndex = i

        param = "PlatoonSplits"
        svPos = findMatchArr(generalSettings, param, 0, 0, False)
        ComboBoxPlatoonSplits.Items.Clear()
        ComboBoxPlatoonSplits.Items.Add("YES")
        ComboBoxPlatoonSplits.Items.Add("NO")
        i = 0
        Do Until generalSettings(svPos, 1) = ComboBoxPlatoonSplits.Items(i).ToString
            i += 1
        Loop
        ComboBoxPlatoonSplits.SelectedIndex = i

        param = "Weather"
        svPos = findMatchArr(generalSettings, param, 0, 0, False)
        ComboBoxWeather.Items.Clear()
        ComboBoxWeather.Items.Add("YES")
        ComboBoxWeather.Items.Add("NO")
        i = 0
        Do Until generalSettings(svPos, 1) = ComboBoxWeather.Items(i).ToString
            i += 1
        Loop
        ComboBoxWeather.SelectedIndex = i

        param = "season"
        svPos = findMatchArr(simSettingsW, param, 0, 0, False)
        ' Going by the control names, column 3 is the batter weight, column 1 the starting pitcher
        ' and column 2 the reliever. Weights are fractions, so 0.25 shows as "25%" and sets the
        ' track bar to 25.
        LabelCurrentSeasonBatVal.Text = Format(simSettingsW(svPos, 3), "0%")
        TrackBarCurrentSeasonBat.Value = CInt(simSettingsW(svPos, 3) * 100)
        ' simSettingsL is read at the row found in simSettingsW. The label shows the raw count,
        ' while the track bar holds it divided by a per-control step, here 10: 300 shows as "300"
        ' with the bar at 30. CInt rounds halves to even, and TrackBar.Value throws if the result
        ' falls outside the bar's Minimum to Maximum range.
        LabelCurrentSeasonBatValPAIP.Text = CStr(simSettingsL(svPos, 3))
        TrackBarCurrentSeasonBatPAIP.Value = CInt(simSettingsL(svPos, 3) / 10)
        LabelCurrentSeasonSPVal.Text = Format(simSettingsW(svPos, 1), "0%")
        TrackBarCurrentSeasonSP.Value = CInt(simSettingsW(svPos, 1) * 100)
        LabelCurrentSeasonSPValPAIP.Text = CStr(simSettingsL(svPos, 1))
        ' The step differs by role: 3 for starters and 2 for relievers, so 90 for a starter gives
        ' a bar value of 30.
        TrackBarCurrentSeasonSPPAIP.Value = CInt(simSettingsL(svPos, 1) / 3)
        LabelCurrentSeasonRPVal.Text = Format(simSettingsW(svPos, 2), "0%")
        TrackBarCurrentSeasonRP.Value = CInt(simSettingsW(svPos, 2) * 100)
        LabelCurrentSeasonRPValPAIP.Text = CStr(simSettingsL(svPos, 2))
        TrackBarCurrentSeasonRPPAIP.Value = CInt(simSettingsL(svPos, 2) / 2)

        param = "trend"
        svPos = findMatchArr(simSettingsW, param, 0, 0, False)
        LabelLast2WBatVal.Text = Format(simSettingsW(svPos, 3), "0%")
        TrackBarLast2WBat.Value = CInt(simSettingsW(svPos, 3) * 100)
        LabelLast2WBatValPAIP.Text = CStr(simSettingsL(svPos, 3))
        ' The trend rows use a step of 1, so each bar holds the count itself.
        TrackBarLast2WBatPAIP.Value = CInt(simSettingsL(svPos, 3) / 1)
        LabelLast2WSPVal.Text = Format(simSettingsW(svPos, 1), "0%")
        TrackBarLast2WSP.Value = CInt(simSettingsW(svPos, 1) * 100)
        LabelLast2WSPValPAIP.Text = CStr(simSettingsL(svPos, 1))
        TrackBarLast2WSPPAIP.Value = CInt(simSettingsL(svPos, 1) / 1)
        LabelLast2WRPVal.Text = Format(simSettingsW(svPos, 2), "0%")
        TrackBarLast2WRP.Value = CInt(simSettingsW(svPos, 2) * 100)
        LabelLast2WRPValPAIP.Text = CStr(simSettingsL(svPos, 2))
        TrackBarLast2WRPPAIP.Value = CInt(simSettingsL(svPos, 2) / 1)

        param = "history"
        svPos = findMatchArr(simSettingsW, param, 0, 0, False)
        LabelHistoryBatVal.Text = Format(simSettingsW(svPos, 3), "0%")
        TrackBarHistoryBat.Value = CInt(simSettingsW(svPos, 3) * 100)
        LabelHistoryBatValPAIP.Text = CStr(simSettingsL(svPos, 3))
        ' History uses steps of 15, 5 and 2, so a batter count of 450 becomes 30 on the bar.
        TrackBarHistoryBatPAIP.Value = CInt(simSettingsL(svPos, 3) / 15)
        LabelHistorySPVal.Text = Format(simSettingsW(svPos, 1), "0%")
        TrackBarHistorySP.Value = CInt(simSettingsW(svPos, 1) * 100)
        LabelHistorySPValPAIP.Text = CStr(simSettingsL(svPos, 1))
        TrackBarHistorySPPAIP.Value = CInt(simSettingsL(svPos, 1) / 5)
        LabelHistoryRPVal.Text = Format(simSettingsW(svPos, 2), "0%")
        TrackBarHistoryRP.Value = CInt(simSettingsW(svPos, 2) * 100)
        LabelHistoryRPValPAIP.Text = CStr(simSettingsL(svPos, 2))
        TrackBarHistoryRPPAIP.Value = CInt(simSettingsL(svPos, 2) / 2)

        param = "projection"
        svPos = findMatchArr(simSettingsW, param, 0, 0, False)
        ' The projection and average rows set only weight controls; no simSettingsL values are
        ' read for them.
        LabelProjectionBatVal.Text = Format(simSettingsW(svPos, 3), "0%")
        TrackBarProjectionBat.Value = CInt(simSettingsW(svPos, 3) * 100)
        LabelProjectionSPVal.Text = Format(simSettingsW(svPos, 1), "0%")
        TrackBarProjectionSP.Value = CInt(simSettingsW(svPos, 1) * 100)
        LabelProjectionRPVal.Text = Format(simSettingsW(svPos, 2), "0%")
        TrackBarProjectionRP.Value = CInt(simSettingsW(svPos, 2) * 100)

        param = "average"
        svPos = findMatchArr(simSettingsW, param, 0, 0, False)
        LabelLeagueAvgBatVal.Text = Format(simSettingsW(svPos, 3), "0%")
        TrackBarLeagueAvgBat.Value = CInt(simSettingsW(svPos, 3) * 100)
        LabelLeagueAvgSPVal.Text = Format(simSettingsW(svPos, 1), "0%")
        TrackBarLeagueAvgSP.Value = CInt(simSettingsW(svPos, 1) * 100)
        LabelLeagueAvgRPVal.Text = Format(simSettingsW(svPos, 2), "0%")
        TrackBarLeagueAvgRP.Value = CInt(simSettingsW(svPos, 2) * 100)

        ' Called only after every weight control is filled, so it runs against the loaded values.
        calcTotal("All")

    End Sub

End Class
