' Stand-in for the ObtaVio web API: the HTTP side (HttpListener on http://127.0.0.1:PORT/).
'   POST /api/json.asp?m_c=engsis&lang=tr   JSON call chosen by "islem" (see StubApi)
'   GET  /files/NAME                        media file from DATA_DIR/files/NAME
' Tests can run it in-process: StubServer.Start(port, dataDir) ... server.Stop().
Public Class StubServer

    Private ReadOnly _listener As HttpListener
    Private ReadOnly _api As StubApi
    Private ReadOnly _filesDir As String
    Private _thread As Thread
    Private _running As Boolean

    ''' <summary>The port given to Start.</summary>
    Public ReadOnly Property Port As Integer

    ''' <summary>The folder holding data.json and files/.</summary>
    Public ReadOnly Property DataDir As String

    ''' <summary>"http://127.0.0.1:PORT/"</summary>
    Public ReadOnly Property BaseUrl As String
        Get
            Return "http://127.0.0.1:" & Port.ToString(CultureInfo.InvariantCulture) & "/"
        End Get
    End Property

    ''' <summary>The JSON endpoint the client posts to: BaseUrl &amp; "api/json.asp?m_c=engsis&amp;lang=tr".</summary>
    Public ReadOnly Property ApiUrl As String
        Get
            Return BaseUrl & "api/json.asp?m_c=engsis&lang=tr"
        End Get
    End Property

    Private Sub New(port As Integer, dataDir As String)
        Me.Port = port
        Me.DataDir = dataDir
        _filesDir = Path.Combine(dataDir, "files")
        _api = New StubApi(Path.Combine(dataDir, "data.json"))
        _listener = New HttpListener()
        _listener.Prefixes.Add(BaseUrl)
    End Sub

    ''' <summary>
    ''' Loads DATA_DIR/data.json, starts listening on http://127.0.0.1:port/ and returns once the
    ''' listener is up; requests are served on a background thread. dataDir Nothing or empty means
    ''' the folder of ObtaVioServer.exe.
    ''' </summary>
    Public Shared Function Start(port As Integer, dataDir As String) As StubServer
        If port < 1 OrElse port > 65535 Then Throw New ArgumentOutOfRangeException(NameOf(port))
        If String.IsNullOrEmpty(dataDir) Then
            dataDir = Path.GetDirectoryName(GetType(StubServer).Assembly.Location)
        End If
        dataDir = Path.GetFullPath(dataDir)

        Dim server As New StubServer(port, dataDir)
        server._listener.Start()
        server._running = True
        server._thread = New Thread(AddressOf server.AcceptLoop)
        server._thread.IsBackground = True
        server._thread.Name = "ObtaVioServer " & port.ToString(CultureInfo.InvariantCulture)
        server._thread.Start()
        Return server
    End Function

    ''' <summary>Stops listening and frees the port. Safe to call more than once.</summary>
    Public Sub [Stop]()
        SyncLock Me
            If Not _running Then Return
            _running = False
        End SyncLock
        Try
            _listener.Stop()
        Catch
        End Try
        Try
            _listener.Close()
        Catch
        End Try
        If _thread IsNot Nothing AndAlso _thread IsNot Thread.CurrentThread Then
            _thread.Join(5000)
        End If
    End Sub

    Private Sub AcceptLoop()
        While _running
            Dim ctx As HttpListenerContext
            Try
                ctx = _listener.GetContext()
            Catch
                If Not _running Then Exit While
                Continue While
            End Try
            ' A thread of its own per request, not the thread pool: tests that run the server
            ' in-process may block pool threads while they wait for answers.
            Dim worker As New Thread(Sub() Serve(ctx))
            worker.IsBackground = True
            worker.Start()
        End While
    End Sub

    Private Sub Serve(ctx As HttpListenerContext)
        Try
            Dim req = ctx.Request
            Dim urlPath As String = req.Url.AbsolutePath

            If String.Equals(urlPath, "/api/json.asp", StringComparison.OrdinalIgnoreCase) Then
                If req.HttpMethod <> "POST" Then
                    SendText(ctx, 405, "text/plain; charset=utf-8", "POST only")
                    Return
                End If
                Dim mc As String = req.QueryString("m_c")
                If mc IsNot Nothing AndAlso Not String.Equals(mc, "engsis", StringComparison.OrdinalIgnoreCase) Then
                    SendText(ctx, 404, "text/plain; charset=utf-8", "unknown m_c")
                    Return
                End If
                Dim body As String
                Using reader As New StreamReader(req.InputStream, New UTF8Encoding(False))
                    body = reader.ReadToEnd()
                End Using
                Dim answer As JObject = _api.Handle(body)
                SendText(ctx, 200, "application/json; charset=utf-8", answer.ToString(Formatting.None))
                Return
            End If

            If urlPath.StartsWith("/files/", StringComparison.OrdinalIgnoreCase) Then
                If req.HttpMethod <> "GET" Then
                    SendText(ctx, 405, "text/plain; charset=utf-8", "GET only")
                    Return
                End If
                ServeFile(ctx, Uri.UnescapeDataString(urlPath.Substring("/files/".Length)))
                Return
            End If

            SendText(ctx, 404, "text/plain; charset=utf-8", "not found")
        Catch ex As Exception
            Try
                SendText(ctx, 500, "text/plain; charset=utf-8", ex.ToString())
            Catch
            End Try
        End Try
    End Sub

    Private Sub ServeFile(ctx As HttpListenerContext, name As String)
        If Not IsPlainFileName(name) Then
            SendText(ctx, 404, "text/plain; charset=utf-8", "not found")
            Return
        End If
        Dim full As String = Path.Combine(_filesDir, name)
        If Not File.Exists(full) Then
            SendText(ctx, 404, "text/plain; charset=utf-8", "not found")
            Return
        End If
        Dim bytes As Byte() = File.ReadAllBytes(full)
        Send(ctx, 200, ContentTypeOf(name), bytes)
    End Sub

    ''' <summary>A bare file name: no folders, no "..", nothing a path could escape with.</summary>
    Friend Shared Function IsPlainFileName(name As String) As Boolean
        If String.IsNullOrEmpty(name) Then Return False
        If name.Contains("/") OrElse name.Contains("\") OrElse name.Contains("..") Then Return False
        If name.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then Return False
        If name.Contains(":") Then Return False
        Return True
    End Function

    Friend Shared Function ContentTypeOf(name As String) As String
        Select Case Path.GetExtension(name).ToLowerInvariant()
            Case ".png" : Return "image/png"
            Case ".jpg", ".jpeg" : Return "image/jpeg"
            Case ".gif" : Return "image/gif"
            Case ".bmp" : Return "image/bmp"
            Case ".wav" : Return "audio/wav"
            Case ".mp3" : Return "audio/mpeg"
            Case ".html", ".htm" : Return "text/html; charset=utf-8"
            Case ".txt" : Return "text/plain; charset=utf-8"
            Case ".json" : Return "application/json; charset=utf-8"
            Case ".swf" : Return "application/x-shockwave-flash"
            Case Else : Return "application/octet-stream"
        End Select
    End Function

    Private Shared Sub SendText(ctx As HttpListenerContext, status As Integer, contentType As String, text As String)
        Send(ctx, status, contentType, New UTF8Encoding(False).GetBytes(text))
    End Sub

    Private Shared Sub Send(ctx As HttpListenerContext, status As Integer, contentType As String, bytes As Byte())
        Dim res = ctx.Response
        res.StatusCode = status
        res.ContentType = contentType
        res.ContentLength64 = bytes.Length
        res.OutputStream.Write(bytes, 0, bytes.Length)
        res.OutputStream.Close()
        res.Close()
    End Sub

End Class
