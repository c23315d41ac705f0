' Stand-in for the outside hosts the program talks to (data host, lineups, weather and umpire pages,
' the bookmaker's API). One HttpListener answers them all: the program reaches it through http_proxy
' (the bookmaker's https calls through the XMLHTTP stand-in), and each request is handed on by the
' host name it was meant for.
Public Module Host

    ''' <summary>The data set the pages and the download are made from (the folder holding data\, the root of the download).</summary>
    Public DataFolder As String

    Sub Main(args() As String)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 18080)
        DataFolder = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "dataset"))
        Start(port, DataFolder)
        Console.WriteLine("Stand-in host listening on port " & port)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>Starts answering on the port in the background; tests call it in-process.</summary>
    Public Function Start(port As Integer, dataSetFolder As String) As HttpListener
        DataFolder = Path.GetFullPath(dataSetFolder)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Dim loopThread As New Threading.Thread(
            Sub()
                While listener.IsListening
                    Dim ctx As HttpListenerContext
                    Try
                        ctx = listener.GetContext()
                    Catch
                        Exit While
                    End Try
                    Threading.ThreadPool.QueueUserWorkItem(Sub() Answer(ctx))
                End While
            End Sub)
        loopThread.IsBackground = True
        loopThread.Start()
        Return listener
    End Function

    Private Sub Answer(ctx As HttpListenerContext)
        Try
            Dim handled As Boolean
            Select Case ctx.Request.Url.Host.ToLower()
                Case "www.th-data.example", "www.datahost.example"
                    handled = DataHost.Handle(ctx)
                Case "mlbstartingnine.com", "dailybaseballdata.com", "gd2.mlb.com"
                    handled = WebPages.Handle(ctx)
                Case "api.pinnacle.com"
                    handled = Bookmaker.Handle(ctx)
            End Select
            If Not handled Then Reply(ctx, 404, "Not found", "text/plain")
        Catch ex As Exception
            Try
                Reply(ctx, 500, ex.Message, "text/plain")
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>Sends a text body with the given status and closes the response.</summary>
    Public Sub Reply(ctx As HttpListenerContext, status As Integer, body As String, contentType As String)
        Reply(ctx, status, Encoding.ASCII.GetBytes(body), contentType)
    End Sub

    Public Sub Reply(ctx As HttpListenerContext, status As Integer, body() As Byte, contentType As String)
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = contentType
        ctx.Response.ContentLength64 = body.Length
        ctx.Response.OutputStream.Write(body, 0, body.Length)
        ctx.Response.Close()
    End Sub

    ''' <summary>Reads a comma-separated file of the data set (path below data\) as rows of cells.</summary>
    Public Function ReadTable(relativePath As String) As List(Of String())
        Dim rows As New List(Of String())
        Dim file = Path.Combine(DataFolder, "data", relativePath.Replace("\", "/"))
        If Not IO.File.Exists(file) Then Return rows
        For Each line In IO.File.ReadAllLines(file)
            If line <> "" Then rows.Add(line.Split(","c))
        Next
        Return rows
    End Function

End Module
