''' <summary>
''' Loads the data tables the program needs at startup from text files under thPath into shared
''' module-level arrays, one file per step, updating the FormIni2 label and progress bar before each
''' read. importTextFile leaves each result in the shared dataArray. The code checks dataArray for
''' the "#N/A" marker in its first cell and stores it in its own global before the next import. The
''' umpire, pitcher and batter tables are reshaped after loading, and the league averages become
''' probability rows. A marker file, dataErr.txt, is created first and deleted only at the end of a
''' good run; on a missing file or an exception, the step count is written into it and the process
''' exits.
''' </summary>
Module ModuleIni

    Public Sub initialize()

        ' i and j are shared by every loop below, and the pitcher and batter reorder loops rely on
        ' j keeping its value from one position to the next once i reaches 10.
        Dim i As Integer
        Dim j As Integer
        ' b counts the load steps started so far. It drives the progress bar and is the number
        ' written to dataErr.txt if loading stops, so a failure reading team_colors.txt, the third
        ' step, leaves 3 in the file.
        Dim b As Integer = 0
        Dim c As Integer = 25 'must adjust this number with the final step of the load 

        ' Left as Object so that the ReDim below gives nine elements that start as Nothing, which
        ' the first += adds to as if it were zero.
        Dim pitchersArr As Object

        'create initialization flag
        Try
            ' The marker holds "1" before anything loads, so it stays on disk if the process is
            ' killed mid-load. A good run deletes it at the end, and a failed run overwrites it
            ' with b.
            My.Computer.FileSystem.WriteAllText(thPath & "dataErr.txt", "1", False, System.Text.Encoding.ASCII)
            FormIni2.LabelInfo.Text = "Creating schedule"
            b = b + 1
            ' The Double result is rounded into the integer property. With c = 25 each step adds
            ' 4, so b = 3 gives 300 / 25 = 12, and the injuries file, step 25, gives exactly 100.
            ' Adding steps without raising c would push the value past 100.
            FormIni2.ProgressBarIni.Value = (100 * b) / c
            ' DoEvents lets the form repaint the new label and bar value before the file read that
            ' follows blocks the thread.
            Application.DoEvents()
            ' The loaded table is read back from the global dataArray afterwards, not from a
            ' return value. A failed read is signalled by "#N/A" in cell (0, 0).
            importTextFile(thPath & "data\schedule.txt", False)
            ' This branch only marks the failure. Every later step sits inside the Else, so the
            ' first missing file skips all remaining imports and falls through to the dataErr
            ' check after the chain.
            If dataArray(0, 0) = "#N/A" Then
                dataErr = True
            Else
                ' Each table is taken out of dataArray into its own global here, because the next
                ' importTextFile call also delivers its result through dataArray.
                schedule = dataArray
                FormIni2.LabelInfo.Text = "Importing team information"
                b = b + 1
                FormIni2.ProgressBarIni.Value = (100 * b) / c
                Application.DoEvents()
                importTextFile(thPath & "data\des_teams.txt", False)
                If dataArray(0, 0) = "#N/A" Then
                    dataErr = True
                Else
                    desTeams = dataArray
                    FormIni2.LabelInfo.Text = "Importing team information"
                    b = b + 1
                    FormIni2.ProgressBarIni.Value = (100 * b) / c
                    Application.DoEvents()
                    importTextFile(thPath & "data\team_colors.txt", False)
                    If dataArray(0, 0) = "#N/A" Then
                        dataErr = True
                    Else
                        teamColors = dataArray
                        FormIni2.LabelInfo.Text = "Importing weather information"
                        b = b + 1
                        FormIni2.ProgressBarIni.Value = (100 * b) / c
                        Application.DoEvents()
                        ' The seven weather files (roof, temperature, wind, and wind for 1B, 2B,
                        ' 3B and HR) are steps 4 to 10, each stored as read in its own global.
                        importTextFile(thPath & "data\weather_roof.txt", False)
                        If dataArray(0, 0) = "#N/A" Then
                            dataErr = True
                        Else
                            weatherRoof = dataArray
                            FormIni2.LabelInfo.Text = "Importing weather information"
                            b = b + 1
                            FormIni2.ProgressBarIni.Value = (100 * b) / c
                            Application.DoEvents()
                            importTextFile(thPath & "data\weather_temp.txt", False)
                            If dataArray(0, 0) = "#N/A" Then
                                dataErr = True
                            Else
                                weatherTemp = dataArray
                                FormIni2.LabelInfo.Text = "Importing weather information"
                                b = b + 1
                                FormIni2.ProgressBarIni.Value = (100 * b) / c
                                Application.DoEvents()
                                importTextFile(thPath & "data\weather_wind.txt", False)
                                If dataArray(0, 0) = "#N/A" Then
                                    dataErr = True
                                Else
                                    weatherWind = dataArray
                                    FormIni2.LabelInfo.Text = "Importing weather information"
                                    b = b + 1
                                    FormIni2.ProgressBarIni.Value = (100 * b) / c
                                    Application.DoEvents()
                                    importTextFile(thPath & "data\weather_wind_1B.txt", False)
                                    If dataArray(0, 0) = "#N/A" Then
                                        dataErr = True
                                    Else
                                        weatherWind1B = dataArray
                                        FormIni2.LabelInfo.Text = "Importing weather information"
                                        b = b + 1
                                        FormIni2.ProgressBarIni.Value = (100 * b) / c
                                        Application.DoEvents()
                                        importTextFile(thPath & "data\weather_wind_2B.txt", False)
                                        If dataArray(0, 0) = "#N/A" Then
                                            dataErr = True
                                        Else
                                            weatherWind2B = dataArray
                                            FormIni2.LabelInfo.Text = "Importing weather information"
                                            b = b + 1
                                            FormIni2.ProgressBarIni.Value = (100 * b) / c
                                            Application.DoEvents()
                                            importTextFile(thPath & "data\weather_wind_3B.txt", False)
                                            If dataArray(0, 0) = "#N/A" Then
                                                dataErr = True
                                            Else
                                                weatherWind3B = dataArray
                                                FormIni2.LabelInfo.Text = "Importing weather information"
                                                b = b + 1
                                                FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                Application.DoEvents()
                                                importTextFile(thPath & "data\weather_wind_HR.txt", False)
                                                If dataArray(0, 0) = "#N/A" Then
                                                    dataErr = True
                                                Else
                                                    weatherWindHR = dataArray
                                                    FormIni2.LabelInfo.Text = "Importing umpire information"
                                                    b = b + 1
                                                    FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                    Application.DoEvents()
                                                    ' The umpire file is the first table reshaped rather
                                                    ' than stored as read: its row 0 is skipped and
                                                    ' three computed columns are added.
                                                    importTextFile(thPath & "data\umpires.txt", False)
                                                    If dataArray(0, 0) = "#N/A" Then
                                                        dataErr = True
                                                    Else
                                                        ' The new table keeps dataArray's row count. Row 0
                                                        ' of the file is dropped, and the freed last row is
                                                        ' left for the "MLB Umpire" entry. Three columns are
                                                        ' added after the file's last column.
                                                        ReDim umpires(UBound(dataArray, 1), UBound(dataArray, 2) + 3)
                                                        ' Stops one short of the last row so that data row i
                                                        ' + 1 always exists. When the loop ends, i equals
                                                        ' the last row's index, which the lines after the
                                                        ' loop rely on.
                                                        For i = 0 To UBound(umpires, 1) - 1
                                                            For j = 0 To UBound(dataArray, 2)
                                                                umpires(i, j) = dataArray(i + 1, j)
                                                            Next
                                                            ' Rows with an empty first column get no computed
                                                            ' values and no reordered name.
                                                            If umpires(i, 0) <> "" Then
                                                                ' First computed column: the weight w = Min(col2 /
                                                                ' 1000, 1) blends a ratio with 1. For col2 = 500 and
                                                                ' col4 = 49: 49 / 500 / 0.089 = 1.1011, then 0.1011
                                                                ' × 0.211 × 0.625 + 1 = 1.0133, then 0.5 × 1.0133 +
                                                                ' 0.5 = 1.0067. From 1000 up in column 2 the ratio
                                                                ' counts fully; below that the result leans toward
                                                                ' 1.
                                                                umpires(i, UBound(dataArray, 2) + 1) = Math.Min(CDbl(umpires(i, 2)) / 1000, 1) * ((CDbl(umpires(i, 4)) / CDbl(umpires(i, 2)) / 0.089 - 1) * 0.211 * 0.625 + 1) + (1 - Math.Min(CDbl(umpires(i, 2)) / 1000, 1))
                                                                ' Second computed column: it uses the same weight
                                                                ' from column 2, but the ratio is col5 / col3
                                                                ' against 0.094, scaled by 0.077. For col2 = 1000,
                                                                ' col3 = 400 and col5 = 40: 40 / 400 / 0.094 =
                                                                ' 1.0638, and 0.0638 × 0.077 + 1 = 1.0049 at full
                                                                ' weight.
                                                                umpires(i, UBound(dataArray, 2) + 2) = Math.Min(CDbl(umpires(i, 2)) / 1000, 1) * ((CDbl(umpires(i, 5)) / CDbl(umpires(i, 3)) / 0.094 - 1) * 0.077 + 1) + (1 - Math.Min(CDbl(umpires(i, 2)) / 1000, 1))
                                                                Dim space As Integer
                                                                ' Finds the first space in the full name in column 1
                                                                ' and stops there, so "First Middle Last" splits
                                                                ' into "First" and "Middle Last".
                                                                For j = 1 To Len(umpires(i, 1))
                                                                    If Mid(umpires(i, 1), j, 1) = " " Then
                                                                        space = j
                                                                        Exit For
                                                                    End If
                                                                Next
                                                                ' Rewrites "First Last" as "Last, First". For that
                                                                ' 10-character string, space = 6, Right takes 10 − 6
                                                                ' = 4 characters and Left takes 5, giving "Last,
                                                                ' First". The result goes into the last added
                                                                ' column.
                                                                Dim myName As String = Right(umpires(i, 1), Len(umpires(i, 1)) - space) & ", " & Left(umpires(i, 1), space - 1)
                                                                umpires(i, UBound(dataArray, 2) + 3) = myName
                                                            End If
                                                        Next
                                                        ' i now equals the last row index, because the For
                                                        ' loop left it one past its limit. These lines fill
                                                        ' that spare row with a placeholder umpire.
                                                        umpires(i, 0) = "888888"
                                                        umpires(i, 1) = "MLB Umpire"
                                                        ' Columns 6, 7 and 8 are written by number here, but
                                                        ' by UBound(dataArray, 2) + 1 to + 3 above. They are
                                                        ' the same columns only when the umpire file has six
                                                        ' columns (0 to 5). The placeholder gets 1 in both
                                                        ' computed columns, the value the blend approaches
                                                        ' as column 2 falls toward zero.
                                                        umpires(i, 6) = 1
                                                        umpires(i, 7) = 1
                                                        umpires(i, 8) = "MLB Umpire"
                                                        ' createOneDimArr is given the table and column 8,
                                                        ' the "Last, First" column that sortByIndex is later
                                                        ' told to use.
                                                        Dim myArr = createOneDimArr(umpires, 8)
                                                        ' Array.Sort orders myArr in place with the default
                                                        ' comparer before it is handed to sortByIndex.
                                                        Array.Sort(myArr)
                                                        ' sortByIndex receives the table, column 8 and the
                                                        ' sorted values, and its result replaces umpires.
                                                        umpires = sortByIndex(umpires, 8, myArr, True)
                                                        ' removeEmptyRows is keyed on column 0, the id
                                                        ' column, which is empty for rows skipped above.
                                                        umpires = removeEmptyRows(umpires, 0)

                                                        FormIni2.LabelInfo.Text = "Importing general settings"
                                                        b = b + 1
                                                        FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                        Application.DoEvents()
                                                        ' A file under user\ replaces the shipped default
                                                        ' under data\; only one of the two is read.
                                                        If fExists(thPath & "user\custom_general_settings.txt") Then
                                                            importTextFile(thPath & "user\custom_general_settings.txt", False)
                                                        Else
                                                            importTextFile(thPath & "data\default_general_settings.txt", False)
                                                        End If
                                                        If dataArray(0, 0) = "#N/A" Then
                                                            dataErr = True
                                                        Else
                                                            generalSettings = dataArray
                                                            ' refreshSettings runs only after generalSettings
                                                            ' holds the table just read, and before the
                                                            ' simulation settings load.
                                                            Call refreshSettings()
                                                            FormIni2.LabelInfo.Text = "Importing simulation settings"
                                                            b = b + 1
                                                            FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                            Application.DoEvents()
                                                            ' Same override rule as the general settings: custom
                                                            ' weights replace the defaults.
                                                            If fExists(thPath & "user\custom_sim_settings_weights.txt") Then
                                                                importTextFile(thPath & "user\custom_sim_settings_weights.txt", False)
                                                            Else
                                                                importTextFile(thPath & "data\default_sim_settings_weights.txt", False)
                                                            End If
                                                            If dataArray(0, 0) = "#N/A" Then
                                                                dataErr = True
                                                            Else
                                                                simSettingsW = dataArray
                                                                ' When the custom limits file exists, it is changed
                                                                ' on disk at every start. Cells (4, 1), (4, 2) and
                                                                ' (4, 3) are set to 9, 9 and 58, the table is
                                                                ' written back to the same file, and the file is
                                                                ' read again, so simSettingsL gets the reread
                                                                ' version.
                                                                If fExists(thPath & "user\custom_sim_settings_limits.txt") Then
                                                                    importTextFile(thPath & "user\custom_sim_settings_limits.txt", False)
                                                                    dataArray(4, 1) = 9
                                                                    dataArray(4, 2) = 9
                                                                    dataArray(4, 3) = 58
                                                                    writeArrayToFile(thPath & "user\custom_sim_settings_limits.txt", dataArray, False)
                                                                    importTextFile(thPath & "user\custom_sim_settings_limits.txt", False)
                                                                Else
                                                                    ' Without a custom file, the default limits are read
                                                                    ' as they are, with no cells changed.
                                                                    importTextFile(thPath & "data\default_sim_settings_limits.txt", False)
                                                                End If
                                                                ' This check covers whichever limits read came last;
                                                                ' on the custom path, that is the reread of the
                                                                ' rewritten file.
                                                                If dataArray(0, 0) = "#N/A" Then
                                                                    dataErr = True
                                                                Else
                                                                    simSettingsL = dataArray
                                                                    FormIni2.LabelInfo.Text = "Importing pitchers DES"
                                                                    b = b + 1
                                                                    FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                                    Application.DoEvents()
                                                                    ' The pitcher and batter DES lists are the only
                                                                    ' imports here that pass True as importTextFile's
                                                                    ' second argument.
                                                                    importTextFile(thPath & "data\players\pitchers\des\all_pitchers.txt", True)
                                                                    If dataArray(0, 0) = "#N/A" Then
                                                                        dataErr = True
                                                                    Else
                                                                        ' One row more than dataArray holds, for a catch-all
                                                                        ' "MLB pitcher" row added after the copy. Unlike the
                                                                        ' umpire table, row 0 of the file is copied too.
                                                                        ReDim allPitchers(UBound(dataArray, 1) + 1, UBound(dataArray, 2))
                                                                        For i = 0 To UBound(dataArray, 1)
                                                                            For j = 0 To UBound(dataArray, 2)
                                                                                If j = 1 Then
                                                                                    ' In column 1 each "|" becomes ",", so "Last|First"
                                                                                    ' turns into "Last,First". Other columns are copied
                                                                                    ' as read.
                                                                                    allPitchers(i, j) = Replace(dataArray(i, j), "|", ",")
                                                                                Else
                                                                                    allPitchers(i, j) = dataArray(i, j)
                                                                                End If
                                                                            Next
                                                                        Next
                                                                        ' After the copy loop, i is one past dataArray's
                                                                        ' last row, which is the extra row. It gets id
                                                                        ' "999999", "MLB pitcher" in columns 1 to 3, "R" in
                                                                        ' column 4 and zeros in 5 to 7, so the file needs at
                                                                        ' least eight columns or this throws into the Catch.
                                                                        allPitchers(i, 0) = "999999"
                                                                        allPitchers(i, 1) = "MLB pitcher"
                                                                        allPitchers(i, 2) = "MLB pitcher"
                                                                        allPitchers(i, 3) = "MLB pitcher"
                                                                        allPitchers(i, 4) = "R"
                                                                        allPitchers(i, 5) = 0
                                                                        allPitchers(i, 6) = 0
                                                                        allPitchers(i, 7) = 0
                                                                        ' createOneDimArr is asked for column 1 and column 0
                                                                        ' of the table, the placeholder row included.
                                                                        Dim firstSort = createOneDimArr(allPitchers, 1)
                                                                        Dim secondSort = createOneDimArr(allPitchers, 0)
                                                                        ' Array.Sort with two arrays sorts firstSort and
                                                                        ' applies the same moves to secondSort, so each
                                                                        ' secondSort entry stays paired with the firstSort
                                                                        ' entry it started beside.
                                                                        Array.Sort(firstSort, secondSort)

                                                                        ' Same shape as allPitchers; rows the loop never
                                                                        ' fills stay Nothing.
                                                                        Dim empArr(UBound(allPitchers, 1), UBound(allPitchers, 2)) As Object
                                                                        Dim index As Integer
                                                                        Dim k As Integer
                                                                        ' Rebuilds the pitcher table in name order. For each
                                                                        ' sorted position, the row found by the id there
                                                                        ' gives an id, which is then looked for in the sorted id list
                                                                        ' starting at position i + j. The row holding the id
                                                                        ' found there becomes row i of empArr.
                                                                        For i = 0 To UBound(allPitchers, 1) Step 1
                                                                            ' findMatchArr is asked for secondSort(i) in column
                                                                            ' 0, and its result is used as a row index into
                                                                            ' allPitchers.
                                                                            index = findMatchArr(allPitchers, secondSort(i), 0, 0, False)
                                                                            ' For the first ten positions j is set to −i, so the
                                                                            ' scan below starts at secondSort(0). From i = 10
                                                                            ' on, j keeps the offset left by the previous
                                                                            ' position.
                                                                            If i < 10 Then
                                                                                j = -1 * i
                                                                            End If
                                                                            ' If the row found has no id, position i is skipped
                                                                            ' and empArr row i stays Nothing.
                                                                            If allPitchers(index, 0) <> Nothing Then
                                                                                ' Checks that the scan's starting position, i + j,
                                                                                ' lies inside the sorted list.
                                                                                If (i + j) <= UBound(firstSort, 1) Then
                                                                                    ' Moves j forward until secondSort(i + j) equals the
                                                                                    ' id of the row found above. With unique ids this
                                                                                    ' ends at j = 0, and j then stays 0 for later
                                                                                    ' positions. Without a match, the scan gives up once
                                                                                    ' j passes 10, leaving j = 11.
                                                                                    Do Until allPitchers(index, 0) = secondSort(i + j)
                                                                                        If j > 10 Then
                                                                                            Exit Do
                                                                                        End If
                                                                                        j = j + 1
                                                                                    Loop
                                                                                    ' The row taken is the one holding the id at the
                                                                                    ' final scan position; when the scan ended on a
                                                                                    ' match, this is the same row found above.
                                                                                    index = findMatchArr(allPitchers, secondSort(i + j), 0, 0, False)
                                                                                    ' Every column of that row is copied into row i, so
                                                                                    ' empArr follows the order of the sorted firstSort.
                                                                                    For k = 0 To UBound(allPitchers, 2) Step 1
                                                                                        empArr(i, k) = allPitchers(index, k)
                                                                                    Next
                                                                                End If
                                                                            End If
                                                                        Next
                                                                        ' empArr replaces allPitchers, with removeEmptyRows
                                                                        ' keyed on column 0, where unfilled rows hold
                                                                        ' Nothing.
                                                                        allPitchers = removeEmptyRows(empArr, 0)

                                                                        FormIni2.LabelInfo.Text = "Importing pitcher data"
                                                                        b = b + 1
                                                                        FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                                        Application.DoEvents()
                                                                        ' The pitcher season and playoff stats tables are
                                                                        ' stored as read, with no reshaping.
                                                                        importTextFile(thPath & "data\players\pitchers\all_pitchers_season_stats.txt", False)
                                                                        If dataArray(0, 0) = "#N/A" Then
                                                                            dataErr = True
                                                                        Else
                                                                            allPitchersSeasonStats = dataArray
                                                                            FormIni2.LabelInfo.Text = "Importing pitcher data"
                                                                            b = b + 1
                                                                            FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                                            Application.DoEvents()
                                                                            importTextFile(thPath & "data\players\pitchers\all_pitchers_playoffs_stats.txt", False)
                                                                            If dataArray(0, 0) = "#N/A" Then
                                                                                dataErr = True
                                                                            Else
                                                                                allPitchersPlayoffsStats = dataArray
                                                                                FormIni2.LabelInfo.Text = "Importing starting pitchers"
                                                                                b = b + 1
                                                                                FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                                                Application.DoEvents()
                                                                                ' The starting pitchers and probable starters tables
                                                                                ' are also stored exactly as read.
                                                                                importTextFile(thPath & "data\game_data\starting_pitchers.txt", False)
                                                                                If dataArray(0, 0) = "#N/A" Then
                                                                                    dataErr = True
                                                                                Else
                                                                                    startingPitchers = dataArray
                                                                                    FormIni2.LabelInfo.Text = "Importing probable starters"
                                                                                    b = b + 1
                                                                                    FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                                                    Application.DoEvents()
                                                                                    importTextFile(thPath & "data\probable_starters.txt", False)
                                                                                    If dataArray(0, 0) = "#N/A" Then
                                                                                        dataErr = True
                                                                                    Else
                                                                                        probables = dataArray
                                                                                        FormIni2.LabelInfo.Text = "Importing batter data"
                                                                                        b = b + 1
                                                                                        FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                                                        Application.DoEvents()
                                                                                        ' The batter list goes through the same steps as the
                                                                                        ' pitcher list: copy with "|" replaced in column 1,
                                                                                        ' a placeholder row, and a name-order rebuild.
                                                                                        importTextFile(thPath & "data\players\batters\des\all_batters.txt", True)
                                                                                        If dataArray(0, 0) = "#N/A" Then
                                                                                            dataErr = True
                                                                                        Else
                                                                                            ' One extra row for the "MLB batter" placeholder;
                                                                                            ' row 0 of the file is copied like every other row.
                                                                                            ReDim allBatters(UBound(dataArray, 1) + 1, UBound(dataArray, 2))
                                                                                            For i = 0 To UBound(dataArray, 1)
                                                                                                For j = 0 To UBound(dataArray, 2)
                                                                                                    If j = 1 Then
                                                                                                        allBatters(i, j) = Replace(dataArray(i, j), "|", ",")
                                                                                                    Else
                                                                                                        allBatters(i, j) = dataArray(i, j)
                                                                                                    End If
                                                                                                Next
                                                                                            Next
                                                                                            ' i is one past the last data row here, so the
                                                                                            ' placeholder goes into the extra row, again needing
                                                                                            ' at least eight columns.
                                                                                            allBatters(i, 0) = "999999"
                                                                                            allBatters(i, 1) = "MLB batter"
                                                                                            allBatters(i, 2) = "MLB batter"
                                                                                            allBatters(i, 3) = "MLB batter"
                                                                                            allBatters(i, 4) = "R"
                                                                                            allBatters(i, 5) = 0
                                                                                            allBatters(i, 6) = 0
                                                                                            allBatters(i, 7) = 0
                                                                                            firstSort = createOneDimArr(allBatters, 1)
                                                                                            secondSort = createOneDimArr(allBatters, 0)
                                                                                            Array.Sort(firstSort, secondSort)
                                                                                            ' index and j are reset before the batter pass,
                                                                                            ' although for the first ten positions j is
                                                                                            ' overwritten with −i anyway.
                                                                                            index = 0
                                                                                            j = 0
                                                                                            ' A fresh array with the batter table's shape, so no
                                                                                            ' pitcher rows carry over into the batter result.
                                                                                            empArr = New Object(UBound(allBatters, 1), UBound(allBatters, 2)) {}
                                                                                            ' Same rebuild as for pitchers: look up the row for
                                                                                            ' each sorted id, rescan for it from the carried
                                                                                            ' offset, and copy the matching row into position i.
                                                                                            For i = 0 To UBound(allBatters, 1) Step 1
                                                                                                index = findMatchArr(allBatters, secondSort(i), 0, 0, False)
                                                                                                If i < 10 Then
                                                                                                    j = -1 * i
                                                                                                End If
                                                                                                If allBatters(index, 0) <> Nothing Then
                                                                                                    If (i + j) <= UBound(firstSort, 1) Then
                                                                                                        Do Until allBatters(index, 0) = secondSort(i + j)
                                                                                                            If j > 10 Then
                                                                                                                Exit Do
                                                                                                            End If
                                                                                                            j = j + 1
                                                                                                        Loop
                                                                                                        index = findMatchArr(allBatters, secondSort(i + j), 0, 0, False)
                                                                                                        For k = 0 To UBound(allBatters, 2) Step 1
                                                                                                            empArr(i, k) = allBatters(index, k)
                                                                                                        Next
                                                                                                    End If
                                                                                                End If
                                                                                            Next
                                                                                            ' The rebuilt batter table replaces allBatters, with
                                                                                            ' removeEmptyRows keyed on column 0.
                                                                                            allBatters = removeEmptyRows(empArr, 0)

                                                                                            FormIni2.LabelInfo.Text = "Importing batter data"
                                                                                            b = b + 1
                                                                                            FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                                                            Application.DoEvents()
                                                                                            importTextFile(thPath & "data\players\batters\all_batters_season_stats.txt", False)
                                                                                            If dataArray(0, 0) = "#N/A" Then
                                                                                                dataErr = True
                                                                                            Else
                                                                                                allBattersSeasonStats = dataArray
                                                                                                FormIni2.LabelInfo.Text = "Importing batter data"
                                                                                                b = b + 1
                                                                                                FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                                                                Application.DoEvents()
                                                                                                importTextFile(thPath & "data\players\batters\all_batters_playoffs_stats.txt", False)
                                                                                                If dataArray(0, 0) = "#N/A" Then
                                                                                                    dataErr = True
                                                                                                Else
                                                                                                    allBattersPlayoffsStats = dataArray
                                                                                                    FormIni2.LabelInfo.Text = "Importing league average stats"
                                                                                                    b = b + 1
                                                                                                    FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                                                                    Application.DoEvents()
                                                                                                    ' leagueAvg keeps the whole table, and rows 1 to 3
                                                                                                    ' are also turned into probability rows below. Row 0
                                                                                                    ' is not read by those loops.
                                                                                                    importTextFile(thPath & "data\players\league_average_prevSeason.txt", False)
                                                                                                    If dataArray(0, 0) = "#N/A" Then
                                                                                                        dataErr = True
                                                                                                    Else
                                                                                                        leagueAvg = dataArray
                                                                                                        ' Nine slots, one per data row of the league file,
                                                                                                        ' indexed as row − 1. A file with more than nine
                                                                                                        ' data rows would overflow it and throw into the
                                                                                                        ' Catch.
                                                                                                        ReDim pitchersArr(8)
                                                                                                        For i = 1 To UBound(dataArray, 1)
                                                                                                            For j = 0 To UBound(dataArray, 2)
                                                                                                                ' In VB, And binds tighter than Or, so this selects
                                                                                                                ' columns 13 to 20 plus column 22, which is nine
                                                                                                                ' columns, and skips column 21.
                                                                                                                If j >= 13 And j <= 20 Or j = 22 Then
                                                                                                                    ' pitchersArr(r − 1) ends up as the total of those
                                                                                                                    ' nine values in data row r. The values are
                                                                                                                    ' converted with CDbl, so a non-numeric cell throws.
                                                                                                                    pitchersArr(i - 1) += CDbl(dataArray(i, j))
                                                                                                                End If
                                                                                                            Next
                                                                                                        Next
                                                                                                        ' Three probability rows, taken from data rows 1 to
                                                                                                        ' 3, with entries 0 to 10 each.
                                                                                                        ReDim leagueAvgProb(2, 10)
                                                                                                        For i = 0 To 2
                                                                                                            ' Entries 0 to 7 copy columns 13 to 20 unchanged.
                                                                                                            leagueAvgProb(i, 0) = dataArray(i + 1, 13)
                                                                                                            leagueAvgProb(i, 1) = dataArray(i + 1, 14)
                                                                                                            leagueAvgProb(i, 2) = dataArray(i + 1, 15)
                                                                                                            leagueAvgProb(i, 3) = dataArray(i + 1, 16)
                                                                                                            leagueAvgProb(i, 4) = dataArray(i + 1, 17)
                                                                                                            leagueAvgProb(i, 5) = dataArray(i + 1, 18)
                                                                                                            leagueAvgProb(i, 6) = dataArray(i + 1, 19)
                                                                                                            leagueAvgProb(i, 7) = dataArray(i + 1, 20)
                                                                                                            ' Entry 8 is column 22 plus whatever the nine
                                                                                                            ' columns fall short of 1, so entries 0 to 8 of each
                                                                                                            ' row add up to exactly 1. If the nine columns total
                                                                                                            ' 0.98, entry 8 is column 22 + 0.02; if they total
                                                                                                            ' 1.01, entry 8 drops by 0.01.
                                                                                                            leagueAvgProb(i, 8) = dataArray(i + 1, 22) + (1 - pitchersArr(i))
                                                                                                            ' Entries 9 and 10 are filled only for the first two
                                                                                                            ' rows, so row 2 leaves them empty.
                                                                                                            If i <= 1 Then
                                                                                                                leagueAvgProb(i, 9) = CDbl(dataArray(i + 1, 3))
                                                                                                                ' Entry 10 is column 23 divided by column 22, so
                                                                                                                ' 0.03 / 0.2 gives 0.15. Column 22 must be nonzero
                                                                                                                ' in data rows 1 and 2.
                                                                                                                leagueAvgProb(i, 10) = CDbl(dataArray(i + 1, 23)) / CDbl(dataArray(i + 1, 22))
                                                                                                            End If
                                                                                                        Next
                                                                                                        FormIni2.LabelInfo.Text = "Creating pitcher batting probabilities"
                                                                                                        b = b + 1
                                                                                                        FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                                                                        Application.DoEvents()
                                                                                                        ' A fixed row of nine entries in the same 0-to-8
                                                                                                        ' layout as leagueAvgProb. The values add up to
                                                                                                        ' 1.0001, and only row 0 is set here.
                                                                                                        pitBattingProb(0, 0) = 0.1186
                                                                                                        pitBattingProb(0, 1) = 0.0333
                                                                                                        pitBattingProb(0, 2) = 0.0025
                                                                                                        pitBattingProb(0, 3) = 0.0173
                                                                                                        pitBattingProb(0, 4) = 0.0664
                                                                                                        pitBattingProb(0, 5) = 0.0029
                                                                                                        pitBattingProb(0, 6) = 0.0061
                                                                                                        pitBattingProb(0, 7) = 0.2728
                                                                                                        pitBattingProb(0, 8) = 0.4802
                                                                                                        FormIni2.LabelInfo.Text = "Importing problem names"
                                                                                                        b = b + 1
                                                                                                        FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                                                                        Application.DoEvents()
                                                                                                        ' The problem names and injuries files are the last
                                                                                                        ' two steps, 24 and 25, both stored as read.
                                                                                                        importTextFile(thPath & "data\problem_names.txt", False)
                                                                                                        If dataArray(0, 0) = "#N/A" Then
                                                                                                            dataErr = True
                                                                                                        Else
                                                                                                            problemNames = dataArray
                                                                                                            FormIni2.LabelInfo.Text = "Importing injury data"
                                                                                                            b = b + 1
                                                                                                            FormIni2.ProgressBarIni.Value = (100 * b) / c
                                                                                                            Application.DoEvents()
                                                                                                            importTextFile(thPath & "data\injuries.txt", False)
                                                                                                            If dataArray(0, 0) = "#N/A" Then
                                                                                                                dataErr = True
                                                                                                            Else
                                                                                                                injuries = dataArray
                                                                                                            End If
                                                                                                        End If
                                                                                                    End If
                                                                                                End If
                                                                                            End If
                                                                                        End If
                                                                                    End If
                                                                                End If
                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Reached after the chain whether it finished or stopped at a failure. dataErr is
            ' never cleared in this routine, so a True already set before the call also ends the
            ' run here.
            If dataErr Then
                ' The message box is centered over FormIni2: its left edge is the form's left plus
                ' half the form's width minus half the box's width, and its top is worked out the
                ' same way.
                showMsgBox("warning.png", "Data is missing. Restart the application and download data update.", False, "Ok", "Cancel", FormIni2.Left + FormIni2.Width / 2 - FormMsgBox.Width / 2, FormIni2.Top + FormIni2.Height / 2 - FormMsgBox.Height / 2)
                ' Replaces the "1" marker with b, the number of the step that failed, since the
                ' counter is raised before each file is read.
                My.Computer.FileSystem.WriteAllText(thPath & "dataErr.txt", b, False, System.Text.Encoding.ASCII)
                ' Exits with code 0 even on this failure path, so the exit code does not mark a
                ' failed load. Environment.Exit ends the process here, so the Catch below does not
                ' also run.
                Environment.Exit(0)
            End If
            ' findMatchArr is given today's date as an OLE Automation serial number, the Double
            ' day count the schedule comparison uses.
            Dim myLine As Integer = findMatchArr(schedule, Today.ToOADate, 1, 1, False)
            ' Only a result above 0 counts as today being found; a result of 0 falls back just
            ' like no match.
            If myLine > 0 Then
                gameDate = Today.ToOADate
            Else
                ' Without today in the schedule, gameDate falls back to a fixed OLE date serial.
                gameDate = 42790
            End If

            'set default pitcher settome for spa
            spAShowStats = True
            spAShowProjection = False
            spHShowStats = True
            spHShowProjection = False

            ' Reached only after all 25 steps loaded without error. Once the marker is gone, a
            ' completed load can be told apart from a failed or interrupted one, which leaves the
            ' file behind.
            If fExists(thPath & "dataErr.txt") Then
                My.Computer.FileSystem.DeleteFile(thPath & "dataErr.txt")
            End If
        Catch ex As Exception
            ' Any exception in the loads or reshaping ends up here with the same message, for
            ' example a row or column index out of range, a CDbl conversion of a non-numeric cell,
            ' or a progress value past the bar's range. b again records the step reached.
            showMsgBox("warning.png", "Data is missing. Restart the application and download data update.", False, "Ok", "Cancel", FormIni2.Left + FormIni2.Width / 2 - FormMsgBox.Width / 2, FormIni2.Top + FormIni2.Height / 2 - FormMsgBox.Height / 2)
            ' As in the dataErr branch, the marker gets the step count and the process exits with
            ' code 0.
            My.Computer.FileSystem.WriteAllText(thPath & "dataErr.txt", b, False, System.Text.Encoding.ASCII)
            Environment.Exit(0)
        End Try

    End Sub

End Module
