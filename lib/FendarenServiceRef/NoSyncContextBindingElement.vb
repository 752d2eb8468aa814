' Wraps the transport's request channel so that a synchronous call runs with the calling thread's
' synchronization context cleared, and so that a thread being aborted makes no call at all.
' BuildChannelFactory wraps the inner request-channel factory in Factory, and each channel that
' Factory creates is a Channel around an inner channel. Channel.Request clears the context and
' restores it afterwards; opening, closing, aborting and the Begin/End request pair pass straight
' through. CreateBinding inserts this element first, above the HTTP transport.
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Threading

''' <summary>
''' Makes each call with no synchronization context on the calling thread. Mono's HTTP client
''' carries on with a call's answer on the caller's context where the answer is not in yet; a
''' window's thread, waiting for that call, never gets to it and the call hangs.
''' </summary>
Public Class NoSyncContextBindingElement
    Inherits BindingElement

    ''' <summary>
    ''' Whatever TChannel is asked for, the inner stack is asked for request channels, and
    ''' CanBuildChannelFactory limits callers to IRequestChannel.
    ''' </summary>
    Public Overrides Function BuildChannelFactory(Of TChannel)(context As BindingContext) As IChannelFactory(Of TChannel)
        Return CType(New Factory(context.BuildInnerChannelFactory(Of IRequestChannel)()), IChannelFactory(Of TChannel))
    End Function

    ''' <summary>
    ''' This is true only for request-reply channels, and only when the elements below can also
    ''' build them.
    ''' </summary>
    Public Overrides Function CanBuildChannelFactory(Of TChannel)(context As BindingContext) As Boolean
        Return GetType(TChannel) Is GetType(IRequestChannel) AndAlso context.CanBuildInnerChannelFactory(Of IRequestChannel)()
    End Function

    ''' <summary>
    ''' The element holds no settings, so a fresh instance is a full copy.
    ''' </summary>
    Public Overrides Function Clone() As BindingElement
        Return New NoSyncContextBindingElement
    End Function

    ''' <summary>
    ''' Property queries go on to the elements below, so their capabilities stay visible through
    ''' this layer.
    ''' </summary>
    Public Overrides Function GetProperty(Of T As Class)(context As BindingContext) As T
        Return context.GetInnerProperty(Of T)()
    End Function

    Private Class Factory
        Inherits ChannelFactoryBase(Of IRequestChannel)

        ''' <summary>
        ''' This factory owns the inner factory, which is opened, closed and aborted along with it.
        ''' </summary>
        Private ReadOnly m_Inner As IChannelFactory(Of IRequestChannel)

        Public Sub New(inner As IChannelFactory(Of IRequestChannel))
            m_Inner = inner
        End Sub

        ''' <summary>
        ''' Each wrapper channel gets its own inner channel on the same address and via.
        ''' </summary>
        Protected Overrides Function OnCreateChannel(address As EndpointAddress, via As Uri) As IRequestChannel
            Return New Channel(Me, m_Inner.CreateChannel(address, via))
        End Function

        Protected Overrides Sub OnOpen(timeout As TimeSpan)
            m_Inner.Open(timeout)
        End Sub

        Protected Overrides Function OnBeginOpen(timeout As TimeSpan, callback As AsyncCallback, state As Object) As IAsyncResult
            Return m_Inner.BeginOpen(timeout, callback, state)
        End Function

        Protected Overrides Sub OnEndOpen(result As IAsyncResult)
            m_Inner.EndOpen(result)
        End Sub

        ''' <summary>
        ''' MyBase.OnClose runs first and closes the channels this factory created; only then is the
        ''' inner factory they rely on closed.
        ''' </summary>
        Protected Overrides Sub OnClose(timeout As TimeSpan)
            MyBase.OnClose(timeout)
            m_Inner.Close(timeout)
        End Sub

        Protected Overrides Sub OnAbort()
            MyBase.OnAbort()
            m_Inner.Abort()
        End Sub
    End Class

    Private Class Channel
        Inherits ChannelBase
        Implements IRequestChannel

        Private ReadOnly m_Inner As IRequestChannel

        Public Sub New(manager As ChannelManagerBase, inner As IRequestChannel)
            MyBase.New(manager)
            m_Inner = inner
        End Sub

        Public ReadOnly Property RemoteAddress As EndpointAddress Implements IRequestChannel.RemoteAddress
            Get
                Return m_Inner.RemoteAddress
            End Get
        End Property

        Public ReadOnly Property Via As Uri Implements IRequestChannel.Via
            Get
                Return m_Inner.Via
            End Get
        End Property

        Public Function Request(message As Message) As Message Implements IRequestChannel.Request
            ' Without a timeout, the manager's default send timeout applies.
            Return Request(message, DefaultSendTimeout)
        End Function

        Public Function Request(message As Message, timeout As TimeSpan) As Message Implements IRequestChannel.Request
            ' As the process ends, Mono stops its background threads by aborting them (the framework ends
            ' them silently); a call that a worker's error handling then makes never gets its answer, and
            ' the process never ends: a thread being stopped makes no call.
            If (Thread.CurrentThread.ThreadState And ThreadState.AbortRequested) <> 0 Then Throw New CommunicationException("The thread is being stopped.")
            ' The context is saved here and put back in Finally, so a throw or timeout from the
            ' inner call still leaves the caller's context in place. For example, on a window's
            ' thread the context is Nothing during the call and the window's own again afterwards.
            Dim caller As SynchronizationContext = SynchronizationContext.Current
            SynchronizationContext.SetSynchronizationContext(Nothing)
            Try
                Return m_Inner.Request(message, timeout)
            Finally
                SynchronizationContext.SetSynchronizationContext(caller)
            End Try
        End Function

        ''' <summary>
        ''' The asynchronous pair passes through unchanged; only the synchronous Request clears the
        ''' context.
        ''' </summary>
        Public Function BeginRequest(message As Message, callback As AsyncCallback, state As Object) As IAsyncResult Implements IRequestChannel.BeginRequest
            Return m_Inner.BeginRequest(message, callback, state)
        End Function

        Public Function BeginRequest(message As Message, timeout As TimeSpan, callback As AsyncCallback, state As Object) As IAsyncResult Implements IRequestChannel.BeginRequest
            Return m_Inner.BeginRequest(message, timeout, callback, state)
        End Function

        Public Function EndRequest(result As IAsyncResult) As Message Implements IRequestChannel.EndRequest
            Return m_Inner.EndRequest(result)
        End Function

        ''' <summary>
        ''' The inner channel answers first, and the base is asked only when the inner one returns
        ''' Nothing.
        ''' </summary>
        Public Overrides Function GetProperty(Of T As Class)() As T
            Return If(m_Inner.GetProperty(Of T)(), MyBase.GetProperty(Of T)())
        End Function

        Protected Overrides Sub OnOpen(timeout As TimeSpan)
            m_Inner.Open(timeout)
        End Sub

        Protected Overrides Function OnBeginOpen(timeout As TimeSpan, callback As AsyncCallback, state As Object) As IAsyncResult
            Return m_Inner.BeginOpen(timeout, callback, state)
        End Function

        Protected Overrides Sub OnEndOpen(result As IAsyncResult)
            m_Inner.EndOpen(result)
        End Sub

        ''' <summary>
        ''' ChannelBase keeps this channel's own state, and each lifecycle step is simply repeated
        ''' on the inner channel.
        ''' </summary>
        Protected Overrides Sub OnClose(timeout As TimeSpan)
            m_Inner.Close(timeout)
        End Sub

        Protected Overrides Function OnBeginClose(timeout As TimeSpan, callback As AsyncCallback, state As Object) As IAsyncResult
            Return m_Inner.BeginClose(timeout, callback, state)
        End Function

        Protected Overrides Sub OnEndClose(result As IAsyncResult)
            m_Inner.EndClose(result)
        End Sub

        Protected Overrides Sub OnAbort()
            m_Inner.Abort()
        End Sub
    End Class
End Class
