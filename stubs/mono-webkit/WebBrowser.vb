' Stands in for the WebKit engine (mono-webkit.dll) behind Mono's System.Windows.Forms.WebBrowser,
' loaded when MONO_BROWSER_ENGINE=webkit. It draws nothing: it keeps the page text, finds elements
' by id, completes each load from a WinForms timer, and writes "navigate: <url>" and
' "innerhtml <id>: <html>" lines to standard error.
Namespace Mono.WebKit

    ''' <summary>
    ''' The engine Mono.WebBrowser.Manager creates. Visual Basic cannot declare IWebBrowser's
    ''' CreateNewWindow event (its delegate returns Boolean), so this class cannot implement
    ''' IWebBrowser itself: EngineProxyAttribute makes "New WebBrowser" return a proxy that casts to
    ''' IWebBrowser and hands each call to an Engine.
    ''' </summary>
    <EngineProxy>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Friend Class EngineProxyAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(serverType As Type) As MarshalByRefObject
            Dim engine As New Engine
            Dim proxy As New Dispatch(serverType, GetType(IWebBrowser), engine)
            engine.Self = proxy.GetTransparentProxy()
            Return CType(engine.Self, MarshalByRefObject)
        End Function
    End Class

    ''' <summary>
    ''' Presents a plain object as an interface: each call goes to the target's public member of
    ''' the same name and parameter types. Event subscriptions without such a member are accepted
    ''' and never raised; any other missing member throws NotSupportedException.
    ''' </summary>
    Friend Class Dispatch
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private ReadOnly mFace As Type
        Private ReadOnly mTarget As Object

        Friend Sub New(proxied As Type, face As Type, target As Object)
            MyBase.New(proxied)
            mFace = face
            mTarget = target
        End Sub

        Friend Shared Function Wrap(Of T)(target As Object) As T
            Return CType(New Dispatch(GetType(T), GetType(T), target).GetTransparentProxy(), T)
        End Function

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName

        Public Function CanCastTo(fromType As Type, o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return fromType.IsAssignableFrom(mFace)
        End Function

        Public Overrides Function Invoke(msg As IMessage) As IMessage
            Dim ctor = TryCast(msg, IConstructionCallMessage)
            If ctor IsNot Nothing Then Return EnterpriseServicesHelper.CreateConstructionReturnMessage(ctor, CType(GetTransparentProxy(), MarshalByRefObject))
            Dim c = CType(msg, IMethodCallMessage)
            Try
                Dim types = Array.ConvertAll(c.MethodBase.GetParameters(), Function(p) p.ParameterType)
                Dim m = mTarget.GetType().GetMethod(c.MethodName, types)
                Dim result As Object = Nothing
                If m IsNot Nothing Then
                    result = m.Invoke(mTarget, c.Args)
                ElseIf Not (c.MethodBase.IsSpecialName AndAlso (c.MethodName.StartsWith("add_") OrElse c.MethodName.StartsWith("remove_"))) Then
                    Throw New NotSupportedException(mFace.Name & "." & c.MethodName & " is not supported by the mono-webkit stand-in.")
                End If
                Return New ReturnMessage(result, Nothing, 0, c.LogicalCallContext, c)
            Catch ex As Reflection.TargetInvocationException
                Return New ReturnMessage(ex.InnerException, c)
            Catch ex As System.Exception
                Return New ReturnMessage(ex, c)
            End Try
        End Function
    End Class

    ''' <summary>The IWebBrowser members Mono's WebBrowser calls; one page at a time.</summary>
    Public Class Engine
        Friend Self As Object
        Private ReadOnly mPage As New Page(Me)
        Private ReadOnly mDocument As IDocument = Dispatch.Wrap(Of IDocument)(mPage)
        Private ReadOnly mNavigation As INavigation = Dispatch.Wrap(Of INavigation)(New Navigator(mPage))
        Private WithEvents mTimer As New System.Windows.Forms.Timer With {.Interval = 10}
        Private mLoadFinished As LoadFinishedEventHandler
        Private mPendingUrl As String

        Public Function Load(handle As IntPtr, width As Integer, height As Integer) As Boolean
            Return True
        End Function

        Public ReadOnly Property Initialized As Boolean = True

        Public ReadOnly Property Document As IDocument
            Get
                Return mDocument
            End Get
        End Property

        Public ReadOnly Property Navigation As INavigation
            Get
                Return mNavigation
            End Get
        End Property

        ''' <summary>
        ''' A new handler is told at once that the initial blank page has loaded, as a browser
        ''' starts on one. Mono's WebBrowser subscribes in its constructor, before any user
        ''' handler, so from then on WebBrowser.Document is available and a page set through
        ''' DocumentText can be reached through it right away.
        ''' </summary>
        Public Sub add_LoadFinished(handler As LoadFinishedEventHandler)
            ' Calls through the proxy fail on the finalizer thread, so the WebBrowser that
            ' subscribes is never finalized: a browser that is not disposed is simply left.
            If TypeOf handler?.Target Is System.Windows.Forms.Control Then GC.SuppressFinalize(handler.Target)
            mLoadFinished = CType([Delegate].Combine(mLoadFinished, handler), LoadFinishedEventHandler)
            handler?.Invoke(Self, New LoadFinishedEventArgs(mPage.Url))
        End Sub

        Public Sub remove_LoadFinished(handler As LoadFinishedEventHandler)
            mLoadFinished = CType([Delegate].Remove(mLoadFinished, handler), LoadFinishedEventHandler)
        End Sub

        ''' <summary>Completes the page now shown, later on the UI thread; a newer load replaces a pending one.</summary>
        Friend Sub Loaded(url As String)
            mPendingUrl = url
            mTimer.Stop()
            mTimer.Start()
        End Sub

        Private Sub mTimer_Tick(sender As Object, e As EventArgs) Handles mTimer.Tick
            mTimer.Stop()
            mLoadFinished?.Invoke(Self, New LoadFinishedEventArgs(mPendingUrl))
        End Sub

        Public Sub Resize(width As Integer, height As Integer)
        End Sub
        Public Sub Activate()
        End Sub
        Public Sub Deactivate()
        End Sub
        Public Sub FocusIn(focus As FocusOption)
        End Sub
        Public Sub FocusOut()
        End Sub

        Public Sub Shutdown()
            mTimer.Dispose()
        End Sub
    End Class

End Namespace
