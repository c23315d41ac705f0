Public Class DataSetTests

    <Fact>
    Public Sub InitializeLoadsEveryTable()
        Dim folder = LoadDataSet()

        ' The start-up flag is removed only when every step has loaded.
        Assert.False(File.Exists(Path.Combine(folder, "dataErr.txt")))
        Assert.Equal(42790, gameDate)
        Assert.Equal(30, UBound(desTeams))
        ' Umpires sort by "Last, First", the MLB placeholder among them.
        Assert.Equal({"Ellis, Ray", "Hardy, Tom", "MLB Umpire", "Nolan, Pat", "Wade, Sam"}, Enumerable.Range(0, 5).Select(Function(r) umpires(r, 8)))
        ' The name-sorted rebuild keeps every pitcher once, the 999999 placeholder first.
        Assert.Equal("999999", allPitchers(0, 0))
        Assert.Equal(19, Enumerable.Range(0, UBound(allPitchers) + 1).Select(Function(r) allPitchers(r, 0)).Distinct().Count())
        Assert.Equal(1.0, Enumerable.Range(0, 9).Sum(Function(c) CDbl(leagueAvgProb(2, c))), 6)
    End Sub

    <Fact>
    Public Sub PlayersSharingANameKeepTheirOwnRows()
        Dim folder = NewFilesFolder()
        File.AppendAllText(Path.Combine(folder, "data", "players", "pitchers", "des", "all_pitchers.txt"), vbCrLf & "110099,Noble| Carl,Carl Noble,C. Noble,L,0,0,0")
        File.AppendAllText(Path.Combine(folder, "data", "players", "batters", "des", "all_batters.txt"), vbCrLf & "100099,Nash| Tom,Tom Nash,T. Nash,L,0,0,0")
        thPath = folder & "\"
        ModuleIni.initialize()

        For Each table In {allPitchers, allBatters}
            Dim ids = Enumerable.Range(0, UBound(table) + 1).Select(Function(r) CStr(table(r, 0))).ToList()
            Assert.Equal(ids.Count, ids.Distinct().Count())
        Next
        Assert.Equal(20, UBound(allPitchers) + 1)
        Assert.Equal("L", allPitchers(findMatchArr(allPitchers, "110099", 0, 0, False), 4))
        Assert.Equal("R", allBatters(findMatchArr(allBatters, "100001", 0, 0, False), 4))
        Assert.Equal("L", allBatters(findMatchArr(allBatters, "100099", 0, 0, False), 4))
    End Sub

    ''' <summary>
    ''' A missing table stops the start with "Data is missing" and leaves the step number in
    ''' dataErr.txt. initialize() then ends the process, so the case runs in a child process: this
    ''' test again, through the same runner, on a files folder lacking umpires.txt (step 11), where a
    ''' timer answers the message box.
    ''' </summary>
    <Fact>
    Public Sub MissingTableStopsStart()
        Dim childFolder = Environment.GetEnvironmentVariable("TH_TEST_FILES")
        If childFolder IsNot Nothing Then
            thPath = childFolder & "\"
            Dim answer As New Windows.Forms.Timer With {.Interval = 200}
            AddHandler answer.Tick, Sub()
                                        For Each box In Windows.Forms.Application.OpenForms.OfType(Of FormMsgBox)()
                                            File.WriteAllText(Path.Combine(childFolder, "box.txt"), box.LabelText.Text)
                                            box.ButtonOk.PerformClick()
                                            Exit For
                                        Next
                                    End Sub
            answer.Start()
            ModuleIni.initialize()
            Return
        End If

        Dim folder = NewFilesFolder()
        File.Delete(Path.Combine(folder, "data", "umpires.txt"))
        Dim runner As New ProcessStartInfo(Diagnostics.Process.GetCurrentProcess().MainModule.FileName,
                                           """" & Environment.GetCommandLineArgs()(0) & """ """ & New Uri(GetType(DataSetTests).Assembly.CodeBase).LocalPath &
                                           """ -method " & GetType(DataSetTests).FullName & ".MissingTableStopsStart") With {
                                           .UseShellExecute = False, .RedirectStandardOutput = True}
        runner.EnvironmentVariables("TH_TEST_FILES") = folder
        Using child = Diagnostics.Process.Start(runner)
            child.StandardOutput.ReadToEndAsync()
            If Not child.WaitForExit(120000) Then child.Kill()
        End Using

        Assert.StartsWith("Data is missing", File.ReadAllText(Path.Combine(folder, "box.txt")))
        Assert.Equal("11", File.ReadAllText(Path.Combine(folder, "dataErr.txt")))
    End Sub

End Class
