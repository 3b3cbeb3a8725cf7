Imports System.Reflection
Imports System.Text
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'The test's own server on 127.0.0.1:8888: the status port, the update site (vervelha.txt 1.0,
'vernova.txt 1.1, update.zip) and the key check.
Friend Class Site
    Implements IDisposable

    ''' <summary>
    ''' Response bodies keyed by the exact request path (Url.AbsolutePath). Tests remove or replace
    ''' entries inside Run's body, before the launcher asks for them, to make a download fail or to
    ''' change a version.
    ''' </summary>
    Public ReadOnly Files As New Dictionary(Of String, Byte())
    ''' <summary>
    ''' Every requested path in arrival order, appended by the listener thread. All access locks on
    ''' the list itself, so Asked can read it while requests keep arriving.
    ''' </summary>
    Public ReadOnly Requests As New List(Of String)
    Public KeyAnswer As String = "inexistente"
    ''' <summary>
    ''' Used only as the reason phrase of POST replies; the status code stays at its default, so a
    ''' test can change the description without changing the code.
    ''' </summary>
    Public KeyStatus As String = "OK"
    ''' <summary>
    ''' Body of the most recent POST, overwritten by each one and read by tests after the click that
    ''' sent it.
    ''' </summary>
    Public Posted As String
    Private ReadOnly listener As New HttpListener

    ''' <summary>
    ''' Builds every served file, then starts listening before the constructor returns, so the
    ''' launcher's first request cannot arrive before the port is open.
    ''' </summary>
    Sub New()
        Files("/updtest/vervelha.txt") = Encoding.UTF8.GetBytes("1.0")
        Files("/updtest/vernova.txt") = Encoding.UTF8.GetBytes("1.1")
        ' The zip is built in memory; ToArray copies the bytes out before the stream is disposed.
        Using zip As New Ionic.Zip.ZipFile, stream As New MemoryStream
            zip.AddEntry("ver.txt", "1.1")
            zip.AddEntry("data.txt", "dados 1.1")
            zip.Save(stream)
            Files("/updtest/update/update.zip") = stream.ToArray()
        End Using
        listener.Prefixes.Add("http://127.0.0.1:8888/")
        listener.Start()
        ' A background thread, so a listener still blocked in GetContext cannot keep the test
        ' process alive.
        Dim server As New Thread(AddressOf Serve) With {.IsBackground = True}
        server.Start()
    End Sub

    ''' <summary>
    ''' Serves one request at a time. Every path is logged first. Any POST, whatever its path, gets
    ''' KeyStatus and KeyAnswer. Any other method is looked up in Files, and a missing path gets 404
    ''' with an empty body. Dispose closes the listener, which makes GetContext throw and ends the
    ''' loop through the catch.
    ''' </summary>
    Private Sub Serve()
        Try
            Do
                Dim ctx As HttpListenerContext = listener.GetContext()
                Dim body As Byte() = Nothing
                SyncLock Requests
                    Requests.Add(ctx.Request.Url.AbsolutePath)
                End SyncLock
                If ctx.Request.HttpMethod = "POST" Then
                    Posted = New StreamReader(ctx.Request.InputStream).ReadToEnd()
                    ctx.Response.StatusDescription = KeyStatus
                    body = Encoding.UTF8.GetBytes(KeyAnswer)
                ElseIf Not Files.TryGetValue(ctx.Request.Url.AbsolutePath, body) Then
                    ctx.Response.StatusCode = 404
                    body = {}
                End If
                ctx.Response.ContentLength64 = body.Length
                ctx.Response.OutputStream.Write(body, 0, body.Length)
                ctx.Response.Close()
            Loop
        Catch ex As Exception
            'the listener was closed
        End Try
    End Sub

    ''' <summary>
    ''' Exact match on the logged path, for example "/updtest/update/update.zip"; query strings are
    ''' not part of AbsolutePath.
    ''' </summary>
    Public Function Asked(ByVal path As String) As Boolean
        SyncLock Requests
            Return Requests.Contains(path)
        End SyncLock
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub
End Class

Friend Module Ui
    ''' <summary>
    ''' Texts of the message boxes closed by CloseBoxes. Cleared when each Run starts, so after Run
    ''' it holds only that run's boxes.
    ''' </summary>
    Public ReadOnly Boxes As New List(Of String)
    ''' <summary>
    ''' Actions run in order on the forms thread; GetConsumingEnumerable blocks that thread until
    ''' the next Run adds one.
    ''' </summary>
    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    ''' <summary>
    ''' Created on the first Run and reused by every later one, so all forms live on this one
    ''' thread.
    ''' </summary>
    Private forms As Thread

    'Runs body with a site of its own in an empty folder, with the launcher's settings pointed at
    'it, on the one thread that holds every test's forms (Mono keeps a single Windows Forms
    'synchronization context). Message boxes are closed and their texts kept in Boxes, so that
    'none blocks the run.
    Sub Run(ByVal body As Action(Of Site))
        ' A random folder made current, so relative paths such as ver.txt, data.txt and
        ' client.log, in both the launcher and the tests, resolve inside it.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        Global.LauncherUpdate.My.MySettings.Default("UpdateSite") = "http://127.0.0.1:8888/updtest/"
        Global.LauncherUpdate.My.MySettings.Default("StatusIP") = "127.0.0.1"
        Global.LauncherUpdate.My.MySettings.Default("KeyCheckUrl") = "http://127.0.0.1:8888/conf_keys2.php"
        ' Cleared before the body runs, so a body can wait on Boxes.Count to see a box of its own
        ' run.
        Boxes.Clear()
        Dim site As New Site
        If forms Is Nothing Then
            forms = New Thread(
                Sub()
                    SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                    ' Ticks only while this thread pumps messages: inside a modal box's loop or
                    ' during WaitFor's DoEvents. Each tick closes any box that is open.
                    Dim watchdog As New System.Windows.Forms.Timer With {.Interval = 100}
                    AddHandler watchdog.Tick, AddressOf CloseBoxes
                    watchdog.Start()
                    For Each item As Action In work.GetConsumingEnumerable()
                        item()
                    Next
                End Sub) With {.IsBackground = True}
            ' Windows Forms needs a single-threaded apartment, and it must be set before Start.
            forms.SetApartmentState(ApartmentState.STA)
            forms.Start()
        End If
        ' An exception thrown on the forms thread is kept here and rethrown on the test's thread,
        ' so the test fails with it and the forms thread keeps working.
        Dim failure As Exception = Nothing
        Dim finished As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         body(site)
                     Catch ex As Exception
                         failure = ex
                     End Try
                     ' Disposes every form left open so the next Run starts with none. ToList
                     ' copies the collection first because disposing a form changes OpenForms.
                     For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                         open.Dispose()
                     Next
                     finished.Set()
                 End Sub)
        ' The site is disposed whether or not the body finished, which frees the port for the next
        ' test.
        Dim done As Boolean = finished.Wait(TimeSpan.FromSeconds(90))
        site.Dispose()
        If Not done Then Throw New TimeoutException("the forms' thread hangs")
        ' The folder is left first because the current directory is inside it. On timeout the
        ' folder is not deleted.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(folder, True)
        ' ToString keeps the forms thread's stack trace in the message.
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>
    ''' Recognises a message box by reflection on a private instance field named msgbox_text. Forms
    ''' without that field are left open. The text is recorded before the box is closed.
    ''' </summary>
    Private Sub CloseBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            Dim text As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                Boxes.Add(CStr(text.GetValue(open)))
                open.Close()
            End If
        Next
    End Sub

    'The launcher's main window as the program makes it.
    Function Launcher() As Form1
        ' The My.Forms default instance; after a test disposes it, the next call yields a new
        ' Form1.
        Dim main As Form1 = Global.LauncherUpdate.My.MyProject.Forms.Form1
        main.Show()
        Return main
    End Function

    ''' <summary>
    ''' Polls every 20 ms and pumps messages with DoEvents, so timers, CloseBoxes and asynchronous
    ''' callbacks run meanwhile. A condition that is already true returns True at once; otherwise it
    ''' returns False after the given seconds (default 20).
    ''' </summary>
    Function WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do Until done()
            If Date.Now > limit Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return True
    End Function

    'A mouse drag of 30, 20 pixels on the control moves the window as much.
    Sub AssertDragMoves(ByVal window As Form, ByVal control As Control)
        Dim start As Point = window.Location
        ' Down at (10, 10) and move to (40, 30) give a delta of 30, 20, the offset asserted on the
        ' window.
        Raise(control, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        Raise(control, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 40, 30, 0))
        Raise(control, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 40, 30, 0))
        Assert.Equal(New Point(start.X + 30, start.Y + 20), window.Location)
    End Sub

    'Raises a control's or timer's event as Windows Forms does, through its protected On... method.
    Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        ' NonPublic Or Instance is what finds the protected On... methods, for example OnClick or
        ' OnTick, which then raise the public event.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub
End Module
