' Main window setup: at load it fills the pitcher, batter, umpire and game pickers from shared
' arrays, sets list view headers and panel colors, then calls gameChangeEvents once the first game
' is selected. Player names that sit on adjacent rows get a handedness tag from each player's game
' stats file so the duplicates can be told apart, while other names are added bare. The load code
' reads allPitchers, allBatters, umpires, schedule, desTeams and thPath, so these must be filled
' before the form loads. Resize handlers drop the background image while dragging and hide or show
' the bet slip window when the form is minimized or restored.
Option Explicit On


Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FormMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim gameVar As String
            Dim readFile As Boolean
            Dim dimArr As Integer
            Dim desChars As String
            Dim fixedArr() As String
            Dim colArr() As Integer
            Dim aI As Integer

            ' Pitchers
            dimArr = UBound(allPitchers)
            For aI = 0 To dimArr
                ' A name is tagged when it equals the next or the previous row. AndAlso
                ' short-circuits, so the aI + 1 and aI - 1 lookups never run past either end of
                ' the array. If rows 4 and 5 share a name, row 4 matches here and row 5 matches
                ' the ElseIf.
                If aI < UBound(allPitchers) AndAlso allPitchers(aI, 1) = allPitchers(aI + 1, 1) Then
                    readFile = fExists(thPath & "data\players\pitchers\game_stats\" & allPitchers(aI, 0) & ".txt")
                    If readFile Then
                        importTextFile(thPath & "data\players\pitchers\game_stats\" & allPitchers(aI, 0) & ".txt", False)
                        ' After the import, column 6 of the last row of dataArray supplies the
                        ' tag. A missing stats file gives " (N/A)" instead.
                        gameVar = " (" & dataArray(UBound(dataArray), 6) & ")"   ' Handed
                    Else
                        gameVar = " (N/A)"
                    End If
                    ComboBoxSpAway.Items.Add(allPitchers(aI, 1) & gameVar)
                    ComboBoxSpHome.Items.Add(allPitchers(aI, 1) & gameVar)
                    ComboBoxBullpensAway.Items.Add(allPitchers(aI, 1) & gameVar)
                    ComboBoxBullpensHome.Items.Add(allPitchers(aI, 1) & gameVar)
                ElseIf aI > 0 AndAlso allPitchers(aI, 1) = allPitchers(aI - 1, 1) Then
                    readFile = fExists(thPath & "data\players\pitchers\game_stats\" & allPitchers(aI, 0) & ".txt")
                    If readFile Then
                        importTextFile(thPath & "data\players\pitchers\game_stats\" & allPitchers(aI, 0) & ".txt", False)
                        gameVar = " (" & dataArray(UBound(dataArray), 6) & ")"   ' Handed
                    Else
                        gameVar = " (N/A)"
                    End If
                    ComboBoxSpAway.Items.Add(allPitchers(aI, 1) & gameVar)
                    ComboBoxSpHome.Items.Add(allPitchers(aI, 1) & gameVar)
                    ComboBoxBullpensAway.Items.Add(allPitchers(aI, 1) & gameVar)
                    ComboBoxBullpensHome.Items.Add(allPitchers(aI, 1) & gameVar)
                Else
                    ' Unique names are added without a tag and without touching any file.
                    ComboBoxSpAway.Items.Add(allPitchers(aI, 1))
                    ComboBoxSpHome.Items.Add(allPitchers(aI, 1))
                    ComboBoxBullpensAway.Items.Add(allPitchers(aI, 1))
                    ComboBoxBullpensHome.Items.Add(allPitchers(aI, 1))
                End If
            Next

            ' Widths are set only after the items are added, and use the same 162 for every
            ' picker.
            ComboBoxSpAway.Width = 162
            ComboBoxSpHome.Width = 162
            ComboBoxBullpensAway.Width = 162
            ComboBoxBullpensHome.Width = 162

            ' Set listview headers
            desChars = "Stats|IP|ERA|SO|WHIP|HR|Pit|FBvelo"
            fixedArr = desChars.Split("|")
            ' Each width array must have as many entries as the header names split above: 8 here,
            ' 7 and 6 for the lineup and bullpen lists.
            colArr = {90, 69, 48, 48, 48, 36, 48, 54}
            ' Away and home lists share the same names and widths, so both stat panels line up.
            General.lvHeader(ListViewSpAwayStatsH, fixedArr, True, colArr)
            General.lvHeader(ListViewSpHomeStatsH, fixedArr, True, colArr)

            desChars = "vs|1B|2B|3B|HR|BB|SO|xERA"
            fixedArr = desChars.Split("|")
            colArr = {51, 51, 51, 51, 51, 51, 51, 51}
            General.lvHeader(ListViewSpAwayProjH, fixedArr, True, colArr)
            General.lvHeader(ListViewSpHomeProjH, fixedArr, True, colArr)

            ' Batters
            dimArr = UBound(allBatters)
            ' Works like the pitcher loop, except the batter tag comes from column 5 of the stats
            ' file, not 6.
            For aI = 0 To dimArr
                If aI < UBound(allBatters) AndAlso allBatters(aI, 1) = allBatters(aI + 1, 1) Then
                    readFile = fExists(thPath & "data\players\batters\game_stats\" & allBatters(aI, 0) & ".txt")
                    If readFile Then
                        importTextFile(thPath & "data\players\batters\game_stats\" & allBatters(aI, 0) & ".txt", False)
                        gameVar = " (" & dataArray(UBound(dataArray), 5) & ")"   ' Handed
                    Else
                        gameVar = " (N/A)"
                    End If
                    ComboBoxLineupsAway.Items.Add(allBatters(aI, 1) & gameVar)
                    ComboBoxLineupsHome.Items.Add(allBatters(aI, 1) & gameVar)
                ElseIf aI > 0 AndAlso allBatters(aI, 1) = allBatters(aI - 1, 1) Then
                    readFile = fExists(thPath & "data\players\batters\game_stats\" & allBatters(aI, 0) & ".txt")
                    If readFile Then
                        importTextFile(thPath & "data\players\batters\game_stats\" & allBatters(aI, 0) & ".txt", False)
                        gameVar = " (" & dataArray(UBound(dataArray), 5) & ")"   ' Handed
                    Else
                        gameVar = " (N/A)"
                    End If
                    ComboBoxLineupsAway.Items.Add(allBatters(aI, 1) & gameVar)
                    ComboBoxLineupsHome.Items.Add(allBatters(aI, 1) & gameVar)
                Else
                    ComboBoxLineupsAway.Items.Add(allBatters(aI, 1))
                    ComboBoxLineupsHome.Items.Add(allBatters(aI, 1))
                End If
            Next

            ComboBoxLineupsAway.Width = 162
            ComboBoxLineupsHome.Width = 162

            desChars = "Nr|Batter|PA|H|HR|SO|wOBA"
            fixedArr = desChars.Split("|")
            colArr = {24, 120, 42, 42, 42, 42, 48}
            General.lvHeader(ListViewLineupsAwayStatsH, fixedArr, True, colArr)
            General.lvHeader(ListViewLineupsHomeStatsH, fixedArr, True, colArr)

            desChars = "Pos|Pitcher|IP|SO|WHIP|HR"
            fixedArr = desChars.Split("|")
            colArr = {27, 120, 42, 42, 48, 42}
            General.lvHeader(ListViewBullpensAwayStatsH, fixedArr, True, colArr)
            General.lvHeader(ListViewBullpensHomeStatsH, fixedArr, True, colArr)

            ' Umps
            dimArr = UBound(umpires)
            For aI = 0 To dimArr
                ' Each umpire is listed by column 8, in array order.
                ComboBoxUmpires.Items.Add(umpires(aI, 8))
            Next

            ComboBoxUmpires.Width = 162

            ' Load Schedule Combobox
            Dim startMatch As Integer = General.findMatchArr(schedule, gameDate, 1, 0, False)
            ' The two lookups differ only in the fourth argument. The loop below lists every
            ' schedule row between them, inclusive.
            Dim endMatch As Integer = General.findMatchArr(schedule, gameDate, 1, 1, False)

            For aI = startMatch To endMatch
                ' Periods in the formatted start time become colons, so a time that formats as
                ' "7.05" still shows as "7:05". Columns 6 and 7 are looked up in desTeams and
                ' shown by column 2, giving "away at home".
                ComboBoxSchedule.Items.Add(Replace(Format(TimeValue(schedule(aI, 2)), "h:mm"), ".", ":") & "   " & desTeams(findMatchArr(desTeams, schedule(aI, 6), 0, 0, False), 2) & " at " & desTeams(findMatchArr(desTeams, schedule(aI, 7), 0, 0, False), 2))
            Next
            ' If no game matched, findMatchArr gives row 0 for both ends, so row 0's game is
            ' listed and the list is never empty.
            ComboBoxSchedule.SelectedIndex = 0

            ' gameChangeEvents runs only after every picker is filled and a game is selected, so
            ' it sees complete lists.
            LabelDate.Text = xlDateToDate(gameDate, "MMM d, yyyy")
            gameChangeEvents()

            ' Simulator colors
            Dim ctl As Control

            ' Inside PanelSim4, only panels whose names contain Away, Home, Under or Over get the
            ' half-transparent grey. In PanelSim, every panel does.
            For Each ctl In PanelSim4.Controls
                If InStr(1, ctl.Name, "Panel") > 0 Then
                    If InStr(1, ctl.Name, "Away") > 0 Or InStr(1, ctl.Name, "Home") > 0 Or
                                InStr(1, ctl.Name, "Under") > 0 Or InStr(1, ctl.Name, "Over") > 0 Then
                        ctl.BackColor = Color.FromArgb(125, 95, 95, 95)
                    End If
                End If
            Next
            For Each ctl In PanelSim.Controls
                If InStr(1, ctl.Name, "Panel") > 0 Then ctl.BackColor = Color.FromArgb(125, 95, 95, 95)
            Next

            ' These panels use a darker, more opaque grey than the simulator panels.
            PanelSim6.BackColor = Color.FromArgb(170, 45, 45, 45)
            PanelMl.BackColor = Color.FromArgb(145, 45, 45, 45)
            PanelRl.BackColor = Color.FromArgb(145, 45, 45, 45)
            PanelTot.BackColor = Color.FromArgb(145, 45, 45, 45)
            PanelUmpireStatus.BackColor = Color.FromArgb(145, 45, 45, 45)

            ' With LabelRefresh3 hidden, the question label moves to 6 pixels right of
            ' LabelRefresh2 to close the gap.
            If Not LabelRefresh3.Visible Then LabelRefreshQuestion.Left = LabelRefresh2.Left + LabelRefresh2.Width + 6

            ' LabelBackEnd is shown only when hk.txt exists and its first row reads "Back-end" and
            ' "TRUE".
            If fExists(thPath & "hk.txt") Then
                importTextFile(thPath & "hk.txt", False)
                If dataArray(0, 0) = "Back-end" AndAlso dataArray(0, 1) = "TRUE" Then LabelBackEnd.Visible = True
            End If
        Catch ex As Exception
            ' Any exception ends the rest of the setup and shows its message, headed with the form
            ' name.
            MsgBox("FormMain" & vbCrLf & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Layout is suspended and the background image dropped for the whole drag. ResizeEnd must
    ''' resume layout, or the form stays frozen.
    ''' </summary>
    Private Sub FormMain_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        SuspendLayout()
        BackgroundImage = Nothing
    End Sub

    Private Sub FormMain_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        ResumeLayout()
        ' The image returns only when the final width equals MaximumSize.Width. Any smaller size
        ' leaves the form without it.
        If Width = MaximumSize.Width Then BackgroundImage = bgImage
    End Sub

    ''' <summary>
    ''' This fires on every size change, not just minimize. Whenever betSlip.txt exists, the bet
    ''' slip window is hidden while minimized and shown again on any other resize once loading has
    ''' finished.
    ''' </summary>
    Private Sub FormMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If formMainLoaded AndAlso WindowState = FormWindowState.Minimized AndAlso fExists(thPath & "user\betSlip.txt") Then
            My.Forms.FormBetSlip.Visible = False
        ElseIf formMainLoaded AndAlso fExists(thPath & "user\betSlip.txt") Then
            My.Forms.FormBetSlip.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Hover turns the refresh label lime green, and leaving it restores grey.
    ''' </summary>
    Private Sub LabelRefresh_MouseHover(sender As Object, e As EventArgs) Handles LabelRefresh.MouseHover
        LabelRefresh.BackColor = System.Drawing.Color.LimeGreen
    End Sub

    Private Sub LabelRefresh_MouseLeave(sender As Object, e As EventArgs) Handles LabelRefresh.MouseLeave
        LabelRefresh.BackColor = System.Drawing.Color.Gray
    End Sub

End Class
