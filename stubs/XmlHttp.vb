' Stands in for the COM object Microsoft.XMLHTTP (CreateObject("Microsoft.XMLHTTP") in ModulePinnacle),
' which Mono cannot create; Mono's CreateObject returns a class of the program whose ProgId fits.
' Only the members the program calls: Open, setRequestHeader, Send and responseText. The request is sent
' for real and Send blocks; an HTTP error status still gives its body. The proxy setting (http_proxy) is
' honoured. When TH_API_PROXY is set (e.g. http://127.0.0.1:18080), https requests go as plain http
' through that proxy, so a local stand-in host can answer the bookmaker's API under its own host name.
<Runtime.InteropServices.ProgId("Microsoft.XMLHTTP")>
Public Class XmlHttpStandIn

    Private request As Net.HttpWebRequest

    Public ReadOnly Property responseText As String = ""

    Public Sub Open(ByVal method As String, ByVal url As String, ByVal async As Boolean)
        Dim target As New Uri(url)
        Dim apiProxy As String = Environment.GetEnvironmentVariable("TH_API_PROXY")
        If apiProxy <> "" AndAlso target.Scheme = Uri.UriSchemeHttps Then
            target = New UriBuilder(target) With {.Scheme = Uri.UriSchemeHttp, .Port = -1}.Uri
            request = Net.WebRequest.Create(target)
            request.Proxy = New Net.WebProxy(apiProxy)
        Else
            request = Net.WebRequest.Create(target)
        End If
        request.Method = UCase(method)
    End Sub

    Public Sub setRequestHeader(ByVal name As String, ByVal value As String)
        ' Content-Type and Accept are restricted headers: they go through their properties.
        Select Case LCase(name)
            Case "content-type"
                request.ContentType = value
            Case "accept"
                request.Accept = value
            Case Else
                request.Headers(name) = value
        End Select
    End Sub

    Public Sub Send(ByVal body As String)
        If request.Method <> "GET" Then
            Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes(body)
            request.ContentLength = bytes.Length
            Using requestStream = request.GetRequestStream()
                requestStream.Write(bytes, 0, bytes.Length)
            End Using
        End If
        Dim response As Net.WebResponse
        Try
            response = request.GetResponse()
        Catch ex As Net.WebException When ex.Response IsNot Nothing
            response = ex.Response
        End Try
        Using reader As New IO.StreamReader(response.GetResponseStream(), Text.Encoding.UTF8)
            _responseText = reader.ReadToEnd()
        End Using
        response.Close()
    End Sub

End Class
