Public Class Browser


    Private Sub Browser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim voice As Object
        voice = CreateObject("sapi.spvoice")

        Speak("")
        Speak("Welcome to Dorririo's Web Browser")

        lblApplicationStatus.Text = "Ready"
        btnBack.Enabled = True
        btnForward.Enabled = True

    End Sub

    Private Sub MyBrowser_ProgressChanged(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) _
                                        Handles MyBrowser.ProgressChanged
        'Ensure that ProgressBarStep is the Max - Min divided by 10 (so 10 steps to progress)
        'This ensures that the progress bar will be 100% filled (i.e.: completed) when
        'progress reaches its maximum value.
        If e.CurrentProgress < e.MaximumProgress Then
            ' While loading, each event adds one step and a full bar wraps back to Minimum, so the
            ' bar shows activity rather than the share loaded.
            If pbStatus.Value < pbStatus.Maximum Then
                pbStatus.PerformStep()
            Else
                pbStatus.Value = pbStatus.Minimum
            End If
        Else
            ' A finished load fills the bar.
            pbStatus.Value = pbStatus.Maximum
        End If

    End Sub


    Private Sub MyBrowser_DocumentCompleted(ByVal sender As Object, _
                    ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) _
                    Handles MyBrowser.DocumentCompleted
        'Check if there is no document still loading.
        If Not MyBrowser.IsBusy And MyBrowser.ReadyState = WebBrowserReadyState.Complete Then

            'Set the title bar of the main form to the application title and the host of the web page.
            If My.Application.Info.Title <> "" Then
                Me.Text = My.Application.Info.Title & " - " + e.Url.Host

            Else
                ' With no application title set, the assembly name takes its place.
                Me.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName) & " - " + e.Url.Host

            End If
            lblApplicationStatus.Text = "Ready"
            ' The address box shows the address of the page shown, so pressing Go afterwards reloads it.
            txtAddress.Text = e.Url.ToString
            ' Back and forward are disabled after one click and re-enabled here, so each completed
            ' load allows one step either way.
            btnBack.Enabled = True
            btnForward.Enabled = True
            Speak(txtAddress.Text)

        End If
    End Sub


    Private Sub btnGo_Click(ByVal sender As System.Object, _
ByVal e As System.EventArgs) Handles btnGo.Click
        MyBrowser.Navigate(txtAddress.Text)
    End Sub

    Private Sub btnGoogle_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnGoogle.Click
        MyBrowser.Navigate("www.Google.ca")
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        MyBrowser.Refresh()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        MyBrowser.GoBack()
        btnBack.Enabled = False
    End Sub

    Private Sub btnForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForward.Click
        MyBrowser.GoForward()
        btnForward.Enabled = False
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        MyBrowser.Print()
    End Sub

    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        setting.Show()
    End Sub

    ''' <summary>
    ''' Reads the text aloud through a new SAPI voice object on every call. Speak is late-bound,
    ''' since the voice is held as Object.
    ''' </summary>
    Public Sub Speak(ByVal text As String)
        Dim voice As Object
        voice = CreateObject("sapi.spvoice")
        voice.Speak(text)

    End Sub
End Class
