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

End Module
