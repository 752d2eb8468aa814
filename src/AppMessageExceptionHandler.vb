' Handles exceptions raised in the client. Connection failures from the service layer are reported
' to the user, then either returned or end the process. Everything else goes through
' ShowThreadExceptionDialog, which builds a detail text from the client stack trace and any
' server-side fault detail. It sends that text to a remote event service unless a setting turns
' this off, writes it to the server event log, and shows the user only the exception message. The
' shared HandleException is the entry used by ExceptionPolicy; it builds a fresh instance each
' time, so the host lookup in Host runs once per handled exception.
Imports System.Drawing
Imports System.Net
Imports System.ServiceModel
Imports FendarenControls
Imports FendarenServiceRef
Imports DevExpress.XtraEditors

Public Class AppMessageExceptionHandler
    ''' <summary>
    ''' Resolved when the instance is constructed; the first address of the local host is sent as
    ''' the client IP in the remote report.
    ''' </summary>
    Private Host As IPHostEntry = Dns.GetHostEntry(Dns.GetHostName)

    ''' <summary>
    ''' Returns False whatever happens inside and discards the instance method's result. Callers
    ''' that rethrow only on True, such as Authenticate through ExceptionPolicy, therefore never
    ''' rethrow.
    ''' </summary>
    Public Shared Function HandleException(e As System.Exception) As Boolean
        Dim HandleExpt As New AppMessageExceptionHandler
        HandleExpt.HandleException(e, Guid.NewGuid)
        Return (False)
    End Function

    ''' <summary>
    ''' Every path that returns hands back the same exception it was given. Types are matched by
    ''' simple name only, so any exception class with one of these two names is caught.
    ''' </summary>
    Public Function HandleException(e As Exception, _
        correlationID As Guid) As Exception
        'Check Error from WCF 

        If e.GetType.Name = "EndpointNotFoundException" Or e.GetType.Name = "MessageSecurityException" Then
            ' A failure that names the security service endpoint is returned at once with only a
            ' message box, so nothing is logged to a server that could not be reached.
            If e.Message.Contains("SecurityService.svc") Then

                DevExpress.XtraEditors.XtraMessageBox.Show("Cannot connect to the Application Server.  ErrorMessage: " & e.Message, "Server not found", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return e
            Else
                ' Any other endpoint or message-security failure is treated as a lost session.
                ' After the box closes the process is killed outright, so no logging or form
                ' closing follows.
                DevExpress.XtraEditors.XtraMessageBox.Show("Connection disconnected due to session time-out or dropped. ErrorMessage: " & e.Message & vbCrLf & "Please restart the application.", "Disconnected", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Process.GetCurrentProcess().Kill()
            End If

        End If

        ' ShowThreadExceptionDialog does the logging and shows the message; Application.Exit runs
        ' only when its result equals Abort.
        If (ShowThreadExceptionDialog(e) = MsgBoxResult.Abort) Then
            Application.Exit()
        End If

        Return (e)
    End Function

    ''' <summary>
    ''' Apart from the explicit Return Nothing, this reaches End Function and returns the default
    ''' MsgBoxResult value.
    ''' </summary>
    Private Function ShowThreadExceptionDialog(e As System.Exception) As MsgBoxResult
        'This code is to hidden path of source and line number from the error message 
        'Server side error also Use (Throw ex) by write this handling we solve this problem'
        'Show Error Message with Call Stack to the users.


        Dim msg As String = "Location :" & vbCr

        Dim iFirstStr As Integer = InStr(e.Message, ": ") ' Get First :
        ' InStr is 1-based and gives 0 when nothing is found, and this search starts just past the
        ' first hit. iFirstStr stays above zero only if ': ' occurs at least twice: for "A: B: C"
        ' the hits are 2 and 5, and the shift makes it 7.
        iFirstStr = InStr(iFirstStr + 1, e.Message, ": ") ' Get First :
        ' With two ': ' markers the client stack trace is left out of msg; otherwise the trimmed
        ' stack trace follows the Location header.
        If iFirstStr > 0 Then
            iFirstStr = (iFirstStr + 2) ' shift 1 string right with -2 = space
            Dim iSecLenStr As Integer = InStr(iFirstStr, e.Message, "at") ' Get Dot end of Class Name
        Else
            msg = msg & Trim(e.StackTrace)
        End If


        ' From here to the end of the method any runtime error, including failures in the setting
        ' lookup, the remote report and the event-log call, is skipped and execution resumes at
        ' the next statement.
        On Error Resume Next

        ' Each DirectCast fails unless e is that service's FaultException type, and the failure
        ' drops the whole assignment. So msg gains one Server Stack Trace section from the
        ' matching fault's detail, or none at all. Three of the casts append MessageText rather
        ' than StackTraceText.
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_Accounting.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_AssetClassPricingService.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_AutoWizard.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_CapitalService.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_CashService.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_Common.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_ExcelReport.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_LimitEngine.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_MatchingEngine.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_OmgeoAdapter.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_RadarBond.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_RadarCash.ServiceFault)).Detail.MessageText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_RadarDerivative.ServiceFault)).Detail.MessageText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_RadarLoan.ServiceFault)).Detail.MessageText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_RadarPortFolio.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_RadarProperty.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_RadarReport.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_RadarStock.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_RadarUTF.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_SDFAccounting.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_SDFBond.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_SDFCash.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_SDFCommon.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_SDFCompliance.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_SDFCP.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_SDFDer.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_SDFEquity.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_SDFGeneral.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_SDFRateRef.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_SDFSODEOD.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_SDFSystem.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_SDFTran.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_Security.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_Setting.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_Transaction.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_UnitPricing.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)
        msg = msg & "Server Stack Trace:" & vbCr & DirectCast(e, System.ServiceModel.FaultException(Of FendarenServiceRef.RS_UtilityService.ServiceFault)).Detail.StackTraceText
        FilterMsg(msg)

        Dim dsSetting As New RS_Setting.dsClSetting._SettingDataTable
        ' Only a first row holding "False" in any letter case turns the remote report off: "false"
        ' and "FALSE" do, while "No" or "0" do not.
        dsSetting = FendarenServices.SettingService.GetSettingBySettingName("LogToLogify")
        ' If there is no value, continue logging.
        If dsSetting.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dsSetting(0).S_Value) AndAlso dsSetting(0).S_Value.Equals("False", StringComparison.OrdinalIgnoreCase) Then
            ' do nothing
        Else
            ' Save this error to Logify.
            LogifyReportEvant(g_ServerName, SecurityManager.CurrentUser.U_ID, SecurityManager.CurrentUser.Email, Me.Host.AddressList.GetValue(0).ToString, Environment.MachineName, Now, e.Message, msg, My.Application.Info.Version.ToString)
        End If

        ' When no throwing method is known, the method name and declaring type are sent as empty
        ' strings.
        If e.TargetSite Is Nothing Then
            FendarenServices.SDFSystemService.DBEventLog("APPERR", Environment.MachineName, msg, "", e.Message, "")
        Else
            FendarenServices.SDFSystemService.DBEventLog("APPERR", Environment.MachineName, msg, e.TargetSite.Name, e.Message, e.TargetSite.DeclaringType.FullName)
        End If

        ' This check comes after both logs, so this GDI+ "Parameter is not valid" error from
        ' Graphics.PageUnit is still recorded; only the message box is skipped.
        If Not e.TargetSite Is Nothing Then
            If e.TargetSite.Name = "get_PageUnit" AndAlso e.TargetSite.DeclaringType.FullName = "System.Drawing.Graphics" AndAlso e.Message.ToLower.Contains("parameter is not valid") Then
                'TO avoid minimize the form by error:"Parameter is not valid."
                Return Nothing
            End If
        End If

        ' The user sees e.Message alone; the built msg with stack traces goes only to the logs.
        XtraMessageBox.Show(e.Message, MYLanguage.Str_ApplicationError, MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Function
    ''' <summary>
    ''' Packs the arguments, with a fixed application name, into a one-row typed table and hands it
    ''' to the remote event service. The call's result is neither awaited nor checked here.
    ''' </summary>
    Private Sub LogifyReportEvant(ByVal v_sServerName As String, ByVal v_sUsername As String, ByVal v_sUserEmail As String, ByVal v_sIPAddress As String, ByVal v_sMachineName As String, ByVal v_dtErrorTime As DateTime, ByVal v_sErrorMsg As String, ByVal v_sStackTrace As String, ByVal v_sClientAppVersion As String)
        ' Add Logify event saving
        Dim linqLogifyProxy As New FendarenServiceRef.LOGIFY.DsMain.EventTrnDataTable
        ' The new row has the table's columns but is not part of the table until Rows.Add.
        Dim linqLogifyRow As FendarenServiceRef.LOGIFY.DsMain.EventTrnRow = linqLogifyProxy.NewEventTrnRow()

        linqLogifyRow.Application = "OnePortfolio"
        linqLogifyRow.ServerName = v_sServerName
        linqLogifyRow.Username = v_sUsername
        linqLogifyRow.UserEmail = v_sUserEmail
        linqLogifyRow.IPAddress = v_sIPAddress
        linqLogifyRow.MachineName = v_sMachineName
        linqLogifyRow.ErrorTime = v_dtErrorTime
        linqLogifyRow.ErrorMessage = v_sErrorMsg
        linqLogifyRow.ErrorStackTrace = v_sStackTrace
        linqLogifyRow.ClientAppVersion = v_sClientAppVersion

        linqLogifyProxy.Rows.Add(linqLogifyRow)

        FendarenServices.LOGIFYService.UpdateEventTrnAsync(linqLogifyProxy)
    End Sub
    ''' <summary>
    ''' Finds the 1-based position of the first ":line" in the text, or 0 when there is none.
    ''' </summary>
    Private Sub FilterMsg(ByRef r_ShowMsg As Object)
        Dim iPos As Integer = InStr(r_ShowMsg, ":line") ' Get Line of Code
    End Sub
End Class
