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
    ''' Runs body on the UI thread and rethrows what it throws, or else the first exception that an
    ''' event handler threw meanwhile.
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
                         Dim handlerFailed As Threading.ThreadExceptionEventHandler = Sub(sender, e) If failure Is Nothing Then failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(e.Exception)
                         AddHandler Application.ThreadException, handlerFailed
                         Try
                             body()
                         Catch ex As Exception
                             failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                         Finally
                             RemoveHandler Application.ThreadException, handlerFailed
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
    ''' Runs action and answers the dialogs it shows: an input box gets answer and OK, a message box
    ''' is closed. Returns the message boxes' texts.
    ''' </summary>
    Friend Function MessageBoxesOf(ByVal action As Action, Optional ByVal answer As String = "") As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           texts.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                                           f.Close()
                                       ElseIf f.GetType() Is GetType(Form) AndAlso f.Visible Then
                                           f.Controls.OfType(Of TextBox)().First().Text = answer
                                           CType(f.AcceptButton, Button).PerformClick()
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

''' <summary>
''' Clicks and private parts of the program's forms, reached the way a user's input reaches them.
''' </summary>
Friend Module Ui
    Private Const Hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance

    ''' <summary>
    ''' A form's member by name, private ones included (designer controls are properties).
    ''' </summary>
    Friend Function Part(ByVal owner As Object, ByVal name As String) As Object
        Dim t As Type = owner.GetType()
        While t IsNot Nothing
            Dim p = t.GetProperty(name, Hidden Or Reflection.BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(owner)
            Dim f = t.GetField(name, Hidden Or Reflection.BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(owner)
            t = t.BaseType
        End While
        Throw New MissingMemberException(owner.GetType().Name, name)
    End Function

    Friend Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, Hidden, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Friend Sub Click(ByVal target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
        Application.DoEvents()
    End Sub

    Friend Sub ClickLink(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Hidden).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ''' <summary>
    ''' Presses the mouse on the middle of a grid cell.
    ''' </summary>
    Friend Sub ClickCell(ByVal grid As C1.Win.C1FlexGrid.C1FlexGrid, ByVal row As Integer, ByVal col As Integer)
        Dim r As Drawing.Rectangle = grid.GetCellRect(row, col)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, r.Left + r.Width \ 2, r.Top + r.Height \ 2, 0)
        Raise(grid, "OnMouseDown", e)
        Raise(grid, "OnMouseUp", e)
        Application.DoEvents()
    End Sub

    Friend ReadOnly Property MainForm As ObtaVio.MainForm
        Get
            Return Session.Forms.MainForm
        End Get
    End Property

    ''' <summary>
    ''' From whatever MainForm shows, goes back to the levels and opens a level and its lesson.
    ''' </summary>
    Friend Sub OpenLesson(ByVal level As Integer, ByVal lesson As Integer)
        Session.SignedIn()
        ClickLink(MainForm.linkLevels)
        Click(MainForm.grpLevels.Tiles(level - 1))
        Click(MainForm.grpSessions.Tiles(lesson - 1))
        Assert.True(MainForm.grpTasks.Visible)
    End Sub

    ''' <summary>
    ''' Clicks a task tile and waits for its screen to show.
    ''' </summary>
    Friend Function OpenTask(Of T As Form)(ByVal tile As C1.Win.C1Tile.Tile) As T
        Click(tile)
        Dim screen As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
        Assert.NotNull(screen)
        Assert.True(WaitFor(Function() screen.Visible))
        Assert.False(MainForm.Visible)
        Return screen
    End Function
End Module
