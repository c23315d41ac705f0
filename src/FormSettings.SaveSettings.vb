' Validates and saves the settings form, resets it to defaults, and keeps its slider labels and
' column totals current. Saving checks the default bet size and simulation count, requires the
' Bat, SP and RP weight totals to read exactly "100%", and then builds three 2-D arrays. Each
' array is written to its own file under the user folder and also replaces the shared global
' generalSettings, simSettingsW or simSettingsL. The label text set by the TrackBar handlers and
' calcTotal is the data that saveSettings reads back, so those labels must stay in the formats the
' handlers produce. Reset deletes the custom files, reloads the three globals from the data
' folder's default files and calls loadSettings.
Partial Public Class FormSettings
    Inherits Form

    ''' <summary>
    ''' Any validation failure shows a warning and returns before any file or global is touched.
    ''' Only a full pass writes all three files, updates the globals and closes the form.
    ''' </summary>
    Private Sub saveSettings()
        '-- formatting and validation
        'default bet size
        Dim defaultBetSizeTemp As String = Replace(Replace(TextBoxDefBetSize.Text, ",", ds), ".", ds)
        Dim defaultBetSize As String
        Dim defaultSimNrTemp As String
        Dim defaultSimNr As String
        Dim tempVal1 As Double
        If IsNumeric(defaultBetSizeTemp) Then
            ' Both separators were already replaced on the line above, so this parses the same
            ' text into a Double.
            tempVal1 = Replace(Replace(defaultBetSizeTemp, ",", ds), ".", ds)
            ' Sizes that round to zero or below are rejected.
            If Math.Round(tempVal1, 1) <= 0 Then
                showMsgBox("warning.png", "Default bet size must be > 0.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2, Me.Top + Me.Height / 2 - FormMsgBox.Height / 2)
                Return
            Else
                defaultBetSize = Math.Round(tempVal1, 1)
            End If
        Else
            showMsgBox("warning.png", "Default bet size must be a number > 0.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2, Me.Top + Me.Height / 2 - FormMsgBox.Height / 2)
            Return
        End If

        'nr of sims
        defaultSimNrTemp = Replace(Replace(TextBoxNrOfSims.Text, ",", ds), ".", ds)
        If IsNumeric(defaultSimNrTemp) Then
            tempVal1 = Replace(Replace(defaultSimNrTemp, ",", ds), ".", ds)
            ' Counts that round to zero or below are rejected.
            If Math.Round(tempVal1, 0) <= 0 Then
                showMsgBox("warning.png", "Number of simulations must be > 0.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2, Me.Top + Me.Height / 2 - FormMsgBox.Height / 2)
                Return
            Else
                defaultSimNr = Math.Round(tempVal1, 0)
            End If
        Else
            showMsgBox("warning.png", "Number of simulations must be a number > 0.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2, Me.Top + Me.Height / 2 - FormMsgBox.Height / 2)
            Return
        End If

        'values in %-sign columns must add up to 100%
        If LabelTotalBatVal.Text = "100%" AndAlso LabelTotalSPVal.Text = "100%" AndAlso LabelTotalRPVal.Text = "100%" Then
            'general_settings
            Dim arraySettings(6, 1) As Object
            ' In every row, column 0 keeps the existing key from generalSettings and column 1
            ' takes the new value from the form. The row order therefore has to match the order
            ' the rows already have in generalSettings.
            arraySettings(0, 0) = generalSettings(0, 0)
            arraySettings(0, 1) = ComboBoxOddsFormat.Text
            arraySettings(1, 0) = generalSettings(1, 0)
            arraySettings(1, 1) = defaultBetSize
            arraySettings(2, 0) = generalSettings(2, 0)
            arraySettings(2, 1) = defaultSimNr
            arraySettings(3, 0) = generalSettings(3, 0)
            arraySettings(3, 1) = ComboBoxParkFactors.Text
            arraySettings(4, 0) = generalSettings(4, 0)
            arraySettings(4, 1) = ComboBoxPlatoonSplits.Text
            arraySettings(5, 0) = generalSettings(5, 0)
            arraySettings(5, 1) = ComboBoxWeather.Text
            arraySettings(6, 0) = generalSettings(6, 0)
            arraySettings(6, 1) = ComboBoxUmpire.Text
            writeArrayToFile(thPath & "user\custom_general_settings.txt", arraySettings, False)
            ' The global is replaced only after the file is written, and refreshSettings runs
            ' after the replacement so that it sees the new values.
            generalSettings = arraySettings
            refreshSettings()

            'simSettingsW
            Dim arraySimSettingsW(5, 3) As Object
            ' Row 0 is copied unchanged. Rows 1 to 5 hold the weights in column 1 for SP, column 2
            ' for RP and column 3 for Bat.
            arraySimSettingsW(0, 0) = simSettingsW(0, 0)
            arraySimSettingsW(0, 1) = simSettingsW(0, 1)
            arraySimSettingsW(0, 2) = simSettingsW(0, 2)
            arraySimSettingsW(0, 3) = simSettingsW(0, 3)

            arraySimSettingsW(1, 0) = simSettingsW(1, 0)
            ' A label reading "35%" becomes CInt("35") / 100 = 0.35. CInt needs whole numbers,
            ' which the "0%" format used by the TrackBar handler always gives.
            arraySimSettingsW(1, 1) = CInt(Replace(LabelCurrentSeasonSPVal.Text, "%", "")) / 100
            arraySimSettingsW(1, 2) = CInt(Replace(LabelCurrentSeasonRPVal.Text, "%", "")) / 100
            arraySimSettingsW(1, 3) = CInt(Replace(LabelCurrentSeasonBatVal.Text, "%", "")) / 100

            arraySimSettingsW(2, 0) = simSettingsW(2, 0)
            arraySimSettingsW(2, 1) = CInt(Replace(LabelHistorySPVal.Text, "%", "")) / 100
            arraySimSettingsW(2, 2) = CInt(Replace(LabelHistoryRPVal.Text, "%", "")) / 100
            arraySimSettingsW(2, 3) = CInt(Replace(LabelHistoryBatVal.Text, "%", "")) / 100

            arraySimSettingsW(3, 0) = simSettingsW(3, 0)
            arraySimSettingsW(3, 1) = CInt(Replace(LabelLast2WSPVal.Text, "%", "")) / 100
            arraySimSettingsW(3, 2) = CInt(Replace(LabelLast2WRPVal.Text, "%", "")) / 100
            arraySimSettingsW(3, 3) = CInt(Replace(LabelLast2WBatVal.Text, "%", "")) / 100

            arraySimSettingsW(4, 0) = simSettingsW(4, 0)
            arraySimSettingsW(4, 1) = CInt(Replace(LabelProjectionSPVal.Text, "%", "")) / 100
            arraySimSettingsW(4, 2) = CInt(Replace(LabelProjectionRPVal.Text, "%", "")) / 100
            arraySimSettingsW(4, 3) = CInt(Replace(LabelProjectionBatVal.Text, "%", "")) / 100

            arraySimSettingsW(5, 0) = simSettingsW(5, 0)
            arraySimSettingsW(5, 1) = CInt(Replace(LabelLeagueAvgSPVal.Text, "%", "")) / 100
            arraySimSettingsW(5, 2) = CInt(Replace(LabelLeagueAvgRPVal.Text, "%", "")) / 100
            arraySimSettingsW(5, 3) = CInt(Replace(LabelLeagueAvgBatVal.Text, "%", "")) / 100
            ' Here the global is replaced before the file is written, unlike the order used for
            ' the general settings.
            simSettingsW = arraySimSettingsW

            writeArrayToFile(thPath & "user\custom_sim_settings_weights.txt", arraySimSettingsW, False)

            'simSettingsL
            Dim arraySimSettingsL(5, 3) As Object
            arraySimSettingsL(0, 0) = simSettingsL(0, 0)
            arraySimSettingsL(0, 1) = simSettingsL(0, 1)
            arraySimSettingsL(0, 2) = simSettingsL(0, 2)
            arraySimSettingsL(0, 3) = simSettingsL(0, 3)

            arraySimSettingsL(1, 0) = simSettingsL(1, 0)
            ' These limits are stored as the label text itself, which the PAIP TrackBar handlers
            ' set to the slider value times 10. For example, a slider at 25 stores "250".
            arraySimSettingsL(1, 1) = LabelCurrentSeasonSPValPAIP.Text
            arraySimSettingsL(1, 2) = LabelCurrentSeasonRPValPAIP.Text
            arraySimSettingsL(1, 3) = LabelCurrentSeasonBatValPAIP.Text

            arraySimSettingsL(2, 0) = simSettingsL(2, 0)
            arraySimSettingsL(2, 1) = LabelHistorySPValPAIP.Text
            arraySimSettingsL(2, 2) = LabelHistoryRPValPAIP.Text
            arraySimSettingsL(2, 3) = LabelHistoryBatValPAIP.Text

            arraySimSettingsL(3, 0) = simSettingsL(3, 0)
            arraySimSettingsL(3, 1) = LabelLast2WSPValPAIP.Text
            arraySimSettingsL(3, 2) = LabelLast2WRPValPAIP.Text
            arraySimSettingsL(3, 3) = LabelLast2WBatValPAIP.Text

            arraySimSettingsL(4, 0) = simSettingsL(4, 0)
            ' Rows 4 and 5 are always saved with these fixed numbers, whatever the form shows.
            arraySimSettingsL(4, 1) = 9
            arraySimSettingsL(4, 2) = 9
            arraySimSettingsL(4, 3) = 58

            arraySimSettingsL(5, 0) = simSettingsL(5, 0)
            arraySimSettingsL(5, 1) = 1
            arraySimSettingsL(5, 2) = 1
            arraySimSettingsL(5, 3) = 1

            simSettingsL = arraySimSettingsL
            writeArrayToFile(thPath & "user\custom_sim_settings_limits.txt", arraySimSettingsL, False)


            ' This runs only after all three globals hold the saved values.
            gcSelectedGame()

            'reload formBetSlip if a bet slip exists
            If fExists(thPath & "user\betSlip.txt") Then
                ' Closing the slip form and then showing it again makes it open afresh instead of
                ' just coming to the front.
                FormBetSlip.Close()
                FormBetSlip.Show()
            End If
            showMsgBox("ok_green.png", "Settings saved.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2, Me.Top + Me.Height / 2 - FormMsgBox.Height / 2)
            Me.Close()
        Else
            ' The form stays open with the user's edits, so the totals can be corrected and saved
            ' again.
            showMsgBox("warning.png", "All totals must equal 100%.", False, "Ok", "Cancel", Me.Left + Me.Width / 2 - FormMsgBox.Width / 2, Me.Top + Me.Height / 2 - FormMsgBox.Height / 2)
        End If
    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        saveSettings()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        ' Closes the form without writing anything, so the globals keep their earlier values.
        Me.Close()
    End Sub

    Private Sub ButtonReset_Click(sender As Object, e As EventArgs) Handles ButtonReset.Click
        ' The presence of the general settings file alone decides whether all three custom files
        ' are deleted.
        If fExists(thPath & "user\custom_general_settings.txt") Then
            My.Computer.FileSystem.DeleteFile(thPath & "user\custom_general_settings.txt")
            My.Computer.FileSystem.DeleteFile(thPath & "user\custom_sim_settings_weights.txt")
            My.Computer.FileSystem.DeleteFile(thPath & "user\custom_sim_settings_limits.txt")
        End If
        ' Each import is read out of dataArray straight away, before the next import runs, so that
        ' every global gets its own file's contents.
        importTextFile(thPath & "data\default_general_settings.txt", False)
        generalSettings = dataArray
        importTextFile(thPath & "data\default_sim_settings_weights.txt", False)
        simSettingsW = dataArray
        importTextFile(thPath & "data\default_sim_settings_limits.txt", False)
        simSettingsL = dataArray
        ' loadSettings runs last, after all three globals hold the default values.
        loadSettings()
    End Sub

    ''' <summary>
    ''' Adds up one column's five percentage labels and writes the result to its total label. Values
    ''' of 40, 20, 20, 10 and 10 add to 100, which divided by 100 gives 1.0, and the "0%" format
    ''' shows it as "100%", the exact text saveSettings checks for. "All" recomputes all three
    ''' columns, and any other selType changes nothing.
    ''' </summary>
    Private Sub calcTotal(ByVal selType As String)
        Select Case selType
            Case "Bat"
                LabelTotalBatVal.Text = Format(((CInt(Replace(LabelCurrentSeasonBatVal.Text, "%", "")) + CInt(Replace(LabelLast2WBatVal.Text, "%", "")) + CInt(Replace(LabelHistoryBatVal.Text, "%", "")) + CInt(Replace(LabelProjectionBatVal.Text, "%", "")) + CInt(Replace(LabelLeagueAvgBatVal.Text, "%", ""))) / 100), "0%")
            Case "SP"
                LabelTotalSPVal.Text = Format(((CInt(Replace(LabelCurrentSeasonSPVal.Text, "%", "")) + CInt(Replace(LabelLast2WSPVal.Text, "%", "")) + CInt(Replace(LabelHistorySPVal.Text, "%", "")) + CInt(Replace(LabelProjectionSPVal.Text, "%", "")) + CInt(Replace(LabelLeagueAvgSPVal.Text, "%", ""))) / 100), "0%")
            Case "RP"
                LabelTotalRPVal.Text = Format(((CInt(Replace(LabelCurrentSeasonRPVal.Text, "%", "")) + CInt(Replace(LabelLast2WRPVal.Text, "%", "")) + CInt(Replace(LabelHistoryRPVal.Text, "%", "")) + CInt(Replace(LabelProjectionRPVal.Text, "%", "")) + CInt(Replace(LabelLeagueAvgRPVal.Text, "%", ""))) / 100), "0%")
            Case "All"
                LabelTotalBatVal.Text = Format(((CInt(Replace(LabelCurrentSeasonBatVal.Text, "%", "")) + CInt(Replace(LabelLast2WBatVal.Text, "%", "")) + CInt(Replace(LabelHistoryBatVal.Text, "%", "")) + CInt(Replace(LabelProjectionBatVal.Text, "%", "")) + CInt(Replace(LabelLeagueAvgBatVal.Text, "%", ""))) / 100), "0%")
                LabelTotalSPVal.Text = Format(((CInt(Replace(LabelCurrentSeasonSPVal.Text, "%", "")) + CInt(Replace(LabelLast2WSPVal.Text, "%", "")) + CInt(Replace(LabelHistorySPVal.Text, "%", "")) + CInt(Replace(LabelProjectionSPVal.Text, "%", "")) + CInt(Replace(LabelLeagueAvgSPVal.Text, "%", ""))) / 100), "0%")
                LabelTotalRPVal.Text = Format(((CInt(Replace(LabelCurrentSeasonRPVal.Text, "%", "")) + CInt(Replace(LabelLast2WRPVal.Text, "%", "")) + CInt(Replace(LabelHistoryRPVal.Text, "%", "")) + CInt(Replace(LabelProjectionRPVal.Text, "%", "")) + CInt(Replace(LabelLeagueAvgRPVal.Text, "%", ""))) / 100), "0%")
        End Select
    End Sub

    Private Sub TrackBarCurrentSeasonBat_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarCurrentSeasonBat.ValueChanged
        ' A slider value of 35 becomes 0.35 and is shown as "35%". Only the Bat total is
        ' recomputed afterwards.
        LabelCurrentSeasonBatVal.Text = Format((TrackBarCurrentSeasonBat.Value / 100), "0%")
        calcTotal("Bat")
    End Sub

    Private Sub TrackBarCurrentSeasonBatPAIP_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarCurrentSeasonBatPAIP.ValueChanged
        ' The label holds ten times the slider value, and saveSettings stores that text as it
        ' stands in the limits array.
        LabelCurrentSeasonBatValPAIP.Text = TrackBarCurrentSeasonBatPAIP.Value * 10
    End Sub
End Class
