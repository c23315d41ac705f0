' Shared by the tests: the program's state lives in module globals (thPath, the loaded tables, the
' default form instances), so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestSupport

    ''' <summary>The data set the download is made from (stubs\dataset of this repository).</summary>
    Public ReadOnly DataSetFolder As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "dataset"))

    ''' <summary>
    ''' Writes the data set into a fresh files\ folder, points thPath at it and loads every table as
    ''' the start dialog's Proceed does (ModuleIni.initialize). Returns the files folder.
    ''' </summary>
    Public Function LoadDataSet() As String
        Dim folder = NewFilesFolder()
        thPath = folder & "\"
        ModuleIni.initialize()
        Return folder
    End Function

    ''' <summary>A fresh temporary files folder holding data\ and pictures\ of the data set, as the download leaves them.</summary>
    Public Function NewFilesFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "th-tests-" & Guid.NewGuid().ToString("N"), "files")
        StandInHost.Host.DataFolder = DataSetFolder
        StandInHost.DataSet.WriteTo(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Loads the data set and opens a fresh main form on it, as Proceed does: FormMain_Load lists
    ''' the day's games and selects the first one.
    ''' </summary>
    Public Function OpenMainForm() As FormMain
        LoadDataSet()
        If TheHandicapper.My.MyProject.Forms.FormMain.Visible Then TheHandicapper.My.MyProject.Forms.FormMain.Dispose()
        gameID = ""
        formMainLoaded = True
        Dim main = TheHandicapper.My.MyProject.Forms.FormMain
        main.Show()
        Return main
    End Function

    ''' <summary>Texts of the message boxes answered since AnswerBoxes was last called.</summary>
    Public ReadOnly BoxTexts As New List(Of String)

    ''' <summary>
    ''' Until the returned timer is stopped, answers every message box the program shows (OK/Yes,
    ''' or Cancel/No) and notes its text.
    ''' </summary>
    Public Function AnswerBoxes(yes As Boolean) As Windows.Forms.Timer
        BoxTexts.Clear()
        Dim answer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub()
                                    For Each box In Windows.Forms.Application.OpenForms.OfType(Of FormMsgBox)().Where(Function(b) b.Visible).ToList()
                                        BoxTexts.Add(box.LabelText.Text)
                                        If yes Then box.ButtonOk.PerformClick() Else box.ButtonCancel.PerformClick()
                                    Next
                                End Sub
        answer.Start()
        Return answer
    End Function

    ''' <summary>Clicks a control as the user does (labels and picture boxes have no PerformClick).</summary>
    Public Sub Click(control As Windows.Forms.Control)
        GetType(Windows.Forms.Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Starts the stand-in host on a free port (so that a host already running here does not get in
    ''' the way) and points the program's web requests and the bookmaker's API at it.
    ''' </summary>
    Public Function StartHost() As Net.HttpListener
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & port)
        Environment.SetEnvironmentVariable("TH_API_PROXY", "http://127.0.0.1:" & port)
        Return StandInHost.Host.Start(port, DataSetFolder)
    End Function

End Module
