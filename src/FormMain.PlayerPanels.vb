Imports System.Text

Partial Public Class FormMain
    Inherits Form

    '-----------------------------------------
    '  STARTING PITCHERS AWAY AREA
    '-----------------------------------------
    Private Sub LabelSpAwayStatusDel_MouseLeave(sender As Object, e As EventArgs) Handles LabelSpAwayStatusDel.MouseLeave
        LabelSpAwayStatusDel.ForeColor = Color.White
    End Sub
    ''' <summary>
    ''' Deletes the away starter's per-game custom file if it exists, then rebuilds the away
    ''' starting pitcher panel and the home lineups. When the file is absent, nothing is refreshed.
    ''' </summary>
    Private Sub LabelSpAwayStatusDel_Click(sender As Object, e As EventArgs) Handles LabelSpAwayStatusDel.Click
        If fExists(thPath & "user\game_data\" & gameID & "\customSpAway.txt") = True Then
            My.Computer.FileSystem.DeleteFile(thPath & "user\game_data\" & gameID & "\customSpAway.txt")
            gcStartingPitchers("away")
            gcLineups("home")
        End If
    End Sub
    ''' <summary>
    ''' Shows the grey hover highlight only while the projection tab is active, so the active Stats
    ''' label keeps its orange look.
    ''' </summary>
    Private Sub LabelSpAwayStats_MouseHover(sender As Object, e As EventArgs) Handles LabelSpAwayStats.MouseHover
        If spAShowProjection = True Then
            LabelSpAwayStats.BackColor = Color.FromArgb(255, 215, 215, 215)
            LabelSpAwayStats.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Uses the same guard as the hover handler, so leaving an active label never clears its orange
    ''' highlight.
    ''' </summary>
    Private Sub LabelSpAwayStats_MouseLeave(sender As Object, e As EventArgs) Handles LabelSpAwayStats.MouseLeave
        If spAShowProjection = True Then
            LabelSpAwayStats.BackColor = Color.Transparent
            LabelSpAwayStats.ForeColor = Color.Silver
        End If
    End Sub
    Private Sub LabelSpAwayStats_Click(sender As Object, e As EventArgs) Handles LabelSpAwayStats.Click
        ' The two flags are always set as a pair so that exactly one is True. The hover guards and
        ' the scroll handlers rely on this.
        spAShowStats = True : spAShowProjection = False
        TabControlSpAwayStatsProj.SelectTab(0)
        LabelSpAwayStats.BackColor = Color.FromArgb(255, 255, 165, 0)
        LabelSpAwayStats.ForeColor = Color.Black
        LabelSpAwayProjection.BackColor = Color.Transparent
        LabelSpAwayProjection.ForeColor = Color.Silver
        ' Each tab's lists keep their own horizontal offset, so the arrows are reset from the
        ' stats header's current Left. For example, if stats were scrolled to -157 earlier,
        ' clicking Stats shows only the left arrow.
        If ListViewSpAwayStatsH.Left = 0 Then
            PictureBoxSpAwayScrollR.Visible = True
            PictureBoxSpAwayScrollL.Visible = False
        Else
            PictureBoxSpAwayScrollR.Visible = False
            PictureBoxSpAwayScrollL.Visible = True
        End If
    End Sub
    Private Sub LabelSpAwayProjection_MouseHover(sender As Object, e As EventArgs) Handles LabelSpAwayProjection.MouseHover
        If spAShowStats = True Then
            LabelSpAwayProjection.BackColor = Color.FromArgb(255, 215, 215, 215)
            LabelSpAwayProjection.ForeColor = Color.Black
        End If
    End Sub
    Private Sub LabelSpAwayProjection_MouseLeave(sender As Object, e As EventArgs) Handles LabelSpAwayProjection.MouseLeave
        If spAShowStats = True Then
            LabelSpAwayProjection.BackColor = Color.Transparent
            LabelSpAwayProjection.ForeColor = Color.Silver
        End If
    End Sub
    Private Sub LabelSpAwayProjection_Click(sender As Object, e As EventArgs) Handles LabelSpAwayProjection.Click
        ' Mirrors the Stats click: the flags flip, tab 1 is selected and the orange highlight
        ' moves to the Projection label.
        spAShowStats = False : spAShowProjection = True
        TabControlSpAwayStatsProj.SelectTab(1)
        LabelSpAwayStats.BackColor = Color.Transparent
        LabelSpAwayStats.ForeColor = Color.Silver
        LabelSpAwayProjection.BackColor = Color.FromArgb(255, 255, 165, 0)
        LabelSpAwayProjection.ForeColor = Color.Black
        ' The arrows follow the projection header's own offset, which the stats scroll did not
        ' change.
        If ListViewSpAwayProjH.Left = 0 Then
            PictureBoxSpAwayScrollR.Visible = True
            PictureBoxSpAwayScrollL.Visible = False
        Else
            PictureBoxSpAwayScrollR.Visible = False
            PictureBoxSpAwayScrollL.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Header and body lists move by the same amount so their columns stay aligned. Stats lists
    ''' shift 157 pixels and projection lists shift 151. Only the lists of the active tab move.
    ''' </summary>
    Private Sub PictureBoxSpAwayScrollR_Click(sender As Object, e As EventArgs) Handles PictureBoxSpAwayScrollR.Click
        PictureBoxSpAwayScrollR.Visible = False
        PictureBoxSpAwayScrollL.Visible = True
        If spAShowStats = True Then
            ListViewSpAwayStatsH.Left = 0 - 157
            ListViewSpAwayStats.Left = 0 - 157
        Else
            ListViewSpAwayProjH.Left = 0 - 151
            ListViewSpAwayProj.Left = 0 - 151
        End If
    End Sub
    ''' <summary>
    ''' Returns the active tab's lists to Left 0. The tab click handlers treat this position as
    ''' unscrolled.
    ''' </summary>
    Private Sub PictureBoxSpAwayScrollL_Click(sender As Object, e As EventArgs) Handles PictureBoxSpAwayScrollL.Click
        PictureBoxSpAwayScrollR.Visible = True
        PictureBoxSpAwayScrollL.Visible = False
        If spAShowStats = True Then
            ListViewSpAwayStatsH.Left = 0
            ListViewSpAwayStats.Left = 0
        Else
            ListViewSpAwayProjH.Left = 0
            ListViewSpAwayProj.Left = 0
        End If
    End Sub

    '-----------------------------------------
    '  STARTING PITCHERS HOME AREA
    '-----------------------------------------
    Private Sub PictureBoxSpHomeChange_MouseHover(sender As Object, e As EventArgs) Handles PictureBoxSpHomeChange.MouseHover
        ' The pitcher combo box has a fixed position at 70,258 and appears on hover. Leaving the
        ' combo box hides it again.
        ComboBoxSpHome.Top = 258
        ComboBoxSpHome.Left = 70
        ComboBoxSpHome.Visible = True
    End Sub
    Private Sub ComboBoxSpHome_MouseLeave(sender As Object, e As EventArgs) Handles ComboBoxSpHome.MouseLeave
        ComboBoxSpHome.Visible = False
    End Sub
    Private Sub ComboBoxSpHome_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSpHome.SelectedIndexChanged
        ' The box is hidden and DoEvents is called so the form repaints before the file write and
        ' the panel rebuilds run.
        ComboBoxSpHome.Visible = False : Application.DoEvents()
        ' While gameChange is True, a change of index only hides the box and resets the label
        ' colour. Nothing is saved.
        If gameChange = False Then
            ' The combo box index is used directly as a row of allPitchers, so the combo items
            ' must be in the same order. Column 0 holds the ID that CInt parses.
            Dim selectedPitcher As String = allPitchers(ComboBoxSpHome.SelectedIndex, 0)
            ' Writing only when the ID differs from homePitcher means that choosing the current
            ' starter again creates no custom file.
            If CInt(selectedPitcher) <> homePitcher Then
                ' Overwrites the file (append False) with the bare pitcher ID in ASCII and no
                ' trailing newline.
                My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\customSpHome.txt", selectedPitcher, False, Encoding.ASCII)
                ' After saving, the home starter, the away lineups and the player info are rebuilt
                ' in that order.
                gcStartingPitchers("home")
                gcLineups("away")
                gcPlayerInfo()
            End If
        End If
        ' Runs whether or not anything was saved, so the delete label always returns to white.
        LabelSpHomeStatusDel.ForeColor = Color.White
    End Sub
    Private Sub LabelSpHomeStatusDel_MouseHover(sender As Object, e As EventArgs) Handles LabelSpHomeStatusDel.MouseHover
        LabelSpHomeStatusDel.ForeColor = Color.Red
    End Sub
    Private Sub LabelSpHomeStatusDel_MouseLeave(sender As Object, e As EventArgs) Handles LabelSpHomeStatusDel.MouseLeave
        LabelSpHomeStatusDel.ForeColor = Color.White
    End Sub
    Private Sub LabelSpHomeStatusDel_Click(sender As Object, e As EventArgs) Handles LabelSpHomeStatusDel.Click
        ' Works like the away delete: it removes the home starter file if present, then rebuilds
        ' the home starter and the away lineups.
        If fExists(thPath & "user\game_data\" & gameID & "\customSpHome.txt") = True Then
            My.Computer.FileSystem.DeleteFile(thPath & "user\game_data\" & gameID & "\customSpHome.txt")
            gcStartingPitchers("Home")
            gcLineups("away")
        End If
    End Sub
    ''' <summary>
    ''' The home Stats and Projection handlers below follow the same flag rules as the away pair,
    ''' using spHShowStats and spHShowProjection.
    ''' </summary>
    Private Sub LabelSpHomeStats_MouseHover(sender As Object, e As EventArgs) Handles LabelSpHomeStats.MouseHover
        If spHShowProjection = True Then
            LabelSpHomeStats.BackColor = Color.FromArgb(255, 215, 215, 215)
            LabelSpHomeStats.ForeColor = Color.Black
        End If
    End Sub
    Private Sub LabelSpHomeStats_MouseLeave(sender As Object, e As EventArgs) Handles LabelSpHomeStats.MouseLeave
        If spHShowProjection = True Then
            LabelSpHomeStats.BackColor = Color.Transparent
            LabelSpHomeStats.ForeColor = Color.Silver
        End If
    End Sub
    Private Sub LabelSpHomeStats_Click(sender As Object, e As EventArgs) Handles LabelSpHomeStats.Click
        spHShowStats = True : spHShowProjection = False
        TabControlSpHomeStatsProj.SelectTab(0)
        LabelSpHomeStats.BackColor = Color.FromArgb(255, 255, 165, 0)
        LabelSpHomeStats.ForeColor = Color.Black
        LabelSpHomeProjection.BackColor = Color.Transparent
        LabelSpHomeProjection.ForeColor = Color.Silver
        ' Picks the visible arrow from the home stats header's saved offset, so each tab returns
        ' to where it was scrolled.
        If ListViewSpHomeStatsH.Left = 0 Then
            PictureBoxSpHomeScrollR.Visible = True
            PictureBoxSpHomeScrollL.Visible = False
        Else
            PictureBoxSpHomeScrollR.Visible = False
            PictureBoxSpHomeScrollL.Visible = True
        End If
    End Sub
    Private Sub LabelSpHomeProjection_MouseHover(sender As Object, e As EventArgs) Handles LabelSpHomeProjection.MouseHover
        If spHShowStats = True Then
            LabelSpHomeProjection.BackColor = Color.FromArgb(255, 215, 215, 215)
            LabelSpHomeProjection.ForeColor = Color.Black
        End If
    End Sub
    Private Sub LabelSpHomeProjection_MouseLeave(sender As Object, e As EventArgs) Handles LabelSpHomeProjection.MouseLeave
        If spHShowStats = True Then
            LabelSpHomeProjection.BackColor = Color.Transparent
            LabelSpHomeProjection.ForeColor = Color.Silver
        End If
    End Sub
    Private Sub LabelSpHomeProjection_Click(sender As Object, e As EventArgs) Handles LabelSpHomeProjection.Click
        spHShowStats = False : spHShowProjection = True
        TabControlSpHomeStatsProj.SelectTab(1)
        LabelSpHomeStats.BackColor = Color.Transparent
        LabelSpHomeStats.ForeColor = Color.Silver
        LabelSpHomeProjection.BackColor = Color.FromArgb(255, 255, 165, 0)
        LabelSpHomeProjection.ForeColor = Color.Black
        If ListViewSpHomeProjH.Left = 0 Then
            PictureBoxSpHomeScrollR.Visible = True
            PictureBoxSpHomeScrollL.Visible = False
        Else
            PictureBoxSpHomeScrollR.Visible = False
            PictureBoxSpHomeScrollL.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Shifts the active home tab's header and body lists together, by 157 for stats or 151 for
    ''' projection.
    ''' </summary>
    Private Sub PictureBoxSpHomeScrollR_Click(sender As Object, e As EventArgs) Handles PictureBoxSpHomeScrollR.Click
        PictureBoxSpHomeScrollR.Visible = False
        PictureBoxSpHomeScrollL.Visible = True
        If spHShowStats = True Then
            ListViewSpHomeStatsH.Left = 0 - 157
            ListViewSpHomeStats.Left = 0 - 157
        Else
            ListViewSpHomeProjH.Left = 0 - 151
            ListViewSpHomeProj.Left = 0 - 151
        End If

    End Sub
    Private Sub PictureBoxSpHomeScrollL_Click(sender As Object, e As EventArgs) Handles PictureBoxSpHomeScrollL.Click
        PictureBoxSpHomeScrollR.Visible = True
        PictureBoxSpHomeScrollL.Visible = False
        If spHShowStats = True Then
            ListViewSpHomeStatsH.Left = 0
            ListViewSpHomeStats.Left = 0
        Else
            ListViewSpHomeProjH.Left = 0
            ListViewSpHomeProj.Left = 0
        End If
    End Sub

    '-----------------------------------------
    '  LINEUPS AWAY AREA
    '-----------------------------------------
    Private Sub PictureBoxLineupsAwayScrollR_Click(sender As Object, e As EventArgs) Handles PictureBoxLineupsAwayScrollR.Click
        ' Lineup lists always shift by 136 pixels. Only the right arrow is hidden here, so the
        ' left arrow becomes the way back.
        PictureBoxLineupsAwayScrollR.Visible = False
        PictureBoxLineupsAwayScrollL.Visible = True
        ListViewLineupsAwayStatsH.Left = 0 - 136
        ListViewLineupsAwayStats.Left = 0 - 136
    End Sub
    Private Sub PictureBoxLineupsAwayScrollL_Click(sender As Object, e As EventArgs) Handles PictureBoxLineupsAwayScrollL.Click
        PictureBoxLineupsAwayScrollR.Visible = True
        PictureBoxLineupsAwayScrollL.Visible = False
        ListViewLineupsAwayStatsH.Left = 0
        ListViewLineupsAwayStats.Left = 0
    End Sub
    Private Sub ListViewLineupsAwayStats_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles ListViewLineupsAwayStats.ItemSelectionChanged
        ' The combo box is placed at coordinates that fit the unscrolled list, so no edit is
        ' offered while the list is scrolled.
        If ListViewLineupsAwayStats.Left <> 0 Then Exit Sub
        ' FocusedItem can be Nothing while the selection changes. The resulting error is caught,
        ' the handler exits without showing the box, and On Error GoTo 0 restores normal exception
        ' handling.
        On Error Resume Next : Err.Clear()
        ' Rows are 19 pixels high below a top of 73. For example, focused row 2 gives 2*19+73 =
        ' 111.
        Dim t As Integer = (ListViewLineupsAwayStats.FocusedItem.Index * 19) + 73
        If Err.Number <> 0 Then
            On Error GoTo 0
            Exit Sub
        Else
            On Error GoTo 0
        End If
        ' Looks up the lineup slot's ID in column 0 of allBatters. The result becomes the combo
        ' box index, so the combo items must follow allBatters row order.
        Dim playerIndex As Integer = findMatchArr(allBatters, CStr(awayLineup(ListViewLineupsAwayStats.FocusedItem.Index, 0)), 0, 0, False)
        ' A result of 0 is treated as no match and replaced by the index of the row keyed 999999.
        If playerIndex = 0 Then playerIndex = findMatchArr(allBatters, 999999, 0, 0, False)
        ' Setting SelectedIndex here raises SelectedIndexChanged. That handler writes nothing when
        ' the ID equals the current slot.
        ComboBoxLineupsAway.SelectedIndex = playerIndex
        ComboBoxLineupsAway.Top = t
        ComboBoxLineupsAway.Left = 36
        ComboBoxLineupsAway.Visible = True
    End Sub
    Private Sub ComboBoxLineupsAway_MouseLeave(sender As Object, e As EventArgs) Handles ComboBoxLineupsAway.MouseLeave
        ' Leaving the box hides it and rebuilds the away lineup and player info even when nothing
        ' was chosen.
        ComboBoxLineupsAway.Visible = False
        gcLineups("away")
        gcPlayerInfo()
    End Sub
    Private Sub ComboBoxLineupsAway_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxLineupsAway.SelectedIndexChanged
        ComboBoxLineupsAway.Visible = False : Application.DoEvents()
        If gameChange = False Then
            Dim selectedPlayer As String = allBatters(ComboBoxLineupsAway.SelectedIndex, 0)
            ' Compares the chosen ID with the ID currently in the focused slot. If they are equal,
            ' no file is written.
            If CInt(selectedPlayer) <> CInt(awayLineup(ListViewLineupsAwayStats.FocusedItem.Index, 0)) Then
                Dim dataToDump As String = Nothing
                For i As Integer = 0 To 8
                    If i = ListViewLineupsAwayStats.FocusedItem.Index Then
                        dataToDump = selectedPlayer & Environment.NewLine
                    ElseIf i < 8 Then
                        dataToDump = awayLineup(i, 0) + Environment.NewLine
                    Else
                        dataToDump = awayLineup(i, 0)
                    End If
                    ' The first slot overwrites the file and later slots append, so each save
                    ' replaces the whole file rather than adding to it.
                    If i = 0 Then
                        My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\customLineupAway.txt", dataToDump, False, Encoding.ASCII)
                    Else
                        My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\customLineupAway.txt", dataToDump, True, Encoding.ASCII)
                    End If
                Next i
                gcLineups("away")
                gcPlayerInfo()
            End If
        End If
    End Sub
    Private Sub LabelLineupsAwayStatusDel_MouseHover(sender As Object, e As EventArgs) Handles LabelLineupsAwayStatusDel.MouseHover
        LabelLineupsAwayStatusDel.ForeColor = Color.Red
    End Sub
    Private Sub LabelLineupsAwayStatusDel_MouseLeave(sender As Object, e As EventArgs) Handles LabelLineupsAwayStatusDel.MouseLeave
        LabelLineupsAwayStatusDel.ForeColor = Color.White
    End Sub
    Private Sub LabelLineupsAwayStatusDel_Click(sender As Object, e As EventArgs) Handles LabelLineupsAwayStatusDel.Click
        ' Removing the file, if present, followed by the rebuild returns the away lineup to
        ' whatever gcLineups loads without it.
        If fExists(thPath & "user\game_data\" & gameID & "\customLineupAway.txt") = True Then
            My.Computer.FileSystem.DeleteFile(thPath & "user\game_data\" & gameID & "\customLineupAway.txt")
            gcLineups("away")
            gcPlayerInfo()
        End If
    End Sub

    '-----------------------------------------
    '  LINEUPS HOME AREA
    '-----------------------------------------
    Private Sub PictureBoxLineupsHomeScrollR_Click(sender As Object, e As EventArgs) Handles PictureBoxLineupsHomeScrollR.Click
        ' Home lineup lists shift by the same 136 pixels as the away lists.
        PictureBoxLineupsHomeScrollR.Visible = False
        PictureBoxLineupsHomeScrollL.Visible = True
        ListViewLineupsHomeStatsH.Left = 0 - 136
        ListViewLineupsHomeStats.Left = 0 - 136
    End Sub
    Private Sub PictureBoxLineupsHomeScrollL_Click(sender As Object, e As EventArgs) Handles PictureBoxLineupsHomeScrollL.Click
        PictureBoxLineupsHomeScrollR.Visible = True
        PictureBoxLineupsHomeScrollL.Visible = False
        ListViewLineupsHomeStatsH.Left = 0
        ListViewLineupsHomeStats.Left = 0
    End Sub
    Private Sub ListViewLineupsHomeStats_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles ListViewLineupsHomeStats.ItemSelectionChanged
        ' The same rule as the away list applies: edits are only offered when the list is at Left
        ' 0.
        If ListViewLineupsHomeStats.Left <> 0 Then Exit Sub
        ' Catches a missing FocusedItem in the same way as the away handler.
        On Error Resume Next : Err.Clear()
        ' The home list starts lower, at 336. For example, row 8 gives 8*19+336 = 488.
        Dim t As Integer = (ListViewLineupsHomeStats.FocusedItem.Index * 19) + 336
        If Err.Number <> 0 Then
            On Error GoTo 0
            Exit Sub
        Else
            On Error GoTo 0
        End If
        ' Looks up the home slot's ID in allBatters and, when the result is 0, uses the 999999
        ' row.
        Dim playerIndex As Integer = findMatchArr(allBatters, CStr(homeLineup(ListViewLineupsHomeStats.FocusedItem.Index, 0)), 0, 0, False)
        If playerIndex = 0 Then playerIndex = findMatchArr(allBatters, 999999, 0, 0, False)
        ComboBoxLineupsHome.SelectedIndex = playerIndex
        ComboBoxLineupsHome.Top = t
        ComboBoxLineupsHome.Left = 36
        ComboBoxLineupsHome.Visible = True
    End Sub
    Private Sub ComboBoxLineupsHome_MouseLeave(sender As Object, e As EventArgs) Handles ComboBoxLineupsHome.MouseLeave
        ' Hides the box and rebuilds the home lineup and player info, whether or not a player was
        ' picked.
        ComboBoxLineupsHome.Visible = False
        gcLineups("home")
        gcPlayerInfo()
    End Sub
    Private Sub ComboBoxLineupsHome_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxLineupsHome.SelectedIndexChanged
        ComboBoxLineupsHome.Visible = False : Application.DoEvents()
        If gameChange = False Then
            Dim selectedPlayer As String = allBatters(ComboBoxLineupsHome.SelectedIndex, 0)
            ' A file is written only when the chosen ID differs from the focused home slot.
            If CInt(selectedPlayer) <> CInt(homeLineup(ListViewLineupsHomeStats.FocusedItem.Index, 0)) Then
                Dim dataToDump As String = Nothing
                ' Rebuilds all nine home lines with the focused row replaced. The first write
                ' overwrites the file and the rest append.
                For i As Integer = 0 To 8
                    If i = ListViewLineupsHomeStats.FocusedItem.Index Then
                        dataToDump = selectedPlayer & Environment.NewLine
                    ElseIf i < 8 Then
                        dataToDump = homeLineup(i, 0) + Environment.NewLine
                    Else
                        dataToDump = homeLineup(i, 0)
                    End If
                    If i = 0 Then
                        My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\customLineupHome.txt", dataToDump, False, Encoding.ASCII)
                    Else
                        My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\customLineupHome.txt", dataToDump, True, Encoding.ASCII)
                    End If
                Next i
                gcLineups("home")
                gcPlayerInfo()
            End If
        End If
    End Sub
    Private Sub LabelLineupsHomeStatusDel_MouseHover(sender As Object, e As EventArgs) Handles LabelLineupsHomeStatusDel.MouseHover
        LabelLineupsHomeStatusDel.ForeColor = Color.Red
    End Sub
    Private Sub LabelLineupsHomeStatusDel_MouseLeave(sender As Object, e As EventArgs) Handles LabelLineupsHomeStatusDel.MouseLeave
        LabelLineupsHomeStatusDel.ForeColor = Color.White
    End Sub
    Private Sub LabelLineupsHomeStatusDel_Click(sender As Object, e As EventArgs) Handles LabelLineupsHomeStatusDel.Click
        ' Deletes the home lineup file if present and rebuilds the home lineup and player info.
        If fExists(thPath & "user\game_data\" & gameID & "\customLineupHome.txt") = True Then
            My.Computer.FileSystem.DeleteFile(thPath & "user\game_data\" & gameID & "\customLineupHome.txt")
            gcLineups("home")
            gcPlayerInfo()
        End If
    End Sub

    '-----------------------------------------
    '  AWAY BULLPEN AREA
    '-----------------------------------------
    Private Sub PictureBoxBullpensAwayScrollR_Click(sender As Object, e As EventArgs) Handles PictureBoxBullpensAwayScrollR.Click
        ' Bullpen lists also shift by 136 pixels, moving the header and body together.
        PictureBoxBullpensAwayScrollR.Visible = False
        PictureBoxBullpensAwayScrollL.Visible = True
        ListViewBullpensAwayStatsH.Left = 0 - 136
        ListViewBullpensAwayStats.Left = 0 - 136
    End Sub
    Private Sub PictureBoxBullpensAwayScrollL_Click(sender As Object, e As EventArgs) Handles PictureBoxBullpensAwayScrollL.Click
        PictureBoxBullpensAwayScrollR.Visible = True
        PictureBoxBullpensAwayScrollL.Visible = False
        ListViewBullpensAwayStatsH.Left = 0
        ListViewBullpensAwayStats.Left = 0
    End Sub
    Private Sub ListViewBullpensAwayStats_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles ListViewBullpensAwayStats.ItemSelectionChanged
        ' As in the lineups, the combo box only appears over the unscrolled list.
        If ListViewBullpensAwayStats.Left <> 0 Then Exit Sub
        On Error Resume Next : Err.Clear()
        ' Uses the same 19-pixel rows and 73-pixel top as the away lineup. For example, row 0
        ' gives 73.
        Dim t As Integer = (ListViewBullpensAwayStats.FocusedItem.Index * 19) + 73
        If Err.Number <> 0 Then
            On Error GoTo 0
            Exit Sub
        Else
            On Error GoTo 0
        End If
        ' Bullpen arrays are read from index 1, so list row i maps to awayBullpen(i+1). For
        ' example, row 0 reads awayBullpen(1).
        Dim pitcherIndex As Integer = findMatchArr(allPitchers, CStr(awayBullpen(ListViewBullpensAwayStats.FocusedItem.Index + 1, 0)), 0, 0, False)
        If pitcherIndex = 0 Then pitcherIndex = findMatchArr(allPitchers, 999999, 0, 0, False)
        ComboBoxBullpensAway.SelectedIndex = pitcherIndex
        ComboBoxBullpensAway.Top = t
        ComboBoxBullpensAway.Left = 36
        ComboBoxBullpensAway.Visible = True
    End Sub
    Private Sub ComboBoxBullpensAway_MouseLeave(sender As Object, e As EventArgs) Handles ComboBoxBullpensAway.MouseLeave
        ' Leaving the box rebuilds the bullpen, the player info and the matchup info, even without
        ' a selection.
        ComboBoxBullpensAway.Visible = False
        gcBullpens("away")
        gcPlayerInfo()
        gcMatchupInfo()
    End Sub
    Private Sub ComboBoxBullpensAway_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBullpensAway.SelectedIndexChanged
        ComboBoxBullpensAway.Visible = False : Application.DoEvents()
        If gameChange = False Then
            Dim selectedPitcher As String = allPitchers(ComboBoxBullpensAway.SelectedIndex, 0)
            ' Compares against the same i+1 entry, so an unchanged pick writes nothing.
            If CInt(selectedPitcher) <> CInt(awayBullpen(ListViewBullpensAwayStats.FocusedItem.Index + 1, 0)) Then
                ' The file always has nine lines: a 999999 line that overwrites the file, seven
                ' pitcher lines, then a closing 999999 with no newline.
                My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\customBullpenAway.txt", "999999" & Environment.NewLine, False, Encoding.ASCII)
                Dim dataToDump As String = Nothing
                For i As Integer = 0 To 6
                    ' Each of list rows 0-6 takes the chosen ID if it is the focused row,
                    ' otherwise awayBullpen(i+1). All seven lines end with a newline.
                    If i = ListViewBullpensAwayStats.FocusedItem.Index Then dataToDump = selectedPitcher & Environment.NewLine Else dataToDump = awayBullpen(i + 1, 0) + Environment.NewLine
                    My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\customBullpenAway.txt", dataToDump, True, Encoding.ASCII)
                Next i
                My.Computer.FileSystem.WriteAllText(thPath & "user\game_data\" & gameID & "\customBullpenAway.txt", "999999", True, Encoding.ASCII)
                ' After saving, the bullpen, the player info and the matchup info are rebuilt in
                ' that order.
                gcBullpens("away")
                gcPlayerInfo()
                gcMatchupInfo()
            End If
        End If
    End Sub
    Private Sub LabelBullpensAwayStatusDel_MouseHover(sender As Object, e As EventArgs) Handles LabelBullpensAwayStatusDel.MouseHover
        LabelBullpensAwayStatusDel.ForeColor = Color.Red
    End Sub
    Private Sub LabelBullpensAwayStatusDel_MouseLeave(sender As Object, e As EventArgs) Handles LabelBullpensAwayStatusDel.MouseLeave
        LabelBullpensAwayStatusDel.ForeColor = Color.White
    End Sub
    Private Sub LabelBullpensAwayStatusDel_Click(sender As Object, e As EventArgs) Handles LabelBullpensAwayStatusDel.Click
        ' Deleting the file, if present, triggers the same three rebuilds as a save.
        If fExists(thPath & "user\game_data\" & gameID & "\customBullpenAway.txt") = True Then
            My.Computer.FileSystem.DeleteFile(thPath & "user\game_data\" & gameID & "\customBullpenAway.txt")
            gcBullpens("away")
            gcPlayerInfo()
            gcMatchupInfo()
        End If
    End Sub

    '-----------------------------------------
    '  HOME BULLPEN AREA
    '-----------------------------------------
    Private Sub PictureBoxBullpensHomeScrollR_Click(sender As Object, e As EventArgs) Handles PictureBoxBullpensHomeScrollR.Click
        ' The home bullpen lists shift by 136 pixels, like the away bullpen lists.
        PictureBoxBullpensHomeScrollR.Visible = False
        PictureBoxBullpensHomeScrollL.Visible = True
        ListViewBullpensHomeStatsH.Left = 0 - 136
        ListViewBullpensHomeStats.Left = 0 - 136
    End Sub
    Private Sub PictureBoxBullpensHomeScrollL_Click(sender As Object, e As EventArgs) Handles PictureBoxBullpensHomeScrollL.Click
        PictureBoxBullpensHomeScrollR.Visible = True
        PictureBoxBullpensHomeScrollL.Visible = False
        ListViewBullpensHomeStatsH.Left = 0
        ListViewBullpensHomeStats.Left = 0
    End Sub
    Private Sub ListViewBullpensHomeStats_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles ListViewBullpensHomeStats.ItemSelectionChanged
        ' Edits for the home bullpen are also limited to the unscrolled list.
        If ListViewBullpensHomeStats.Left <> 0 Then Exit Sub
        On Error Resume Next : Err.Clear()
        ' The home bullpen list starts at 323. For example, row 1 gives 1*19+323 = 342.
        Dim t As Integer = (ListViewBullpensHomeStats.FocusedItem.Index * 19) + 323
        If Err.Number <> 0 Then
            On Error GoTo 0
            Exit Sub
        Else
            On Error GoTo 0
        End If
        ' Uses the same i+1 offset into homeBullpen and the same 999999 fallback as the away
        ' bullpen.
        Dim pitcherIndex As Integer = findMatchArr(allPitchers, CStr(homeBullpen(ListViewBullpensHomeStats.FocusedItem.Index + 1, 0)), 0, 0, False)
        If pitcherIndex = 0 Then pitcherIndex = findMatchArr(allPitchers, 999999, 0, 0, False)
        ComboBoxBullpensHome.SelectedIndex = pitcherIndex
        ComboBoxBullpensHome.Top = t
        ComboBoxBullpensHome.Left = 36
        ComboBoxBullpensHome.Visible = True
    End Sub

End Class
