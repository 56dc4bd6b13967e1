''' <summary>
''' Runs the tests' Windows Forms work on one thread, as the program runs on its one UI thread, with
''' the server stand-in on a free loopback port and the data under a fresh folder. The first use
''' signs in as ogrenci1 through the Login form, so MainForm is open for the tests after it.
''' </summary>
Friend Module Session
    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private uiThread As Threading.Thread
    Private server As StubServer
    Friend Const UserName As String = "ogrenci1"
    Friend Const Password As String = "sifre1"

    Friend ReadOnly Property Forms As ObtaVio.My.MyProject.MyForms
        Get
            Return ObtaVio.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Runs body on the UI thread and rethrows what it throws.
    ''' </summary>
    Friend Sub Run(ByVal body As Action)
        SyncLock work
            If uiThread Is Nothing Then
                uiThread = New Threading.Thread(Sub()
                                                    For Each item As Action In work.GetConsumingEnumerable()
                                                        item()
                                                    Next
                                                End Sub)
                uiThread.IsBackground = True
                uiThread.SetApartmentState(Threading.ApartmentState.STA)
                uiThread.Start()
            End If
        End SyncLock
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Using done As New Threading.ManualResetEventSlim
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            If Not done.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("UI work did not end")
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Pumps the message queue until condition holds; False after the timeout.
    ''' </summary>
    Friend Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        While Not condition()
            If Now > until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
        Return True
    End Function

    ''' <summary>
    ''' Starts the server and signs in once; call on the UI thread.
    ''' </summary>
    Friend Sub SignedIn()
        If server IsNot Nothing Then Exit Sub
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        server = StubServer.Start(port, AppDomain.CurrentDomain.BaseDirectory)
        ObtaVio.MainModule.serverURL = "http://127.0.0.1:" & port & "/"
        ObtaVio.MainModule.dataPath = IO.Path.Combine(IO.Path.GetTempPath(), "obtavio-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(ObtaVio.MainModule.dataPath)

        Dim login As ObtaVio.Login = Forms.Login
        login.Show()
        login.txtKullaniciAdi.Text = UserName
        login.txtSifre.Text = Password
        login.btnGiris.PerformClick()
        Assert.True(WaitFor(Function() Forms.MainForm.Visible, 60), "MainForm did not open: " & login.lbStatus.Text)
    End Sub

    ''' <summary>
    ''' Runs action and closes each message box it shows, returning their texts.
    ''' </summary>
    Friend Function MessageBoxesOf(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           texts.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Return texts
    End Function
End Module
