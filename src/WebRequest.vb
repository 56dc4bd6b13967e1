' Sends an HTTP request and returns the status and the body together, in a blocking form and an
' awaitable form that follow the same steps. Each creates the request, sets the method and
' timeout, writes a UTF-8 body for POST, reads the body on 200 and turns failures into codes.
' Exceptions are caught inside, so callers branch on statusCode.
Imports System.IO
Imports System.Net
Imports System.Text

Module WebRequest

    'Structure for getting the response and status code together
    Structure resWebRequest
        ''' <summary>
        ''' Holds "200" on success, the numeric HTTP status on an error response, "1001" for other
        ''' network failures and "1002" for any other exception; it stays Nothing for a non-error
        ''' status other than 200, such as 204.
        ''' </summary>
        Dim statusCode As String
        ''' <summary>
        ''' Response body on success and error text otherwise; it carries what was received, not
        ''' what was sent.
        ''' </summary>
        Dim postData As String
    End Structure
    'Function for synchronous (blocking) web requests
    Public Function wRequest(ByVal URL As String, ByVal method As String, ByVal mContentType As String, ByVal POSTdata As String) As resWebRequest
        Dim resReq As New resWebRequest
        Try
            Dim request As HttpWebRequest = CType(System.Net.WebRequest.Create(URL), HttpWebRequest)
            ' Applies to getting both the request stream and the response.
            request.Timeout = 30000
            request.Method = method
            request.AllowWriteStreamBuffering = True

            ' Only POST writes a body; for any other method, POSTdata and mContentType are
            ' ignored.
            If request.Method = "POST" Then
                request.ContentType = mContentType
                ' ContentLength counts UTF-8 bytes, not characters.
                Dim byteArray As Byte() = New UTF8Encoding().GetBytes(POSTdata)
                request.ContentLength = byteArray.Length
                Dim ds As Stream = request.GetRequestStream()
                ds.Write(byteArray, 0, byteArray.Length)
                ds.Close()
            End If

            Dim response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
            If response.StatusCode = HttpStatusCode.OK Then
                resReq.statusCode = "200" 'ok
                Dim ds As StreamReader = New StreamReader(response.GetResponseStream)
                resReq.postData = ds.ReadToEnd
            End If
            response.Close()

        Catch e As WebException
            If e.Status = WebExceptionStatus.ProtocolError Then 'other wise return 1001
                ' ProtocolError means the server answered with an error status, so e.Response
                ' holds it: a 404 gives statusCode "404" and postData "404Not Found", with no
                ' separator.
                resReq.statusCode = CInt(CType(e.Response, HttpWebResponse).StatusCode)
                resReq.postData = resReq.statusCode & CType(e.Response, HttpWebResponse).StatusDescription
                e.Response.Close()
            Else
                ' Timeouts, name-resolution failures and connection failures end here, with no
                ' response to read.
                resReq.statusCode = "1001"
                resReq.postData = "An error occurred: " & e.Message
            End If
        Catch ex As Exception
            resReq.statusCode = "1002"
            resReq.postData = "An error occurred: " & ex.Message
        End Try
        Return resReq
    End Function

    'Function for asynchronous (non-blocking) web requests
    Public Async Function AsyncWRequest(ByVal URL As String, ByVal method As String, ByVal mContentType As String, ByVal POSTdata As String) As Task(Of resWebRequest)
        Dim resReq As New resWebRequest
        Try
            Dim request As HttpWebRequest = CType(System.Net.WebRequest.Create(URL), HttpWebRequest)
            request.Timeout = 15000 'timeout in 15 seconds; Mono applies it to the asynchronous calls below, .NET Framework does not
            request.Method = method
            request.AllowWriteStreamBuffering = True

            If request.Method = "POST" Then
                request.ContentType = mContentType
                Dim byteArray As Byte() = New UTF8Encoding().GetBytes(POSTdata)
                request.ContentLength = byteArray.Length
                ' Opening the stream, getting the response and reading the body are awaited, but
                ' the body write itself is synchronous.
                Dim ds As Stream = Await request.GetRequestStreamAsync()
                ds.Write(byteArray, 0, byteArray.Length)
                ds.Close()
            End If

            Dim response As HttpWebResponse = CType(Await request.GetResponseAsync(), HttpWebResponse)
            If response.StatusCode = HttpStatusCode.OK Then
                resReq.statusCode = "200" 'ok
                Dim ds As StreamReader = New StreamReader(response.GetResponseStream)
                resReq.postData = Await ds.ReadToEndAsync()
            End If

            response.Close()

        Catch e As WebException
            If e.Status = WebExceptionStatus.ProtocolError Then 'other wise return 1001
                resReq.statusCode = CInt(CType(e.Response, HttpWebResponse).StatusCode)
                resReq.postData = resReq.statusCode & CType(e.Response, HttpWebResponse).StatusDescription
                e.Response.Close()
            Else
                resReq.statusCode = "1001"
                resReq.postData = "An error occurred: " & e.Message
            End If
        Catch ex As Exception
            resReq.statusCode = "1002"
            resReq.postData = "An error occurred: " & ex.Message
        End Try
        Return resReq
    End Function

End Module
