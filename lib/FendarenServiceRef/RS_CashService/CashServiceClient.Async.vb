' Stand-in for the CashService client of the RS_CashService service reference: its asynchronous calls.
Imports System.ComponentModel

Namespace RS_CashService

    Partial Public Class CashServiceClient

        ''' <summary>
        ''' This event is raised once for each ReverseCashMultipleEventAsync call, with Error set if
        ''' the call threw. The Boolean result is not passed on.
        ''' </summary>
        Public Event ReverseCashMultipleEventCompleted As EventHandler(Of AsyncCompletedEventArgs)

        Public Sub ReverseCashMultipleEventAsync(ByVal TrxId As String, ByVal OverWriteAccDate As Boolean, ByVal OverWriteAccDate2 As Boolean)
            ' Captures the caller's SynchronizationContext, so the completion event is raised
            ' there, for example on a UI thread.
            Dim operation As AsyncOperation = AsyncOperationManager.CreateOperation(Nothing)
            Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                       Dim failure As Exception = Nothing
                                                       Try
                                                           ' Any exception is caught on the pool thread and
                                                           ' handed to subscribers instead of being lost.
                                                           ReverseCashMultipleEvent(TrxId, OverWriteAccDate, OverWriteAccDate2)
                                                       Catch ex As Exception
                                                           failure = ex
                                                       End Try
                                                       ' PostOperationCompleted ends the operation.
                                                       ' Cancelled is always False.
                                                       operation.PostOperationCompleted(Sub(arg) RaiseEvent ReverseCashMultipleEventCompleted(Me, New AsyncCompletedEventArgs(failure, False, Nothing)), Nothing)
                                                   End Sub)
        End Sub

    End Class

End Namespace
