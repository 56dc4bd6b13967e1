''' <summary>
''' Checks that AsyncWRequest hands back its task before the server sends any reply.
''' </summary>
Public Class WebRequestTests

    <Fact>
    Public Sub TheAsynchronousRequestReturnsBeforeTheServerAnswers()
        ' The listener takes connections but never reads from them or answers.
        Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        silent.Start()
        Try
            Dim answer = ObtaVio.WebRequest.AsyncWRequest("http://127.0.0.1:" & CType(silent.LocalEndpoint, Net.IPEndPoint).Port & "/", "GET", "", "")
            ' With no reply, the returned task cannot have completed yet.
            Assert.False(answer.IsCompleted)
        Finally
            silent.Stop()
        End Try
    End Sub
End Class
