' A stand-in for the browser engine, which can't be had on this machine. Mono's WebBrowser control
' loads it when MONO_BROWSER_ENGINE=webkit: it keeps the history and raises the page-load events as
' an engine does, on the UI thread and after the call that started the load has returned. It fetches
' nothing and draws nothing; every other member gives nothing or its type's default.
Namespace Mono.WebKit

    ''' <summary>
    ''' The type Mono asks for by name. Its proxy attribute hands back an Engine's proxy instead.
    ''' </summary>
    <EngineProxy>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Public Class EngineProxyAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(ByVal serverType As Type) As MarshalByRefObject
            Return CType(New Engine(serverType).GetTransparentProxy(), MarshalByRefObject)
        End Function
    End Class

    ''' <summary>
    ''' One proxy serves as the engine, its Navigation and its Document; calls are answered by name.
    ''' </summary>
    Public Class Engine
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private ReadOnly handlers As New Dictionary(Of String, [Delegate])
        Private ReadOnly steps As New Queue(Of Action)
        Private ReadOnly history As New List(Of String)
        Private index As Integer = -1
        Private WithEvents timer As New System.Windows.Forms.Timer With {.Interval = 10}

        Public Sub New(ByVal serverType As Type)
            MyBase.New(serverType)
        End Sub

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName

        Public Function CanCastTo(ByVal fromType As Type, ByVal o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return fromType Is GetType(IWebBrowser) OrElse fromType Is GetType(INavigation) OrElse
                fromType Is GetType(IDocument) OrElse fromType.IsAssignableFrom(GetProxiedType())
        End Function

        Public Overrides Function Invoke(ByVal msg As IMessage) As IMessage
            If TypeOf msg Is IConstructionCallMessage Then
                Return EnterpriseServicesHelper.CreateConstructionReturnMessage(CType(msg, IConstructionCallMessage), CType(GetTransparentProxy(), MarshalByRefObject))
            End If
            Dim c = CType(msg, IMethodCallMessage)
            Dim result = Answer(c.MethodName, c.Args)
            Dim returnType = CType(c.MethodBase, MethodInfo).ReturnType
            If result Is Nothing AndAlso returnType.IsValueType AndAlso returnType IsNot GetType(Void) Then
                result = Activator.CreateInstance(returnType)
            End If
            Return New ReturnMessage(result, Nothing, 0, c.LogicalCallContext, c)
        End Function

        Private Function Answer(ByVal name As String, ByVal args As Object()) As Object
            If name.StartsWith("add_") Then
                handlers(name.Substring(4)) = [Delegate].Combine(Handler(name.Substring(4)), CType(args(0), [Delegate]))
                Return Nothing
            End If
            If name.StartsWith("remove_") Then
                handlers(name.Substring(7)) = [Delegate].Remove(Handler(name.Substring(7)), CType(args(0), [Delegate]))
                Return Nothing
            End If
            Select Case name
                Case "Load", "get_Initialized"
                    Return True
                Case "get_Navigation", "get_Document"
                    Return GetTransparentProxy()
                Case "Go"
                    If TypeOf args(0) Is Integer Then Return Nothing
                    Dim address As Uri = Nothing
                    Dim text = TryCast(args(0), String)
                    If text = "" Then text = "about:blank"
                    If Uri.TryCreate(text, UriKind.Absolute, address) OrElse Uri.TryCreate("http://" & text, UriKind.Absolute, address) Then
                        Start(address.AbsoluteUri, -1)
                    End If
                Case "Back"
                    If index > 0 Then Start(history(index - 1), index - 1) : Return True
                    Return False
                Case "Forward"
                    If index < history.Count - 1 Then Start(history(index + 1), index + 1) : Return True
                    Return False
                Case "Reload"
                    If index >= 0 Then Start(history(index), index)
                Case "Stop", "Shutdown"
                    steps.Clear()
                Case "get_CanGoBack"
                    Return index > 0
                Case "get_CanGoForward"
                    Return index < history.Count - 1
                Case "get_HistoryCount"
                    Return history.Count
                Case "get_Url"
                    If index >= 0 Then Return history(index)
            End Select
            Return Nothing
        End Function

        Private Function Handler(ByVal name As String) As [Delegate]
            Dim found As [Delegate] = Nothing
            handlers.TryGetValue(name, found)
            Return found
        End Function

        ''' <summary>
        ''' Queues the load of an address, ending any load still pending. A target of -1 is a new
        ''' history entry (forward entries dropped); otherwise the load moves to that entry.
        ''' </summary>
        Private Sub Start(ByVal address As String, ByVal target As Integer)
            steps.Clear()
            steps.Enqueue(Sub() Raise("LoadStarted", New LoadStartedEventArgs(address, "")))
            steps.Enqueue(Sub() Raise("ProgressChanged", New ProgressChangedEventArgs(1, 2)))
            steps.Enqueue(Sub() Raise("ProgressChanged", New ProgressChangedEventArgs(2, 2)))
            steps.Enqueue(Sub()
                              If target >= 0 Then
                                  index = target
                              ElseIf index < 0 OrElse history(index) <> address Then
                                  history.RemoveRange(index + 1, history.Count - index - 1)
                                  history.Add(address)
                                  index += 1
                              End If
                              Raise("LoadCommited", New LoadCommitedEventArgs(address))
                          End Sub)
            steps.Enqueue(Sub() Raise("LoadFinished", New LoadFinishedEventArgs(address)))
            timer.Start()
        End Sub

        Private Sub Raise(ByVal name As String, ByVal e As EventArgs)
            Dim found = Handler(name)
            If found IsNot Nothing Then found.DynamicInvoke(GetTransparentProxy(), e)
        End Sub

        Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
            If steps.Count = 0 Then
                timer.Stop()
            Else
                steps.Dequeue()()
            End If
        End Sub

    End Class

End Namespace
