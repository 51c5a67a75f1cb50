''' <summary>
''' Starts the program through its own application class and checks the first window and the
''' greeting, then opens the settings window from a Browser. The first test runs the application on
''' the shared UI thread. An Application.Idle handler reads the status of the main form once it is
''' visible and then closes it, which lets Run return.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsTheBrowserReadyAndGreets()
        OnUiThread(Sub()
                       Dim start As Type = GetType(Browser).Assembly.GetType("SelsaFen.My.MyApplication")
                       Dim app As ApplicationServices.WindowsFormsApplicationBase = DirectCast(Activator.CreateInstance(start), ApplicationServices.WindowsFormsApplicationBase)
                       Dim main As Form = Nothing
                       Dim status As String = Nothing
                       Dim look As EventHandler = Sub(sender, e)
                                                      Dim shown As Form = app.ApplicationContext.MainForm
                                                      ' The main Is Nothing check makes the handler act
                                                      ' only at the first idle moment that has a visible
                                                      ' main form.
                                                      If main Is Nothing AndAlso shown IsNot Nothing AndAlso shown.Visible Then
                                                          main = shown
                                                          status = StatusItem(main, "lblApplicationStatus").Text
                                                          main.Close()
                                                      End If
                                                  End Sub
                       AddHandler Application.Idle, look
                       app.Run(New String() {})
                       RemoveHandler Application.Idle, look
                       Assert.IsType(Of Browser)(main)
                       Assert.Equal("Ready", status)
                       ' Contains is used because the spoken log holds lines from every test.
                       Assert.Contains("Welcome to Dorririo's Web Browser", File.ReadAllText(Spoken))
                   End Sub)
    End Sub

    <Fact>
    Public Sub SettingsOpensItsWindow()
        Browse(Sub(browser)
                   Part(Of Button)(browser, "btnSettings").PerformClick()
                   ' Single fails unless exactly one settings window is open, which is why the
                   ' window is closed below.
                   Dim window As setting = Application.OpenForms.OfType(Of setting)().Single()
                   Assert.True(window.Visible)
                   Assert.Equal("Settings", window.Text)
                   window.Close()
               End Sub)
    End Sub
End Class
