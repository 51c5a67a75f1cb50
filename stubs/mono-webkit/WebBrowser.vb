' Stand-in for the page engine that Mono's WebBrowser control loads as the assembly "mono-webkit" when
' MONO_BROWSER_ENGINE=webkit; Debian has no engine for Mono. It renders nothing: it fetches each page with
' .NET's WebClient, shows the page's text (or the error) in the control, keeps the history, and raises the
' load events on the UI thread. The members that Windows Forms does not call for these jobs do nothing.
Namespace Mono.WebKit

    ' Windows Forms makes this class and casts it to IWebBrowser. Visual Basic cannot implement IWebBrowser, whose
    ' CreateNewWindow event has a delegate that returns a value, so making it gives instead a proxy for IWebBrowser.
    <Engine()> _
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)> _
    Public Class EngineAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
            Return DirectCast(New EngineProxy().GetTransparentProxy(), MarshalByRefObject)
        End Function
    End Class

    ' Hands each call of IWebBrowser to the Engine's member of the same name and parameters; a call that the
    ' Engine has no member for does nothing.
    Public Class EngineProxy
        Inherits RealProxy

        Private ReadOnly engine As New Engine()

        Public Sub New()
            MyBase.New(GetType(IWebBrowser))
        End Sub

        Public Overrides Function Invoke(ByVal message As IMessage) As IMessage
            If TypeOf message Is IConstructionCallMessage Then
                Return EnterpriseServicesHelper.CreateConstructionReturnMessage(DirectCast(message, IConstructionCallMessage), DirectCast(GetTransparentProxy(), MarshalByRefObject))
            End If
            Dim request As IMethodCallMessage = DirectCast(message, IMethodCallMessage)
            Dim member As MethodInfo = GetType(Engine).GetMethod(request.MethodName, DirectCast(request.MethodSignature, Type()))
            Dim result As Object = Nothing
            If member IsNot Nothing Then result = member.Invoke(engine, request.Args)
            Return New ReturnMessage(result, Nothing, 0, request.LogicalCallContext, request)
        End Function
    End Class

    Public Class Engine
        Implements INavigation

        Private view As TextBox
        Private ReadOnly history As New List(Of String)
        Private current As Integer = -1
        Private client As WebClient

        Public Event LoadStarted As LoadStartedEventHandler
        Public Event LoadCommited As LoadCommitedEventHandler
        Public Event ProgressChanged As ProgressChangedEventHandler
        Public Event LoadFinished As LoadFinishedEventHandler

        Public Function Load(ByVal handle As IntPtr, ByVal width As Integer, ByVal height As Integer) As Boolean
            view = New TextBox()
            view.Multiline = True
            view.ReadOnly = True
            view.ScrollBars = ScrollBars.Both
            view.Dock = DockStyle.Fill
            Control.FromHandle(handle).Controls.Add(view)
            Return True
        End Function

        ' An address as typed: an empty one is the blank page, one with no scheme is taken as http.
        Public Sub Go(ByVal url As String) Implements INavigation.Go
            If url = "" Then
                url = "about:blank"
            ElseIf Not url.Contains("://") Then
                url = "http://" & url
            End If
            history.RemoveRange(current + 1, history.Count - current - 1)
            history.Add(url)
            current = history.Count - 1
            Fetch(url)
        End Sub

        Public Function Back() As Boolean Implements INavigation.Back
            Return Move(current - 1)
        End Function

        Public Function Forward() As Boolean Implements INavigation.Forward
            Return Move(current + 1)
        End Function

        Public Sub Reload(ByVal options As ReloadOption) Implements INavigation.Reload
            Move(current)
        End Sub

        Public ReadOnly Property CanGoBack() As Boolean Implements INavigation.CanGoBack
            Get
                Return current > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward() As Boolean Implements INavigation.CanGoForward
            Get
                Return current < history.Count - 1
            End Get
        End Property

        Public ReadOnly Property HistoryCount() As Integer Implements INavigation.HistoryCount
            Get
                Return history.Count
            End Get
        End Property

        Private Function Move(ByVal index As Integer) As Boolean
            If index < 0 OrElse index >= history.Count Then Return False
            current = index
            Fetch(history(index))
            Return True
        End Function

        Private Sub Fetch(ByVal url As String)
            If client IsNot Nothing Then client.CancelAsync()
            client = Nothing
            RaiseEvent LoadStarted(Me, New LoadStartedEventArgs(url, ""))
            If url = "about:blank" Then
                Finish(url, "")
                Return
            End If
            ' WebClient raises its events on the synchronization context of this, the UI, thread.
            client = New WebClient()
            AddHandler client.DownloadProgressChanged, AddressOf Downloading
            AddHandler client.DownloadDataCompleted, AddressOf Downloaded
            client.DownloadDataAsync(New Uri(url), url)
        End Sub

        Private Sub Downloading(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
            If sender Is client Then
                RaiseEvent ProgressChanged(Me, New ProgressChangedEventArgs(CInt(e.BytesReceived), CInt(Math.Max(e.TotalBytesToReceive, e.BytesReceived + 1))))
            End If
        End Sub

        Private Sub Downloaded(ByVal sender As Object, ByVal e As DownloadDataCompletedEventArgs)
            If sender IsNot client Then Return ' a load that a later one replaced
            client = Nothing
            If e.Error IsNot Nothing Then
                Finish(CStr(e.UserState), e.Error.Message)
            Else
                Dim html As String = Text.Encoding.UTF8.GetString(e.Result)
                Finish(CStr(e.UserState), WebUtility.HtmlDecode(Text.RegularExpressions.Regex.Replace(html, "<[^>]*>", "")))
            End If
        End Sub

        Private Sub Finish(ByVal url As String, ByVal page As String)
            view.Text = page
            RaiseEvent LoadCommited(Me, New LoadCommitedEventArgs(url))
            RaiseEvent ProgressChanged(Me, New ProgressChangedEventArgs(page.Length, page.Length))
            RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(url))
        End Sub

        Public ReadOnly Property Navigation() As INavigation
            Get
                Return Me
            End Get
        End Property

        Public Sub Idle() Implements INavigation.Home, INavigation.Reload, INavigation.Stop
        End Sub

        Public Sub Go(ByVal index As Integer) Implements INavigation.Go
        End Sub

        Public Sub Go(ByVal index As Integer, ByVal relative As Boolean) Implements INavigation.Go
        End Sub

        Public Sub Go(ByVal url As String, ByVal flags As LoadFlags) Implements INavigation.Go
        End Sub
    End Class
End Namespace
