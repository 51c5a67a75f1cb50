Public Class Browser


    Private Sub Browser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim speak As Object
        speak = CreateObject("sapi.spvoice")

        Speach("")
        Speach("Welcome to Dorririo's Web Browser")

        lblApplicationStatus.Text = "Ready"
        Button04.Enabled = True
        Button05.Enabled = True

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
                Me.Text = My.Application.Info.Title & " - " + e.Url.Host.ToString

            Else
                ' With no application title set, the assembly name takes its place.
                Me.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName) & " - " + e.Url.Host.ToString

            End If
            lblApplicationStatus.Text = "Ready"
            ' The address box shows the address of the page shown, so pressing Go afterwards reloads it.
            TextBox1.Text = e.Url.ToString
            ' Back and forward are disabled after one click and re-enabled here, so each completed
            ' load allows one step either way.
            Button04.Enabled = True
            Button05.Enabled = True
            Speach(TextBox1.Text)

        End If
    End Sub


    Private Sub Button01_Click(ByVal sender As System.Object, _
ByVal e As System.EventArgs) Handles Button01.Click
        MyBrowser.Navigate(TextBox1.Text)
    End Sub

    Private Sub Button02_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Button02.Click
        MyBrowser.Navigate("www.Google.ca")
    End Sub

    Private Sub Button03_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button03.Click
        MyBrowser.Refresh()
    End Sub

    Private Sub Button04_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button04.Click
        MyBrowser.GoBack()
        Button04.Enabled = False
    End Sub

    Private Sub Button05_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button05.Click
        MyBrowser.GoForward()
        Button05.Enabled = False
    End Sub

    Private Sub Button06_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button06.Click
        MyBrowser.Print()
    End Sub

    Private Sub Button07_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button07.Click
        setting.Show()
    End Sub

    ''' <summary>
    ''' Reads the text aloud through a new SAPI voice object on every call. Speak is late-bound,
    ''' since the voice is held as Object.
    ''' </summary>
    Public Sub Speach(ByVal speach As String)
        Dim speak As Object
        speak = CreateObject("sapi.spvoice")
        speak.Speak(speach)

    End Sub
End Class
