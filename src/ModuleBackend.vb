''' <summary>
''' Works out projected season wins per team from simulated game data and, around a simulation run,
''' adds NL pitcher swaps to lineups and later deletes them. projectedWins reads one folder per
''' simulated game under user\season_sim\game_data and sums each game's home and away win
''' probability into a team table. nlStarters and custLineupsDel go through every entry of the
''' schedule combo box, then restore the user's selection. They read homeTeamRow, gameID and the
''' lineup arrays after each selection change, so those globals must track the selected game.
''' nlStarters writes the customLineup files, and custLineupsDel removes them.
''' </summary>
Module ModuleBackend
    Public Sub projectedWins()

        ' Row x holds team x+1 from desTeams, which skips desTeams row 0. Column 1 builds up the
        ' expected wins, and columns 2 to 12 are never written here.
        Dim scoreMatrix(29, 12)
        'set team names
        For x = 0 To 29
            scoreMatrix(x, 0) = desTeams(x + 1, 0)
        Next
        Dim fileSystemObj, gameDataFolder, folder
        fileSystemObj = CreateObject("scripting.FileSystemObject")
        gameDataFolder = fileSystemObj.getFolder(thPath & "user\season_sim\game_data")
        Dim sourcePath As String = thPath & "user\season_sim\game_data"

        Dim homeWin, awayWin As Double
        Dim homeTeam, awayTeam As String
        For Each folder In gameDataFolder.SubFolders
            ' The team codes are taken by fixed position from the folder path relative to
            ' game_data: the away code is characters 13 to 15 and the home code is characters 20
            ' to 22, so folder names must keep that layout.
            awayTeam = Microsoft.VisualBasic.Mid(Replace(folder.Path, sourcePath, ""), 13, 3)
            homeTeam = Microsoft.VisualBasic.Mid(Replace(folder.Path, sourcePath, ""), 20, 3)
            Call importTextFile(folder.Path & "\scoreMatrix.txt", False)
            homeWin = pHome(dataArray)
            ' Each game adds exactly one expected win in total, so a home probability of 0.6
            ' credits the away team with 0.4.
            awayWin = 1 - homeWin
            ' The row index comes from matching the team code against column 0, which was filled
            ' from desTeams above.
            Dim x = findMatchArr(scoreMatrix, homeTeam, 0, 0, False)
            scoreMatrix(x, 1) += homeWin
            Dim y = findMatchArr(scoreMatrix, awayTeam, 0, 0, False)
            scoreMatrix(y, 1) += awayWin
        Next
        Call writeArrayToFile(thPath & "temp.txt", scoreMatrix, False)

    End Sub
    ''' <summary>
    ''' For each NL home game, a lineup slot holding a name found in allPitchers (row index above 0)
    ''' is replaced by that side's starting pitcher. The lineup is then saved as a custom lineup
    ''' file in the game's folder.
    ''' </summary>
    Public Sub nlStarters() 'perform after sim! 
        'after sim
        Dim x As Integer
        Dim dNum As Integer = formMain.ComboBoxSchedule.SelectedIndex
        For i = 0 To formMain.ComboBoxSchedule.Items.Count - 1
            formMain.ComboBoxSchedule.SelectedIndex = i
            If desTeams(homeTeamRow, 3) = "NL" Then
                For p = 0 To 8
                    'away p
                    x = findMatchArr(allPitchers, awayLineup(p, 0), 0, 0, False)
                    If x > 0 Then awayLineup(p, 0) = awayPitcher
                Next
                If x > 0 Then Call writeArrayToFile(thPath & "user\game_data\" & gameID & "\customLineupAway.txt", awayLineup, False)
                For p = 0 To 8
                    'home p
                    x = findMatchArr(allPitchers, homeLineup(p, 0), 0, 0, False)
                    If x > 0 Then homeLineup(p, 0) = homePitcher
                Next
                If x > 0 Then Call writeArrayToFile(thPath & "user\game_data\" & gameID & "\customLineupHome.txt", homeLineup, False)
            End If
        Next
        ' Selecting the first index again brings back the game the user had selected before the
        ' loop.
        formMain.ComboBoxSchedule.SelectedIndex = dNum
    End Sub
    ''' <summary>
    ''' Goes through the same NL games as nlStarters and deletes any customLineup files found. The
    ''' existence check avoids calling DeleteFile on a file that is missing.
    ''' </summary>
    Public Sub custLineupsDel() 'perform after sim! 
        'remove custom lineups
        Dim dNum As Integer = formMain.ComboBoxSchedule.SelectedIndex
        For i = 0 To formMain.ComboBoxSchedule.Items.Count - 1
            formMain.ComboBoxSchedule.SelectedIndex = i
            If desTeams(homeTeamRow, 3) = "NL" Then
                If fExists(thPath & "user\game_data\" & gameID & "\customLineupAway.txt") = True Then My.Computer.FileSystem.DeleteFile(thPath & "user\game_data\" & gameID & "\customLineupAway.txt")
                If fExists(thPath & "user\game_data\" & gameID & "\customLineupHome.txt") = True Then My.Computer.FileSystem.DeleteFile(thPath & "user\game_data\" & gameID & "\customLineupHome.txt")
            End If
        Next
        formMain.ComboBoxSchedule.SelectedIndex = dNum
    End Sub
End Module
