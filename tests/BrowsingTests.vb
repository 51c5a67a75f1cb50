''' <summary>
''' Drives a shown Browser through its address box and buttons on the shared UI thread, then checks
''' the window, the local server's request counts and the spoken log. Browse waits for the start
''' page, and Go and Press wait until the page control is no longer busy, so each assertion sees a
''' finished load. Each test asks for its own paths, so Hits gives exact counts.
''' </summary>
Public Class BrowsingTests

    <Fact>
    Public Sub GoLoadsTheTypedAddress()
        Browse(Sub(browser)
                   Go(browser, Site & "/one")
                   Assert.Equal(1, Hits("/one"))
                   Assert.EndsWith(" - 127.0.0.1", browser.Text)
                   Assert.Equal("Ready", StatusItem(browser, "lblApplicationStatus").Text)
                   Assert.Equal(Site & "/one", Address(browser).Text)
                   Assert.EndsWith(Site & "/one" & vbLf, File.ReadAllText(Spoken))
               End Sub)
    End Sub

    <Fact>
    Public Sub GoogleItCompletesThroughTheErrorPage()
        Browse(Sub(browser)
                   ' The title and address are expected to show the Google host once loading
                   ' stops, even if that fetch fails.
                   Press(browser, "btnGoogle")
                   Assert.EndsWith(" - www.google.ca", browser.Text)
                   Assert.Equal("http://www.google.ca/", Address(browser).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RefreshFetchesThePageAgain()
        Browse(Sub(browser)
                   Go(browser, Site & "/again")
                   Press(browser, "btnRefresh")
                   ' One request comes from Go and one from Refresh.
                   Assert.Equal(2, Hits("/again"))
               End Sub)
    End Sub

    <Fact>
    Public Sub BackAndForwardStepOnceEach()
        Browse(Sub(browser)
                   Go(browser, Site & "/first")
                   Go(browser, Site & "/second")
                   Dim back As Button = Part(Of Button)(browser, "btnBack")
                   ' The button is clicked directly rather than through Press, so Back should stay
                   ' disabled while the page loads and become enabled once it is done.
                   back.PerformClick()
                   Assert.False(back.Enabled)
                   Assert.True(Until(Function() back.Enabled))
                   Assert.Equal(Site & "/first", Address(browser).Text)
                   Press(browser, "btnForward")
                   Assert.Equal(Site & "/second", Address(browser).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ProgressStepsWhileLoadingAndEndsFull()
        Browse(Sub(browser)
                   Dim bar As ToolStripProgressBar = DirectCast(StatusItem(browser, "pbStatus"), ToolStripProgressBar)
                   Dim stepped As Boolean = False
                   ' The flag is set only if an event before the end finds the bar above its
                   ' minimum, which /big allows because the server sends it in 8192-byte pieces
                   ' with pauses.
                   AddHandler Part(Of WebBrowser)(browser, "MyBrowser").ProgressChanged,
                       Sub(sender, e) stepped = stepped OrElse (e.CurrentProgress < e.MaximumProgress AndAlso bar.Value > bar.Minimum)
                   Go(browser, Site & "/big")
                   Assert.True(stepped)
                   Assert.Equal(bar.Maximum, bar.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub GoWithAnEmptyAddressLeavesTheBrowserUsable()
        Browse(Sub(browser)
                   Go(browser, "")
                   Go(browser, Site & "/after")
                   Assert.Equal(Site & "/after", Address(browser).Text)
               End Sub)
    End Sub
End Class
