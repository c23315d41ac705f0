' Stand-in for the program's data host: www.th-data.example (the version check and the data-update
' check of the start dialog) and www.datahost.example (the download of the data and pictures).
' Both checks and the download are answered from the data set in Host.DataFolder.
Public Module DataHost

    ''' <summary>The version the program carries (thVersion); the start dialog compares it part by part.</summary>
    Const ProgramVersion As String = "4.2.9"

    Public Function Handle(ctx As HttpListenerContext) As Boolean
        Select Case ctx.Request.Url.Host.ToLower() & ctx.Request.Url.AbsolutePath
            Case "www.th-data.example/th4_version.txt"
                ' One part a line: the program reads the cells 0,0 1,0 2,0 and joins them with "."
                ' (a single "4.2.9" cell would not parse).
                Host.Reply(ctx, 200, String.Join(vbCrLf, ProgramVersion.Split("."c)), "text/plain")
            Case "www.th-data.example/th4_data_update.txt"
                ' The date and version lines of the data set being served, so that after the
                ' download the local data_update.txt matches and no update is offered again.
                Host.Reply(ctx, 200, File.ReadAllBytes(Path.Combine(Host.DataFolder, "data", "data_update.txt")), "text/plain")
            Case "www.datahost.example/uploads/th4_data_pictures.zip"
                Host.Reply(ctx, 200, DataSet.Zip(), "application/zip")
            Case Else
                Return False
        End Select
        Return True
    End Function

End Module
