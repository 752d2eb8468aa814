' Stand-in for the CTM_WCFService client of the CTM_WCF service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace CTM_WCF

    Partial Public Class CTM_WCFServiceClient
        Inherits ClientBase(Of ICTM_WCFService)
        Implements ICTM_WCFService

        ''' <summary>
        ''' ClientBase builds the channel that Channel returns from this binding and address, so
        ''' every call made through this client goes to that one endpoint with those binding
        ''' settings.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Blocks the calling thread until the service answers, because the operation is
        ''' request-reply. A fault or communication error from the channel reaches the caller as an
        ''' exception. GetCompanySetting is passed through as a plain string.
        ''' </summary>
        Public Sub SendMail_TradeMatching(ByVal v_sEmailAddresses As String, ByVal GetCompanySetting As String, ByVal v_sSubject As String, ByVal v_sBody As String) Implements ICTM_WCFService.SendMail_TradeMatching
            Channel.SendMail_TradeMatching(v_sEmailAddresses, GetCompanySetting, v_sSubject, v_sBody)
        End Sub

        ''' <summary>
        ''' Raised once for each SendMail_TradeMatchingAsync call. Error holds the exception the
        ''' send threw, or Nothing when it succeeded. Cancelled is always False and UserState is
        ''' always Nothing.
        ''' </summary>
        Public Event SendMail_TradeMatchingCompleted As EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs)

        ''' <summary>
        ''' CreateOperation captures the caller's SynchronizationContext, so when this is called on
        ''' a WinForms UI thread the completed event is raised back on that thread while the send
        ''' runs on a thread-pool thread. Each call queues its own work item, and calls can be
        ''' neither cancelled nor ordered.
        ''' </summary>
        Public Sub SendMail_TradeMatchingAsync(ByVal v_sEmailAddresses As String, ByVal GetCompanySetting As String, ByVal v_sSubject As String, ByVal v_sBody As String)
            Dim operation As System.ComponentModel.AsyncOperation = System.ComponentModel.AsyncOperationManager.CreateOperation(Nothing)
            Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                       Dim failure As Exception = Nothing
                                                       Try
                                                           SendMail_TradeMatching(v_sEmailAddresses, GetCompanySetting, v_sSubject, v_sBody)
                                                       Catch ex As Exception
                                                           ' The exception is kept instead of rethrown, because
                                                           ' an exception escaping a thread-pool work item
                                                           ' would end the process.
                                                           failure = ex
                                                       End Try
                                                       ' PostOperationCompleted raises the event through
                                                       ' the captured context and ends the operation. With
                                                       ' no handler attached, RaiseEvent does nothing and
                                                       ' the failure is lost.
                                                       operation.PostOperationCompleted(Sub(arg) RaiseEvent SendMail_TradeMatchingCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(failure, False, Nothing)), Nothing)
                                                   End Sub)
        End Sub

        Public Sub SendMail_TradeMatching_Reminder(ByVal v_sEmailAddresses As String, ByVal GetCompanySetting As String, ByVal v_sSubject As String, ByVal v_sBody As String) Implements ICTM_WCFService.SendMail_TradeMatching_Reminder
            Channel.SendMail_TradeMatching_Reminder(v_sEmailAddresses, GetCompanySetting, v_sSubject, v_sBody)
        End Sub

        Public Event SendMail_TradeMatching_ReminderCompleted As EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs)

        ''' <summary>
        ''' Works the same way as SendMail_TradeMatchingAsync, but its result comes only through
        ''' SendMail_TradeMatching_ReminderCompleted, never through the other send's event.
        ''' </summary>
        Public Sub SendMail_TradeMatching_ReminderAsync(ByVal v_sEmailAddresses As String, ByVal GetCompanySetting As String, ByVal v_sSubject As String, ByVal v_sBody As String)
            Dim operation As System.ComponentModel.AsyncOperation = System.ComponentModel.AsyncOperationManager.CreateOperation(Nothing)
            Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                       Dim failure As Exception = Nothing
                                                       Try
                                                           SendMail_TradeMatching_Reminder(v_sEmailAddresses, GetCompanySetting, v_sSubject, v_sBody)
                                                       Catch ex As Exception
                                                           failure = ex
                                                       End Try
                                                       operation.PostOperationCompleted(Sub(arg) RaiseEvent SendMail_TradeMatching_ReminderCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(failure, False, Nothing)), Nothing)
                                                   End Sub)
        End Sub

        ''' <summary>
        ''' Unlike the two trade-matching sends, this one takes no company setting argument.
        ''' </summary>
        Public Sub SendMail(ByVal v_sEmailAddresses As String, ByVal v_sSubject As String, ByVal v_sBody As String) Implements ICTM_WCFService.SendMail
            Channel.SendMail(v_sEmailAddresses, v_sSubject, v_sBody)
        End Sub

        Public Event SendMailCompleted As EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs)

        ''' <summary>
        ''' Works the same way as the other async sends, and its completion is reported only through
        ''' SendMailCompleted.
        ''' </summary>
        Public Sub SendMailAsync(ByVal v_sEmailAddresses As String, ByVal v_sSubject As String, ByVal v_sBody As String)
            Dim operation As System.ComponentModel.AsyncOperation = System.ComponentModel.AsyncOperationManager.CreateOperation(Nothing)
            Threading.ThreadPool.QueueUserWorkItem(Sub(state)
                                                       Dim failure As Exception = Nothing
                                                       Try
                                                           SendMail(v_sEmailAddresses, v_sSubject, v_sBody)
                                                       Catch ex As Exception
                                                           failure = ex
                                                       End Try
                                                       operation.PostOperationCompleted(Sub(arg) RaiseEvent SendMailCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(failure, False, Nothing)), Nothing)
                                                   End Sub)
        End Sub

    End Class

End Namespace
