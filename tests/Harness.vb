' What the tests share: the one thread that their windows live on, pages served on 127.0.0.1, and an
' espeak-ng first on PATH that notes what it is given.
Public Module Harness

    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)()
    Private ReadOnly ui As Thread = Worker()
    Private ReadOnly served As New Dictionary(Of String, Integer)()
    Public ReadOnly Site As String = Serve()
    Public ReadOnly Spoken As String = Voice()

    ' Runs a test on the one thread that all windows live on: Mono's Windows Forms hands the events of the
    ' page engine's web client to the thread that made the first control.
    Public Sub OnUiThread(ByVal test As Action)
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         test()
                     Catch ex As Exception
                         failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                     End Try
                     done.Set()
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' Lets the windows work until the condition holds, for 20 seconds at the most.
    Public Function Until(ByVal condition As Func(Of Boolean)) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do Until condition()
            If watch.Elapsed.TotalSeconds > 20 Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    Public Function Part(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    Public Function StatusItem(ByVal form As Form, ByVal name As String) As ToolStripItem
        Return Part(Of StatusStrip)(form, "sscBrowser").Items(name)
    End Function

    ' Runs a test on a Browser shown as the program shows it, once its start page has completed.
    Public Sub Browse(ByVal test As Action(Of Browser))
        OnUiThread(Sub()
                       Using browser As New Browser()
                           browser.Show()
                           Assert.True(Until(Function() Not Part(Of WebBrowser)(browser, "MyBrowser").IsBusy))
                           test(browser)
                       End Using
                   End Sub)
    End Sub

    ' Presses the button and waits until the page that it asks for has completed.
    Public Sub Press(ByVal browser As Browser, ByVal button As String)
        Part(Of Button)(browser, button).PerformClick()
        Assert.True(Until(Function() Not Part(Of WebBrowser)(browser, "MyBrowser").IsBusy))
    End Sub

    ' Types the address and presses Go!.
    Public Sub Go(ByVal browser As Browser, ByVal typed As String)
        Address(browser).Text = typed
        Press(browser, "btnGo")
    End Sub

    Public Function Address(ByVal browser As Browser) As TextBox
        Return Part(Of TextBox)(browser, "txtAddress")
    End Function

    Public Function Hits(ByVal path As String) As Integer
        SyncLock served
            Return If(served.ContainsKey(path), served(path), 0)
        End SyncLock
    End Function

    Private Function Worker() As Thread
        Dim thread As New Thread(Sub()
                                     For Each job As Action In work.GetConsumingEnumerable()
                                         job()
                                     Next
                                 End Sub)
        thread.IsBackground = True
        thread.Start()
        Return thread
    End Function

    Private Function Serve() As String
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim root As String = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim listener As New HttpListener()
        listener.Prefixes.Add(root & "/")
        listener.Start()
        Dim server As New Thread(Sub()
                                     Do
                                         Dim context As HttpListenerContext = listener.GetContext()
                                         Dim path As String = context.Request.Url.AbsolutePath
                                         SyncLock served
                                             served(path) = Hits(path) + 1
                                         End SyncLock
                                         Dim page As String = If(path = "/big", New String("x"c, 40000), "Page " & path)
                                         Dim body As Byte() = Text.Encoding.UTF8.GetBytes("<html><body>" & page & "</body></html>")
                                         context.Response.ContentLength64 = body.Length
                                         ' In pieces, so that a page is seen to arrive.
                                         For start As Integer = 0 To body.Length - 1 Step 8192
                                             context.Response.OutputStream.Write(body, start, Math.Min(8192, body.Length - start))
                                             Thread.Sleep(20)
                                         Next
                                         context.Response.Close()
                                     Loop
                                 End Sub)
        server.IsBackground = True
        server.Start()
        Return root
    End Function

    Private Function Voice() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim log As String = Path.Combine(folder, "spoken")
        File.WriteAllText(log, "")
        File.WriteAllText(Path.Combine(folder, "espeak-ng"), "#!/bin/sh" & vbLf & "echo ""$*"" >> '" & log & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(folder, "espeak-ng")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return log
    End Function
End Module
