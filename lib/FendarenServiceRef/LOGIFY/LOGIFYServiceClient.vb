' Stand-in for the LOGIFYService client of the LOGIFY service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace LOGIFY

    Partial Public Class LOGIFYServiceClient
        Inherits ClientBase(Of ILOGIFYService)
        Implements ILOGIFYService

        ''' <summary>
        ''' Binding-then-address is the constructor shape that InitWebServiceAddress passes to
        ''' Activator.CreateInstance, so a client built that way gets CreateBinding's binding.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Blocks until the service answers, and any fault or communication error is thrown to the
        ''' caller.
        ''' </summary>
        Public Sub UpdateEventTrn(ByVal linqLogifyProxy As DsMain.EventTrnDataTable) Implements ILOGIFYService.UpdateEventTrn
            Channel.UpdateEventTrn(linqLogifyProxy)
        End Sub

        Public Event UpdateEventTrnCompleted As EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs)

        ''' <summary>
        ''' Runs the call on a pool thread and reports back through the context captured here, so
        ''' the Completed handler runs on the caller's thread when that thread has a context (a
        ''' window's, for example). A failure arrives as the event's Error and is never thrown,
        ''' Cancelled is always False, and the user state is Nothing.
        ''' </summary>
        Public Sub UpdateEventTrnAsync(ByVal linqLogifyProxy As DsMain.EventTrnDataTable)
            Dim operation As System.ComponentModel.AsyncOperation = System.ComponentModel.AsyncOperationManager.CreateOperation(Nothing)
            Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                       Dim failure As Exception = Nothing
                                                       Try
                                                           UpdateEventTrn(linqLogifyProxy)
                                                       Catch ex As Exception
                                                           failure = ex
                                                       End Try
                                                       operation.PostOperationCompleted(Sub(arg) RaiseEvent UpdateEventTrnCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(failure, False, Nothing)), Nothing)
                                                   End Sub)
        End Sub

    End Class

End Namespace
