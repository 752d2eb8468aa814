' Offers three ways to export fund data to spreadsheets from one control. The support export
' button submits a job to RadarReportService on a worker task, polls its status every five seconds
' on the UI thread, then asks for a save path, streams the finished file to disk and asks the
' server to delete its copy; SupportExportJobId and SupportExportPollInProgress hold that state,
' and ResetSupportExportButton returns it to idle. The other two buttons drive the shared Excel2
' instance through COM: one fills the sheets of a template workbook from eight queries, the other
' fills a helper sheet, rewrites fund rows, copies a template block into a report sheet and saves
' it. A small set of public helpers turns a DataTable into a formatted, bolded block of cells.
' Every ContinueWith in the file hands its result back through BeginInvoke and drops it if the
' control is disposed or has no handle.
Imports System.IO
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarReport

''' <summary>
''' Members such as WriteHeader, GetLastRow and replaceBndFnd call Excel members on Object-typed
''' values, so this class depends on late binding (Option Strict Off), and a misspelled member there
''' fails only at run time.
''' </summary>
Public Class UCRRExcelReport2
    Inherits DevExpress.XtraEditors.XtraUserControl
    ''' <summary>
    ''' One Excel application is started when the control is constructed, and every interop export
    ''' adds its workbook to it. Once an export sets Visible and UserControl, the user owns that
    ''' instance, which is why the Disposed handler only quits Excel while it is still hidden.
    ''' </summary>
    Dim Excel2 As New Microsoft.Office.Interop.Excel.Application
    ''' <summary>
    ''' This timer raises Tick, so it is the Windows Forms timer: ticks run on the UI thread and can
    ''' touch controls and the status fields without locking. It runs only between
    ''' HandleSupportExportStartResult starting it and a terminal status or a reset stopping it.
    ''' </summary>
    Private WithEvents SupportExportPollTimer As New Timer
    ''' <summary>
    ''' Empty means no job is active. PollSupportExportJobStatus returns at once while it is empty,
    ''' so clearing it, as ResetSupportExportButton does, stops further requests even if a tick is
    ''' already queued.
    ''' </summary>
    Private SupportExportJobId As String = ""
    ''' <summary>
    ''' Holds the button caption from before the first submission, so ResetSupportExportButton can
    ''' restore it after the temporary Submitting, Queued, Running and Downloading texts.
    ''' </summary>
    Private SupportExportButtonText As String = ""
    ''' <summary>
    ''' True from the moment a status request is sent until its result is handled on the UI thread.
    ''' With a 5-second tick and a service call that may take longer, this keeps at most one status
    ''' request outstanding.
    ''' </summary>
    Private SupportExportPollInProgress As Boolean = False


    ''' <summary>
    ''' Argument order matters: the current date comes first and the last valuation date second, and
    ''' StartSupportExportJob passes them to the service as fund, last date, current date.
    ''' </summary>
    Private Sub btnExportSup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportSup.Click
        StartSupportExportJob(dtpExcelDate.EditValue, dtpLastValDate.EditValue, CmbFundGrp.Text)
    End Sub

    ''' <summary>
    ''' Closes the wait form and stops the timer first so neither outlives the control, then deals
    ''' with Excel. Quit is attempted only while Excel is hidden, meaning no export has handed a
    ''' workbook to the user; DisplayAlerts is turned off so unsaved workbooks do not block Quit
    ''' with a prompt. Any COM error is ignored, and the reference is released in both cases.
    ''' </summary>
    Private Sub UCRRExcelReport2_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        CloseSupportWaitForm()
        SupportExportPollTimer.Stop()
        SupportExportPollTimer.Dispose()
        Try
            If Not Excel2.Visible Then
                Excel2.DisplayAlerts = False
                Excel2.Quit()
            End If
        Catch
        End Try
        releaseObject(Excel2)
    End Sub

    ''' <summary>
    ''' Runs ExportSup3 directly on the UI thread, so the control does not respond until the
    ''' workbook is filled.
    ''' </summary>
    Private Sub BtnExport2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport2.Click
        ExportSup3(dtpExcelDate.EditValue, dtpLastValDate.EditValue, CmbFundGrp.Text)
    End Sub

    ''' <summary>
    ''' The exclusion text is passed raw here; replaceBndFnd later reads the same text box again on
    ''' its own.
    ''' </summary>
    Private Sub btnExpBloomberg_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpBloomberg.Click
        ExportBloomberg(dtpPriceValDate.EditValue, txtExcludeFund.Text)
    End Sub

    ''' <summary>
    ''' Only the synchronous setup is inside the Try: a failing service call never reaches this
    ''' Catch but arrives as a faulted task in HandleSupportExportStartResult. The button stays
    ''' disabled from here until ResetSupportExportButton runs, which blocks a second submission
    ''' while a job is pending.
    ''' </summary>
    Private Sub StartSupportExportJob(ByVal v_dtValDate As Date, ByVal v_dtLstValDate As Date, ByVal v_sFundCode As String)
        Try
            ' Must run before the caption is overwritten below; it records the caption only once,
            ' so repeated submissions keep the original text.
            EnsureSupportExportButtonText()
            btnExportSup.Enabled = False
            btnExportSup.Text = "Submitting..."

            ShowSupportWaitForm()
            ' Both dates are shown as dd-MMM-yyyy; the fund text appears exactly as typed.
            SetSupportWaitFormText("Submitting Support Export", "Submitting export job for " & v_sFundCode & " from " & v_dtLstValDate.ToString("dd-MMM-yyyy") & " to " & v_dtValDate.ToString("dd-MMM-yyyy") & ".")

            ' No status polling can happen until the new id arrives, because polling requires a
            ' non-empty job id.
            SupportExportJobId = ""
            SupportExportPollInProgress = False

            Dim sStartedBy As String = ""
            ' With no current user the job is submitted with an empty starter rather than failing.
            If SecurityManager.CurrentUser IsNot Nothing Then sStartedBy = SecurityManager.CurrentUser.U_ID

            ' The service call runs on a thread-pool task. ContinueWith runs its callback whether
            ' the task succeeded or faulted, so HandleSupportExportStartResult sees both outcomes.
            Task.Factory.StartNew(Of ExportSupportJobStatus)(Function() FendarenServices.RadarReportService.StartExportSupportJob(v_sFundCode, v_dtLstValDate, v_dtValDate, g_CurrentCompanyID, sStartedBy)).ContinueWith(Sub(t)
                                                                                                                                                                                                                  ' The continuation runs on a pool thread and must
                                                                                                                                                                                                                  ' hop to the UI thread; BeginInvoke would throw on a
                                                                                                                                                                                                                  ' disposed control or one without a window handle,
                                                                                                                                                                                                                  ' so in that case the result is dropped.
                                                                                                                                                                                                                  If Not IsDisposed AndAlso IsHandleCreated Then
                                                                                                                                                                                                                      BeginInvoke(New MethodInvoker(Sub() HandleSupportExportStartResult(t)))
                                                                                                                                                                                                                  End If
                                                                                                                                                                                                              End Sub)
        Catch ex As Exception
            ResetSupportExportButton()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. A faulted task, a null status or a blank job id returns the control
    ''' to idle with an error box. Otherwise the job id is stored, the timer started and one poll
    ''' made at once, so the first status update does not wait for the first tick.
    ''' </summary>
    Private Sub HandleSupportExportStartResult(ByVal startTask As Task(Of ExportSupportJobStatus))
        If startTask.IsFaulted Then
            ResetSupportExportButton()
            ' The task's exception is unwrapped so the user sees the underlying service message.
            MsgBox(GetTaskErrorMessage(startTask), MsgBoxStyle.Critical)
            Return
        End If

        Dim objStatus As ExportSupportJobStatus = startTask.Result
        If objStatus Is Nothing OrElse String.IsNullOrWhiteSpace(objStatus.JobId) Then
            ResetSupportExportButton()
            MsgBox("Unable to start support export job.", MsgBoxStyle.Critical)
            Return
        End If

        SupportExportJobId = objStatus.JobId
        btnExportSup.Text = "Queued..."
        SetSupportWaitFormText("Queued Support Export", GetSupportWaitDescription(objStatus))
        ' Interval is in milliseconds: 5000 gives at most one status request every 5 seconds,
        ' since ticks during a pending request are skipped.
        SupportExportPollTimer.Interval = 5000
        SupportExportPollTimer.Start()
        PollSupportExportJobStatus()
    End Sub

    Private Sub SupportExportPollTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SupportExportPollTimer.Tick
        PollSupportExportJobStatus()
    End Sub

    ''' <summary>
    ''' Skips when no job is active or the previous request has not been handled yet. The job id is
    ''' copied to a local before the task starts, so the request uses the id current at this moment
    ''' even if ResetSupportExportButton clears the field while the call is in flight.
    ''' </summary>
    Private Sub PollSupportExportJobStatus()
        If String.IsNullOrWhiteSpace(SupportExportJobId) OrElse SupportExportPollInProgress Then Return

        SupportExportPollInProgress = True
        Dim sJobId As String = SupportExportJobId

        Task.Factory.StartNew(Of ExportSupportJobStatus)(Function() FendarenServices.RadarReportService.GetExportSupportJobStatus(sJobId)).ContinueWith(Sub(t)
                                                                                                                                                         If Not IsDisposed AndAlso IsHandleCreated Then
                                                                                                                                                             BeginInvoke(New MethodInvoker(Sub() HandleSupportExportStatusResult(t)))
                                                                                                                                                         End If
                                                                                                                                                     End Sub)
    End Sub

    ''' <summary>
    ''' The in-flight flag is cleared first so the next tick can poll again. Status text is matched
    ''' case-insensitively through UCase. Faulted calls, a null status, FAILED and CANCELLED stop
    ''' the timer and reset; QUEUED and RUNNING only refresh captions and let polling go on;
    ''' COMPLETED moves on to saving. Any other value keeps polling and is shown on the button as
    ''' is, or as "Exporting..." when blank.
    ''' </summary>
    Private Sub HandleSupportExportStatusResult(ByVal statusTask As Task(Of ExportSupportJobStatus))
        SupportExportPollInProgress = False

        If statusTask.IsFaulted Then
            SupportExportPollTimer.Stop()
            ResetSupportExportButton()
            MsgBox(GetTaskErrorMessage(statusTask), MsgBoxStyle.Critical)
            Return
        End If

        Dim status As ExportSupportJobStatus = statusTask.Result
        If status Is Nothing Then
            SupportExportPollTimer.Stop()
            ResetSupportExportButton()
            MsgBox("Unable to read support export job status.", MsgBoxStyle.Critical)
            Return
        End If

        Select Case UCase(status.Status)
            Case "QUEUED"
                btnExportSup.Text = "Queued..."
                SetSupportWaitFormText("Queued Support Export", GetSupportWaitDescription(status))

            Case "RUNNING"
                btnExportSup.Text = "Running..."
                SetSupportWaitFormText("Running Support Export", GetSupportWaitDescription(status))

            Case "COMPLETED"
                ' The timer must stop before the modal save dialog opens: Windows Forms timers
                ' keep ticking while a modal dialog runs and the job id is still set, so the
                ' finished job would otherwise keep being polled behind the dialog.
                SupportExportPollTimer.Stop()
                btnExportSup.Text = "Saving..."
                CloseSupportWaitForm()
                PromptAndDownloadSupportExport(status)

            Case "FAILED", "CANCELLED"
                SupportExportPollTimer.Stop()
                ResetSupportExportButton()
                ' ErrorMessage wins when present; with a blank ErrorMessage the general Message is
                ' shown instead.
                MsgBox(If(String.IsNullOrWhiteSpace(status.ErrorMessage), status.Message, status.ErrorMessage), MsgBoxStyle.Critical)

            Case Else
                btnExportSup.Text = If(String.IsNullOrWhiteSpace(status.Status), "Exporting...", status.Status)
        End Select
    End Sub

    ''' <summary>
    ''' Each path ends with the server copy cleaned up: with no file name, cleanup and reset happen
    ''' at once; when the user cancels the dialog, cleanup runs on a background task and the button
    ''' resets immediately; after a path is chosen, cleanup follows the download in a Finally and
    ''' the reset happens in HandleSupportExportDownloadResult.
    ''' </summary>
    Private Sub PromptAndDownloadSupportExport(ByVal status As ExportSupportJobStatus)
        If String.IsNullOrWhiteSpace(status.FileName) Then
            CleanupSupportExportJobFile(status.JobId)
            ResetSupportExportButton()
            MsgBox("Support export completed, but no output file was returned.", MsgBoxStyle.Critical)
            Return
        End If

        Dim sJobId As String = status.JobId
        Dim sRemoteFileName As String = status.FileName
        ' Only the last segment of the server's file name is suggested; for example
        ' "jobs\42\Support.xlsx" becomes "Support.xlsx".
        Dim sDefaultFileName As String = Path.GetFileName(sRemoteFileName)

        Using dlg As New SaveFileDialog
            dlg.Filter = "Excel file|*.xlsx"
            dlg.FileName = sDefaultFileName
            ' DownloadSupportExportFile opens the target with FileMode.Create, which truncates an
            ' existing file, so this prompt is the only warning before its content is replaced.
            dlg.OverwritePrompt = True

            If dlg.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                ' Cleanup is sent off the UI thread and not awaited; CleanupSupportExportJobFile
                ' catches its own errors, so this task does not fault.
                Task.Factory.StartNew(Sub() CleanupSupportExportJobFile(sJobId))
                ResetSupportExportButton()
                Return
            End If

            btnExportSup.Enabled = False
            btnExportSup.Text = "Downloading..."

            Dim sLocalFileName As String = dlg.FileName
            ' The wait form was closed when COMPLETED arrived so the save dialog was not covered;
            ' it is shown again for the download.
            ShowSupportWaitForm()
            SetSupportWaitFormText("Downloading Support Export", "Saving completed support export to " & sLocalFileName & ".")

            ' The Finally removes the server copy whether the download succeeds or throws, while
            ' still letting the exception fault the task so HandleSupportExportDownloadResult
            ' reports it.
            Task.Factory.StartNew(Sub()
                                      Try
                                          DownloadSupportExportFile(sRemoteFileName, sLocalFileName)
                                      Finally
                                          CleanupSupportExportJobFile(sJobId)
                                      End Try
                                  End Sub).ContinueWith(Sub(t)
                                                            If Not IsDisposed AndAlso IsHandleCreated Then
                                                                BeginInvoke(New MethodInvoker(Sub() HandleSupportExportDownloadResult(t, sLocalFileName)))
                                                            End If
                                                        End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. The service stream is copied in fixed-size chunks straight to disk,
    ''' so the whole file never sits in memory. A missing stream (Nothing or Stream.Null) throws
    ''' before the local file is created; a stream that yields no bytes throws after copying; both
    ''' surface through the faulted download task.
    ''' </summary>
    Private Sub DownloadSupportExportFile(ByVal remoteFileName As String, ByVal localFileName As String)
        ' VB array bounds are inclusive, so this buffer holds 8192 bytes.
        Dim buffer(8191) As Byte
        Dim totalBytesDownloaded As Long

        Using sourceStream As System.IO.Stream = FendarenServices.UtilityService.DownloadFile("SupportExport", remoteFileName)
            If sourceStream Is Nothing OrElse sourceStream Is System.IO.Stream.Null Then
                Throw New System.IO.FileNotFoundException("Support export file was not found on the server.")
            End If

            Using destinationStream As New System.IO.FileStream(localFileName, IO.FileMode.Create, IO.FileAccess.Write)
                Do
                    Dim bytesRead As Integer = sourceStream.Read(buffer, 0, buffer.Length)
                    ' Read returns 0 only at end of stream; shorter reads are normal, which is why
                    ' only bytesRead bytes are written each pass. For example, a 20,000-byte file
                    ' can arrive as reads of 8192, 8192 and 3616 bytes, then 0.
                    If bytesRead = 0 Then Exit Do
                    destinationStream.Write(buffer, 0, bytesRead)
                    totalBytesDownloaded += bytesRead
                Loop
            End Using
        End Using

        ' Checked after both streams are closed; the Long total keeps counting correctly past 2
        ' GB.
        If totalBytesDownloaded = 0 Then
            Throw New System.IO.FileNotFoundException("Support export file was empty or could not be downloaded.")
        End If
    End Sub

    ''' <summary>
    ''' Resetting before checking the outcome restores the idle button whether the download failed
    ''' or succeeded.
    ''' </summary>
    Private Sub HandleSupportExportDownloadResult(ByVal downloadTask As Task, ByVal localFileName As String)
        ResetSupportExportButton()

        If downloadTask.IsFaulted Then
            MsgBox(GetTaskErrorMessage(downloadTask), MsgBoxStyle.Critical)
            Return
        End If

        MsgBox("Support export saved to:" & Environment.NewLine & localFileName, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Called from background tasks and from a Finally, so every exception is swallowed: a failed
    ''' cleanup must not fault those tasks or hide the download result. A blank job id skips the
    ''' service call.
    ''' </summary>
    Private Sub CleanupSupportExportJobFile(ByVal jobId As String)
        Try
            If Not String.IsNullOrWhiteSpace(jobId) Then
                FendarenServices.RadarReportService.CleanupExportSupportJobFile(jobId, g_CurrentCompanyID)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The one return-to-idle routine used by every terminal path of the support job: it closes the
    ''' wait form, stops the timer, clears the job id so queued ticks do nothing, clears the
    ''' in-flight flag and re-enables the button.
    ''' </summary>
    Private Sub ResetSupportExportButton()
        CloseSupportWaitForm()
        SupportExportPollTimer.Stop()
        SupportExportJobId = ""
        SupportExportPollInProgress = False
        btnExportSup.Enabled = True
        ' Falls back to the same literal caption ApplyUIText sets when no caption was captured.
        btnExportSup.Text = If(String.IsNullOrWhiteSpace(SupportExportButtonText), "Export Support 1", SupportExportButtonText)
    End Sub

    Private Sub EnsureSupportExportButtonText()
        If String.IsNullOrWhiteSpace(SupportExportButtonText) Then SupportExportButtonText = btnExportSup.Text
    End Sub

    ''' <summary>
    ''' Task exceptions arrive wrapped in an AggregateException; GetBaseException reaches the
    ''' innermost one, so the user sees the service's own message rather than the wrapper's. A task
    ''' with no exception yields the generic text.
    ''' </summary>
    Private Function GetTaskErrorMessage(ByVal task As Task) As String
        If task IsNot Nothing AndAlso task.Exception IsNot Nothing Then
            Return task.Exception.GetBaseException().Message
        End If

        Return "Unexpected support export error."
    End Function

    ''' <summary>
    ''' Closes any wait form already open before showing a new one, since SplashScreenManager shows
    ''' one wait form at a time; FormProcessing is the wait form shown over this control. Errors are
    ''' ignored so a wait form problem never stops the export itself.
    ''' </summary>
    Private Sub ShowSupportWaitForm()
        Try
            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Called on many paths, including when no wait form is open; the Try absorbs any error in that
    ''' case.
    ''' </summary>
    Private Sub CloseSupportWaitForm()
        Try
            SplashScreenManager.CloseForm(False)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Every description gets " Please wait..." appended. Any error, for example when no wait form
    ''' is shown, is ignored.
    ''' </summary>
    Private Sub SetSupportWaitFormText(ByVal v_sCaption As String, ByVal v_sDescription As String)
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDescription & " Please wait...")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The server's progress message takes priority; the generic text covers a null status or a
    ''' blank message.
    ''' </summary>
    Private Function GetSupportWaitDescription(ByVal status As ExportSupportJobStatus) As String
        If status IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(status.Message) Then Return status.Message
        Return "Generating support export file."
    End Function

    ''' <summary>
    ''' Builds the pricing report from a template. The previous working day from GetWorkDay (offset
    ''' -1, calendar code "MY") is used for foreign funds in the "HA" query. After the query rows
    ''' are written to the BbCode sheet, each row is adjusted by replaceBndFnd, ExportSoftCopy
    ''' copies PricingTemplate into PricingReport, rows from 10 down with a blank column A are
    ''' removed, the helper sheets are hidden, and the workbook is saved and shown.
    ''' </summary>
    Private Sub ExportBloomberg(ByVal v_dtPriceValDate As Date, ByVal v_ExcludeFund As String)
        Try

            Dim dtPriceValDate As Date
            Dim g_CompanyID As String
            Dim sExcludeFund As String
            Dim dtLstDate As Date
            Dim PathOutput As String
            Dim sErr_Missing As String
            Dim CrysParam As String
            Dim SqlCommand As String

            dtPriceValDate = v_dtPriceValDate
            g_CompanyID = g_CurrentCompanyID
            sExcludeFund = v_ExcludeFund

            dtLstDate = FendarenServices.UtilityService.GetWorkDay(dtPriceValDate, -1, "MY")
            CrysParam = ""

            ' Comparing a String with Nothing treats Nothing as "", so both Nothing and an empty
            ' box skip this block. Spaces are removed and single quotes doubled before the list
            ' goes inside a SQL string literal.
            If sExcludeFund <> Nothing Then
                sExcludeFund = sExcludeFund.Replace(" ", "")
                sExcludeFund.Replace(",", "|")
                sExcludeFund = sExcludeFund.Replace("'", "''")
            End If

            PathOutput = "C:\Program Files\OnePortFolio\Report\Rpt_Bloomberg.xls"
            ' Starts from the company's fund list with prices left-joined, so a fund without a
            ' price row still gets a row, with the expected date as its value date. Foreign funds
            ' (ForeignFlag = 1) are matched on dtLstDate, others on dtPriceValDate. The sixth
            ' column, which lands in column F, is forced to 0 for fund prefixes in the exclusion
            ' list.
            Dim g_sSQLCommand1_MYS As String = "select isnull(A.qValDate,(Case When Fund.ForeignFlag=1 Then '" & dtLstDate & "' Else '" & dtPriceValDate & "' End)),'',fund.FundDesc,'RM', isnull(Case when DistriStatus='N/A' then '' else Distristatus end,''), ISNULL((Case when FundPrefix IN (Select Item from dbo.fn_GetListArray('" & sExcludeFund & "')) then 0 else a.SellPrice end),a.SellPrice),'-','-' from dbo.fn_GetFundListByCompany('" & g_CompanyID & "') Fund left outer join " & _
                                            "BoAAAUPricingTrn A on Fund.qFundCode=A.qFundCode and a.qvaldate = Case When Fund.ForeignFlag=1 Then '" & dtLstDate & "' Else '" & dtPriceValDate & "' End where(Fund.UTFlag = 1 And fund.Inactive = 0) order by fund.Fundprefixmap"

            ' Derived table B picks, per fund, the latest qValDate on or before the chosen date,
            ' and joining back on fund and date pulls that one pricing row. For example, a fund
            ' priced on the 10th and the 12th, exported for the 11th, shows the price of the 10th.
            ' Multi-class types 1, 3 and 4 and excluded fund codes are left out; the first column
            ' repeats the chosen date as dd-MMM-yyyy.
            SqlCommand = "SELECT '" & Format(dtPriceValDate, "dd-MMM-yyyy") & "','', C.FundName, A.qCurrencyCode, A.SellPrice, '', A.NAV From BoAAAUPricingTrn A INNER Join " & _
            "(Select MAX(qValDate) As qValDate, qFundCode FROM BoAAAUPricingTrn WHERE qValDate <= '" & Format(dtPriceValDate, "dd-MMM-yyyy") & "' GROUP BY qFundCode) B ON A.qFundCode = B.qFundCode " & _
                         "AND A.qValDate =B.qValDate INNER Join aaAAAFundSdf C ON A.qFundCode = c.qFundCode " & _
                         "WHERE C.UTFlag = 1 And C.Inactive = 0 And Not C.UPMultiClassType In (1, 3, 4) And Not A.qFundCode In (Select Item FROM dbo.fn_GetListArray('" & sExcludeFund & "')) " & _
                         "ORDER BY C.FundSortIndex"
            Dim objDS As New DataSet
            Dim objDT As New DataTable

            With Excel2
                ' The template path is the "CrystalReportPath" company setting joined directly to
                ' the file name, so that setting must end with a path separator.
                .Workbooks.Add(FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "Bloomberg Report.xlsx")
                ' Only the data block is cleared; cells outside A2:H101, including the M-column
                ' blocks copied below, keep their template content.
                .Sheets("BbCode").Range("A2", "H101").ClearContents

                objDS.Tables.Clear()
                If g_CurrentCompanyID = "HA" Then
                    objDS = FendarenServices.CommonService.RunQuery(g_sSQLCommand1_MYS)
                ElseIf g_CurrentCompanyID = "TA" Then

                    objDS = FendarenServices.CommonService.RunQuery(SqlCommand)
                Else
                    objDS = FendarenServices.CommonService.RunQuery(SqlCommand)
                End If

                objDT = Nothing
                objDT = objDS.Tables(0)

                ' With False, AddNewSheet writes into whichever sheet is active and renames it, so
                ' the template must open with BbCode active. Header goes to row 1 and data starts
                ' at row 2, the start of the block just cleared.
                Call AddNewSheet(Excel2, objDT, False, "BbCode", 1)


                If g_CurrentCompanyID = "HA" Then
                    ' "HA" copies M1:M6, every other company M9:N12. It lands at A106 of
                    ' PricingTemplate, so it reaches PricingReport through ExportSoftCopy's full
                    ' paste of A1:H3000 but lies outside the A1:H101 block its final values paste
                    ' covers.
                    .Sheets("BbCode").Range("M1:M6").Copy
                ElseIf g_CurrentCompanyID = "TA" Then
                    .Sheets("BbCode").Range("M9:N12").Copy
                Else
                    .Sheets("BbCode").Range("M9:N12").Copy
                End If

                .Sheets("PricingTemplate").Range("A106").PasteSpecial(Microsoft.Office.Interop.Excel.XlPasteType.xlPasteAllUsingSourceTheme)


                Dim lastRow As Integer
                ' GetLastRow gives the last non-empty row in column A, and the loop runs one row
                ' past it. lastRow is fixed before the loop: when replaceBndFnd splits row r, the
                ' renamed original moves to r + 1 and is visited next, and since its name no
                ' longer matches, it is not split again.
                lastRow = GetLastRow(Excel2.Sheets("BbCode"), "A") + 1
                Dim rwcount As Integer = 2

                For rwcount = 2 To lastRow
                    Call replaceBndFnd(rwcount)
                Next

                ' On failure the message from ExportSoftCopy is shown and the export stops before
                ' filtering and saving.
                If Not ExportSoftCopy(sErr_Missing) Then
                    MsgBox(sErr_Missing, MsgBoxStyle.Critical)
                    Exit Sub
                End If

                With .Sheets("PricingReport")
                    ' First we need to check for this AutoFilterMode property,
                    ' or this macro will fail.
                    .AutoFilterMode = False

                    ' Row 9 is the header of the filter range and the offset shifts the block down
                    ' one row, so only visible rows from row 10 on, those with a blank column A,
                    ' are deleted and the header survives.
                    .Range("A9:A101").AutoFilter(field:=1, Criteria1:="")
                    .Range("A9:A101").offset(1, 0).SpecialCells(Microsoft.Office.Interop.Excel.XlCellType.xlCellTypeVisible).EntireRow.Delete()

                    ' Once the macro has run, I turn off the AutoFilterMode
                    ' or the user may encounter weird behavior.
                    .AutoFilterMode = False
                End With

                ' Hiding rather than deleting keeps the helper sheets in the saved file.
                .Sheets("PricingTemplate").Visible = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetHidden
                .Sheets("BbCode").Visible = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetHidden

                ' DisplayAlerts is back to True here after ExportSoftCopy, so Excel can prompt
                ' before replacing an existing file at PathOutput.
                .ActiveWorkbook.SaveAs(PathOutput)
                ' From here the workbook belongs to the user; the Disposed handler sees Visible
                ' and does not quit Excel.
                .Visible = True
                .UserControl = True

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the support workbook from a template on the shared Excel instance. Dates become
    ''' invariant yyyyMMdd strings so the SQL literals do not depend on the client culture.
    ''' Positions and trial balances are taken at both dates, while settlements, manual journals and
    ''' position transactions cover AccDate after dtLstValDate up to and including dtValDate. Each
    ''' template sheet is selected, cleared and filled with a header on row 2 and data from row 3.
    ''' </summary>
    Private Sub ExportSup3(ByVal v_dtValDate As Date, ByVal v_dtLstValDate As Date, ByVal v_sFundCode As String)

        Try
            Dim dtValDate As String
            Dim dtLstValDate As String
            Dim sFundCode As String
            Dim sCurrency As String
            Dim ExchgRate As Integer
            Dim sSQLCmd As String
            Dim sSQLCmd1 As String
            Dim sSQLCmd2 As String
            Dim sSQLCmd3 As String
            Dim sSQLCmd4 As String
            Dim sSQLCmd5 As String
            Dim sSQLCmd6 As String
            Dim sSQLCmd7 As String


            dtValDate = v_dtValDate.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
            dtLstValDate = v_dtLstValDate.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
            sFundCode = v_sFundCode
            ' The fund currency and the FXSource value are passed, with each balance's currency
            ' code, to dbo.fn_GetAExchgRate in the two trial-balance queries.
            sCurrency = FendarenServices.UtilityService.GetFundCurrency(sFundCode)
            ExchgRate = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", v_sFundCode, "")
            ' Quotes are doubled after the two lookups, so the lookups receive the raw fund code
            ' and only the SQL strings get the escaped form.
            If sFundCode <> Nothing Then sFundCode = sFundCode.Replace("'", "''")

            sSQLCmd = "SELECT    Mst.qMasterFlag, Mst.HistoryDate, Mst.qMasterID, Mst.qProductType, Mst.PurchaseDate, " & _
            "Mst.MarketValueDate, Mst.MaturityDate, Mst.qFundCode, Mst.qStockCode, Sec.StockName, Mst.ParcelID, Mst.UnitFaceValue, " & _
            "Mst.CostSC, Mst.CostFC, Mst.DevCostFC, Mst.Status, Mst.BookValue, Mst.BookValue1Int, Mst.MarketValueSC, " & _
            "Mst.MarketValueFC, Mst.RefMarketValueFC, Mst.LastMarketValue, Mst.ExchgRate, Mst.PriceCurr, " & _
            "Mst.PurchaseYTM, Mst.ValueYTM, Mst.CloseCycle, Mst.LCD, Mst.NCD, Mst.BndCalc_c, Mst.ExFaceValue, Mst.ExPreAcq, " & _
            "Mst.ExPreAcqSC, Mst.PreAcqSC, Mst.DRGainsStock, Mst.DRGainsExchg, Mst.DRAccruedInt, Mst.DRAmortAccre, " & _
            "Mst.DRDiminution, Mst.CRGainsStock, Mst.CRGainsExchg, Mst.CRAccruedInt, Mst.CRAmortAccre, Mst.CRDiminution, " & _
            "Mst.UnrealisedGainsStock, Mst.UnrealisedGainsExchg, Mst.AccruedInterest, Mst.AmortAccreation, Mst.Diminution " & _
            "FROM BoAAAPositionMstHst as Mst LEFT OUTER JOIN aaAAASecuritySdf as Sec ON Mst.qStockCode = Sec.qStockCode " & _
            "where (Mst.HistoryDate = '" & dtLstValDate & "') and Mst.qFundCode = '" & sFundCode & "' and RefMarketValueFC <> 0 " & _
            "order by HistoryDate"

            sSQLCmd1 = "SELECT    Mst.qMasterFlag, Mst.HistoryDate, Mst.qMasterID, Mst.qProductType, Mst.PurchaseDate, " & _
            "Mst.MarketValueDate, Mst.MaturityDate, Mst.qFundCode, Mst.qStockCode, Sec.StockName, Mst.ParcelID, Mst.UnitFaceValue, " & _
            "Mst.CostSC, Mst.CostFC, Mst.DevCostFC, Mst.Status, Mst.BookValue, Mst.BookValue1Int, Mst.MarketValueSC, " & _
            "Mst.MarketValueFC, Mst.RefMarketValueFC, Mst.LastMarketValue, Mst.ExchgRate, Mst.PriceCurr, " & _
            "Mst.PurchaseYTM, Mst.ValueYTM, Mst.CloseCycle, Mst.LCD, Mst.NCD, Mst.BndCalc_c, Mst.ExFaceValue, Mst.ExPreAcq, " & _
            "Mst.ExPreAcqSC, Mst.PreAcqSC, Mst.DRGainsStock, Mst.DRGainsExchg, Mst.DRAccruedInt, Mst.DRAmortAccre, " & _
            "Mst.DRDiminution, Mst.CRGainsStock, Mst.CRGainsExchg, Mst.CRAccruedInt, Mst.CRAmortAccre, Mst.CRDiminution, " & _
            "Mst.UnrealisedGainsStock, Mst.UnrealisedGainsExchg, Mst.AccruedInterest, Mst.AmortAccreation, Mst.Diminution " & _
            "FROM BoAAAPositionMstHst as Mst LEFT OUTER JOIN aaAAASecuritySdf as Sec ON Mst.qStockCode = Sec.qStockCode " & _
            "where (Mst.HistoryDate = '" & dtValDate & "') and Mst.qFundCode = '" & sFundCode & "' and RefMarketValueFC <> 0 " & _
            "order by HistoryDate"

            ' The range excludes the last valuation date and includes the current one, so a day
            ' falls in exactly one of two back-to-back exports.
            sSQLCmd2 = "SELECT qSettleID, qSubSettleID, SettleDate, AccDate, RevDate, qEventTrxID, Remarks, qFundCode, " & _
            "qCurrencyCode, qCPCode, qPaymentModeID, SettleBankAcc, BankGL, SettleGL, FXGainsGL, FCSettGL, FCSettCostGL, " & _
            "BankedAmt, SettleAmt, FXGainsAmt, FCSettAmt, FCSettCostAmt FROM  BoAAASettlementTrn " & _
            "where AccDate > '" & dtLstValDate & "' and accdate <=  '" & dtValDate & "' and qFundCode ='" & sFundCode & "' " & _
            "order by AccDate"

            sSQLCmd3 = "SELECT     GLKey, JournalID, GLCode, qFundCode, qCurrencyCode, AccDate, Description, Amount " & _
            "FROM BoAAAManualJournalTrn where AccDate > '" & dtLstValDate & "' and accdate <=  '" & dtValDate & "' and qFundCode ='" & sFundCode & "' " & _
            "order by AccDate"

            sSQLCmd4 = "SELECT     Trn.qEventTrxID, Trn.qTrnCode, Trn.qProductType, Trn.Remarks, Sec.StockName, Trn.SettleID, Trn.qVoucherID, " & _
            "Trn.qFundCode, Trn.TradeDate, Trn.ValueDate, Trn.PayDate, Trn.MaturityDate, Trn.AccDate, Trn.qCPCode, Trn.TranPrice, " & _
            "Trn.fTranRefPrice, Trn.SettCurrency, Trn.qStockCode, " & _
            "Trn.ContractNote, Trn.ExchgRateSF, Trn.TranYTM, Trn.UnitFaceValue, Trn.CostSC, Trn.CostFC, Trn.MarriedDeal, " & _
            "Trn.BrokerageFee, Trn.ClearingFee, Trn.StampDuty, Trn.CustodianFeeCC, Trn.CustodianFeeFC, Trn.CustodianCode, " & _
            "Trn.CustDebitGL, Trn.CustCreditGL, Trn.CustSettleID, Trn.CustCurrency, Trn.SettFlag, Trn.ReversalFlag, " & _
            "Trn.qMasterID, Trn.AccSCControl, Trn.AccSCNetProceed, Trn.AccProceed, Trn.AccCapital, Trn.AccTI, Trn.AccGain, " & _
            "Trn.AccAmortAccre, Trn.AccExpenses, Trn.AccFXGnL, Trn.TranSCControl, Trn.SCNetProceed, Trn.TranProceed, " & _
            "Trn.TranBuyCapital, Trn.TranIncome, Trn.TranGains, Trn.TranAmortAccre, Trn.TranExpenses, Trn.TranFXGnL " & _
            "FROM BoAAAPositionTrn  as Trn LEFT OUTER JOIN aaAAASecuritySdf as Sec ON Trn.qStockCode = Sec.qStockCode " & _
            "where AccDate > '" & dtLstValDate & "' and accdate <=  '" & dtValDate & "' and qFundCode ='" & sFundCode & "' order by AccDate"

            ' TBValue is DebitAmt + CreditAmt divided by a value taken through dbo.fn_Split from
            ' the dbo.fn_GetAExchgRate result, rounded to 2 decimals; sSQLCmd6 is the same query
            ' at dtValDate.
            sSQLCmd5 = "SELECT TB.TBDate, TB.GLCode, TB.qFundCode,  TB.qCurrencyCode, TB.ShortGL, TB.DebitAmt, TB.CreditAmt, " & _
            "round(((TB.DebitAmt + TB.CreditAmt)/ dbo.fn_Split(dbo.fn_GetAExchgRate(TB.TBdate,'" & sCurrency & "',qCurrencyCode,1,'O',3,'" & g_CurrentCompanyID & "'," & ExchgRate & "),',',1)),2) as TBValue, " & _
            "SDF.Description FROM BoAAADailyTrialBalanceMst as TB LEFT OUTER JOIN BoAAAGLChartSdf as SDF ON TB.ShortGL = SDF.qGLCode " & _
             "Where qFundCode ='" & sFundCode & "' and TB.TBDate = '" & dtLstValDate & "'"

            sSQLCmd6 = "SELECT TB.TBDate, TB.GLCode, TB.qFundCode,  TB.qCurrencyCode, TB.ShortGL, TB.DebitAmt, TB.CreditAmt, " & _
            "round(((TB.DebitAmt + TB.CreditAmt)/ dbo.fn_Split(dbo.fn_GetAExchgRate(TB.TBdate,'" & sCurrency & "',qCurrencyCode,1,'O',3,'" & g_CurrentCompanyID & "'," & ExchgRate & "),',',1)),2) as TBValue, " & _
            "SDF.Description FROM BoAAADailyTrialBalanceMst as TB LEFT OUTER JOIN BoAAAGLChartSdf as SDF ON TB.ShortGL = SDF.qGLCode  " & _
             "Where qFundCode ='" & sFundCode & "' and TB.TBDate = '" & dtValDate & "'"

            sSQLCmd7 = "SELECT * FROM fn_RptCashFlow  ('" & g_CurrentCompanyID & "','" & dtLstValDate & "','" & dtValDate & "','" & sFundCode & "') " & _
            "order by Trndate, Grp"

            Dim objDS As New DataSet
            Dim objDT As New DataTable

            With Excel2
                ' The template name is passed without an extension and is resolved under the
                ' "CrystalReportPath" setting.
                .Workbooks.Add(FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & "Audit Data Package Trial")

                'Connect to the Sheet 'MasterStart'
                .Sheets("MasterStart").Select()

                'Clear Existing values
                .Cells.ClearContents()

                'initialize the dataset. remove any table if appearing.
                objDS.Tables.Clear()
                'RUN SQL QUERY AND RETRIEVE DATA HERE
                objDS = FendarenServices.CommonService.RunQuery(sSQLCmd)

                'initialize the datatable
                objDT = Nothing
                'Load SQL Result in Dataset Table into Data Table for processing
                objDT = objDS.Tables(0)

                ' AddNewSheet writes into the active sheet, which is why each block selects its
                ' sheet first. Header row 2 puts column names on row 2 and data from row 3; row 1
                ' is left blank after the full clear.
                Call AddNewSheet(Excel2, objDT, False, "MasterStart", 2)

                'Connect to the Sheet 'Master'
                .Sheets("Master").Select()
                .Cells.ClearContents()
                objDS.Tables.Clear()

                objDS = FendarenServices.CommonService.RunQuery(sSQLCmd1)

                'initialize the datatable
                objDT = Nothing
                'Load SQL Result in Dataset Table into Data Table for processing
                objDT = objDS.Tables(0)

                Call AddNewSheet(Excel2, objDT, False, "Master", 2)

                'Connect to the Sheet 'Settle'
                .Sheets("Settle").Select()
                .Cells.ClearContents()
                objDS.Tables.Clear()

                objDS = FendarenServices.CommonService.RunQuery(sSQLCmd2)

                'initialize the datatable
                objDT = Nothing
                'Load SQL Result in Dataset Table into Data Table for processing
                objDT = objDS.Tables(0)

                Call AddNewSheet(Excel2, objDT, False, "Settle", 2)

                'Connect to the Sheet 'Journal'
                .Sheets("Journal").Select()
                .Cells.ClearContents()
                objDS.Tables.Clear()

                objDS = FendarenServices.CommonService.RunQuery(sSQLCmd3)

                'initialize the datatable
                objDT = Nothing
                'Load SQL Result in Dataset Table into Data Table for processing
                objDT = objDS.Tables(0)

                Call AddNewSheet(Excel2, objDT, False, "Journal", 2)

                'Connect to the Sheet 'Tran'
                .Sheets("Tran").Select()
                .Cells.ClearContents()
                objDS.Tables.Clear()

                objDS = FendarenServices.CommonService.RunQuery(sSQLCmd4)

                'initialize the datatable
                objDT = Nothing
                'Load SQL Result in Dataset Table into Data Table for processing
                objDT = objDS.Tables(0)

                Call AddNewSheet(Excel2, objDT, False, "Tran", 2)

                'Connect to the Sheet 'TB start'
                .Sheets("TB start").Select()
                .Cells.ClearContents()
                objDS.Tables.Clear()

                objDS = FendarenServices.CommonService.RunQuery(sSQLCmd5)

                'initialize the datatable
                objDT = Nothing
                'Load SQL Result in Dataset Table into Data Table for processing
                objDT = objDS.Tables(0)

                Call AddNewSheet(Excel2, objDT, False, "TB start", 2)

                'Connect to the Sheet 'TB Close'
                .Sheets("TB Close").Select()
                ' Unlike the other sheets, TB Close clears only A3:H3000, so its first two rows
                ' and anything right of column H keep template content; the header then overwrites
                ' row 2.
                .Range("A3", "H3000").ClearContents()
                objDS.Tables.Clear()

                objDS = FendarenServices.CommonService.RunQuery(sSQLCmd6)

                'initialize the datatable
                objDT = Nothing
                'Load SQL Result in Dataset Table into Data Table for processing
                objDT = objDS.Tables(0)

                Call AddNewSheet(Excel2, objDT, False, "TB Close", 2)

                'Connect to the Sheet 'CashFlow'
                .Sheets("CashFlow").Select()
                .Cells.ClearContents()
                objDS.Tables.Clear()

                objDS = FendarenServices.CommonService.RunQuery(sSQLCmd7)

                'initialize the datatable
                objDT = Nothing
                'Load SQL Result in Dataset Table into Data Table for processing
                objDT = objDS.Tables(0)

                Call AddNewSheet(Excel2, objDT, False, "CashFlow", 2)

                ' Hands the finished workbook to the user in a maximized window; Disposed will
                ' then leave Excel running.
                .Caption = "OnePortfolio Support"
                .Visible = True
                .WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
                .UserControl = True
            End With

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a template at a fixed path with SELECT * results, header on row 1, refreshes two pivot
    ''' caches on the Check sheet and saves to a fixed path. Here the dates are concatenated as Date
    ''' values, so the SQL literals follow the client's date format rather than the yyyyMMdd form of
    ''' ExportSup3.
    ''' </summary>
    Private Sub ExportSup2(ByVal v_dtValDate As Date, ByVal v_dtLstValDate As Date, ByVal v_sFundCode As String)

        Try
            Dim dtValDate As Date
            Dim dtLstValDate As Date
            Dim sFundCode As String
            Dim sCurrency As String
            Dim ExchgRate As Integer
            Dim sSQLCmd As String
            Dim sSQLCmd1 As String
            Dim sSQLCmd2 As String
            Dim sSQLCmd3 As String
            Dim sSQLCmd4 As String
            Dim sSQLCmd5 As String
            Dim sSQLCmd6 As String
            Dim PathOutput As String


            dtValDate = v_dtValDate
            dtLstValDate = v_dtLstValDate
            sFundCode = v_sFundCode
            PathOutput = "C:\Error Check Data3.xls"
            sCurrency = FendarenServices.UtilityService.GetFundCurrency(sFundCode)
            ExchgRate = FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", v_sFundCode, "")
            If sFundCode <> Nothing Then sFundCode = sFundCode.Replace("'", "''")

            sSQLCmd = "SELECT * from BoAAAPositionMstHst where (HistoryDate = '" & dtValDate & "' or HistoryDate = '" & _
            dtLstValDate & "') and qFundCode = '" & sFundCode & "' and RefMarketValueFC <> 0 " & _
            "order by HistoryDate"

            sSQLCmd1 = "SELECT * from BoAAAPositionTrn where AccDate > '" & dtLstValDate & "' and accdate <=  '" & _
            dtValDate & "' and qFundCode ='" & sFundCode & "' order by AccDate"

            sSQLCmd2 = "SELECT * from BoAAAUPricingTrn where (qValDate = '" & dtValDate & "' or qValDate = '" & _
            dtLstValDate & "') and qFundCode = '" & sFundCode & "' order by qValDate"

            sSQLCmd3 = "SELECT * from BoAAAManualJournalTrn where AccDate > '" & dtLstValDate & "' and accdate <=  '" & _
            dtValDate & "' and qFundCode ='" & sFundCode & "' order by AccDate"

            sSQLCmd4 = "SELECT * from BoAAANavTwrrHst where ValueDate > '" & dtLstValDate & "' and ValueDate <=  '" & _
            dtValDate & "' and qFundCode ='" & sFundCode & "' order by ValueDate"

            sSQLCmd5 = "SELECT * from BoAAASettlementTrn where AccDate > '" & dtLstValDate & "' and accdate <=  '" & _
            dtValDate & "' and qFundCode ='" & sFundCode & "' order by AccDate"

            sSQLCmd6 = "SELECT *, round(((DebitAmt + CreditAmt)/ " & _
            "dbo.fn_Split(dbo.fn_GetAExchgRate(TBdate,'" & sCurrency & "',qCurrencyCode,1,'O',3,'" & g_CurrentCompanyID & "'," & ExchgRate & "),',',1)),2) as TBValue " & _
            "from BoAAADailyTrialBalanceMst  where (TBDate = '" & dtValDate & "' or TBDate = '" & _
            dtLstValDate & "') and qFundCode = '" & sFundCode & "' order by TBDate"

            Dim objDS As New DataSet
            Dim objDT As New DataTable

            With Excel2
                .Workbooks.Add("C:\Error Check Data")

                'Connect to the Sheet 'Master'
                .Sheets("Master").Select()

                'Clear Existing values
                .Cells.ClearContents()

                'initialize the dataset. remove any table if appearing.
                objDS.Tables.Clear()
                'RUN SQL QUERY AND RETRIEVE DATA HERE
                objDS = FendarenServices.CommonService.RunQuery(sSQLCmd)

                'initialize the datatable
                objDT = Nothing
                'Load SQL Result in Dataset Table into Data Table for processing
                objDT = objDS.Tables(0)

                Call AddNewSheet(Excel2, objDT, False, "Master", 1)

                'Connect to the Sheet 'NAVHist'
                .Sheets("NAVHist").Select()
                .Cells.ClearContents()
                objDS.Tables.Clear()

                objDS = FendarenServices.CommonService.RunQuery(sSQLCmd4)

                'initialize the datatable
                objDT = Nothing
                'Load SQL Result in Dataset Table into Data Table for processing
                objDT = objDS.Tables(0)

                Call AddNewSheet(Excel2, objDT, False, "NAVHist", 1)

                'Connect to the Sheet 'UPHist'
                .Sheets("UPHist").Select()
                .Cells.ClearContents()
                objDS.Tables.Clear()

                objDS = FendarenServices.CommonService.RunQuery(sSQLCmd2)

                'initialize the datatable
                objDT = Nothing
                'Load SQL Result in Dataset Table into Data Table for processing
                objDT = objDS.Tables(0)

                Call AddNewSheet(Excel2, objDT, False, "UPHist", 1)


                'Connect to the Sheet 'Tran'
                .Sheets("Tran").Select()

                ' Tran is selected but not cleared, so cells outside the newly written block keep
                ' their previous contents.
                objDS.Tables.Clear()

                objDS = FendarenServices.CommonService.RunQuery(sSQLCmd1)

                'initialize the datatable
                objDT = Nothing
                'Load SQL Result in Dataset Table into Data Table for processing
                objDT = objDS.Tables(0)

                Call AddNewSheet(Excel2, objDT, False, "Tran", 1)


                'Connect to the Sheet 'Journal'
                .Sheets("Journal").Select()
                .Cells.ClearContents()
                objDS.Tables.Clear()

                objDS = FendarenServices.CommonService.RunQuery(sSQLCmd3)

                'initialize the datatable
                objDT = Nothing
                'Load SQL Result in Dataset Table into Data Table for processing
                objDT = objDS.Tables(0)

                Call AddNewSheet(Excel2, objDT, False, "Journal", 1)


                'Connect to the Sheet 'Settle'
                .Sheets("Settle").Select()
                .Cells.ClearContents()
                objDS.Tables.Clear()

                objDS = FendarenServices.CommonService.RunQuery(sSQLCmd5)

                'initialize the datatable
                objDT = Nothing
                'Load SQL Result in Dataset Table into Data Table for processing
                objDT = objDS.Tables(0)

                Call AddNewSheet(Excel2, objDT, False, "Settle", 1)

                'Connect to the Sheet 'TB'
                .Sheets("TB").Select()
                .Cells.ClearContents()
                objDS.Tables.Clear()

                objDS = FendarenServices.CommonService.RunQuery(sSQLCmd6)

                'initialize the datatable
                objDT = Nothing
                'Load SQL Result in Dataset Table into Data Table for processing
                objDT = objDS.Tables(0)

                Call AddNewSheet(Excel2, objDT, False, "TB", 1)

                'Refresh the pivot tables on the Check sheet
                .Sheets("Check").select()

                ' The caches are refreshed only after every data sheet is written, so the pivots
                ' read the new rows.
                .Sheets("Check").PivotTables("PivotTable1").PivotCache.Refresh()
                .Sheets("Check").PivotTables("PivotTable2").PivotCache.Refresh()
                ' Saved through the worksheet of the active cell, which is on the Check sheet
                ' selected above.
                .ActiveCell.worksheet.SaveAs(PathOutput)

                .Visible = True
                .UserControl = True
            End With
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' One service call returns all the data, with tables in a fixed order starting at
    ''' SecurityStatic and ending at TB; trailing tables the service did not return are skipped. The
    ''' first table reuses the single sheet left in a fresh workbook and every later table adds one.
    ''' Sheets.Add inserts before the active sheet, so the last table written becomes the leftmost
    ''' tab.
    ''' </summary>
    Private Sub ExportSup(ByVal v_dtValDate As Date, ByVal v_dtLstValDate As Date, ByVal v_sFundCode As String)
        Try
            Dim dsSupportData As DataSet = FendarenServices.RadarReportService.ExportSupportData(v_sFundCode, v_dtLstValDate, v_dtValDate, g_CurrentCompanyID)

            If dsSupportData Is Nothing OrElse dsSupportData.Tables.Count = 0 Then
                MsgBox("No data found.", MsgBoxStyle.Information)
                Exit Sub
            End If

            With Excel2
                'first, create a new workbook
                .Workbooks.Add()
                'second, disable workbook alerts
                .DisplayAlerts = False
                'third, cause Excel 2010 to only have 1 worksheet in the 
                'new workbook.
                While .ActiveWorkbook.Sheets.Count > 1
                    ' Deletes from the last sheet backwards until one remains; DisplayAlerts is
                    ' off so Excel does not ask to confirm each deletion.
                    .ActiveWorkbook.Sheets(.ActiveWorkbook.Sheets.Count).Delete
                End While
                'fourth, enable workbook alerts
                .DisplayAlerts = True

                ' iTable points at the next unread table, so a short DataSet simply stops adding
                ' sheets.
                Dim iTable As Integer = 0

                'SecurityStatic
                Call AddNewSheet(Excel2, dsSupportData.Tables(iTable), False, "SecurityStatic", 1)
                iTable += 1

                'FundStatic
                If dsSupportData.Tables.Count > iTable Then
                    Call AddNewSheet(Excel2, dsSupportData.Tables(iTable), True, "FundStatic", 1)
                    iTable += 1
                End If

                'MasterHistory
                If dsSupportData.Tables.Count > iTable Then
                    Call AddNewSheet(Excel2, dsSupportData.Tables(iTable), True, "MasterHistory", 1)
                    iTable += 1
                End If

                'Transaction
                If dsSupportData.Tables.Count > iTable Then
                    Call AddNewSheet(Excel2, dsSupportData.Tables(iTable), True, "Transaction", 1)
                    iTable += 1
                End If

                'UnitPricing
                If dsSupportData.Tables.Count > iTable Then
                    Call AddNewSheet(Excel2, dsSupportData.Tables(iTable), True, "UnitPricing", 1)
                    iTable += 1
                End If

                'Journal
                If dsSupportData.Tables.Count > iTable Then
                    Call AddNewSheet(Excel2, dsSupportData.Tables(iTable), True, "Journal", 1)
                    iTable += 1
                End If

                'NAV 
                If dsSupportData.Tables.Count > iTable Then
                    Call AddNewSheet(Excel2, dsSupportData.Tables(iTable), True, "NAV", 1)
                    iTable += 1
                End If

                'Settlement
                If dsSupportData.Tables.Count > iTable Then
                    Call AddNewSheet(Excel2, dsSupportData.Tables(iTable), True, "Settlement", 1)
                    iTable += 1
                End If

                'TB 
                If dsSupportData.Tables.Count > iTable Then
                    Call AddNewSheet(Excel2, dsSupportData.Tables(iTable), True, "TB", 1)
                End If

                .Caption = "OnePortfolio Support"
                .Visible = True
                .WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
                .UserControl = True
            End With

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the header on v_iHeaderRow from column A and the rows from the row below. Example:
    ''' header row 2 with 10 rows of 5 columns fills A3:E12; with no rows the target stays the
    ''' single cell under the header. The active sheet is renamed to v_sSheetName, and Excel rejects
    ''' a name already used by another sheet in the workbook. Columns.AutoFit acts on the active
    ''' sheet.
    ''' </summary>
    Public Sub AddNewSheet(ByVal Excel As Microsoft.Office.Interop.Excel.Application, ByVal v_Dt As DataTable, ByVal v_bAddNewSheet As Boolean, ByVal v_sSheetName As String, ByVal v_iHeaderRow As Integer)
        Dim v_aRange As Microsoft.Office.Interop.Excel.Range

        If v_bAddNewSheet Then Excel.Sheets.Add()

        Excel.ActiveSheet.Name = v_sSheetName
        'Write Header information in Sheet
        WriteHeader(Excel.ActiveSheet, v_Dt, v_iHeaderRow, 1)

        'Get DataTable Array Object if contains any record
        v_aRange = Excel.Range("A" & v_iHeaderRow + 1)
        ' Rows.Count is converted to Boolean, so any non-zero count resizes the target.
        If v_Dt.Rows.Count Then
            v_aRange = v_aRange.Resize(v_Dt.Rows.Count, v_Dt.Columns.Count)
        End If

        'need to convert datetables to array of object
        v_aRange.Value = ConvertDTToArray(v_Dt)
        Excel.Columns.AutoFit() 'automatically size columns to customize size of your text size

    End Sub

    ''' <summary>
    ''' Returns a zero-based rows-by-columns Object array, the shape Range.Value accepts for a block
    ''' write; values, including DBNull, are copied as they are. For an empty table the row bound is
    ''' -1, giving an array with no rows.
    ''' </summary>
    Public Function ConvertDTToArray(ByVal v_DT As DataTable) As Object(,)
        Dim v_aData(,) As Object
        Dim v_iRowIndx As Integer
        Dim v_iColIndx As Integer

        ReDim v_aData(v_DT.Rows.Count - 1, v_DT.Columns.Count - 1)

        For v_iRowIndx = 0 To v_DT.Rows.Count - 1
            For v_iColIndx = 0 To v_DT.Columns.Count - 1
                v_aData(v_iRowIndx, v_iColIndx) = v_DT(v_iRowIndx)(v_iColIndx)
            Next
        Next
        ConvertDTToArray = v_aData
    End Function

    ''' <summary>
    ''' Puts each column name in the header row and sets a number format on the whole sheet column
    ''' from the column's .NET type name: DateTime gets dd-MMM-yyyy, Double and Decimal the MONEY
    ''' format, Int16 and Int32 the CUST format with no decimals; other types, such as String or
    ''' Int64, keep the sheet's format. The format column comes from v_iColIndx + 1, so formats line
    ''' up with the names only when v_iStartCol is 1, as every call here passes.
    ''' </summary>
    Public Sub WriteHeader(ByVal v_Obj As Object, ByVal v_DT As DataTable, Optional ByVal v_iHeaderRow As Integer = 1, Optional ByVal v_iStartCol As Integer = 1)
        Dim v_sColLetter As String
        Dim v_iColIndx As Integer

        For v_iColIndx = 0 To v_DT.Columns.Count - 1

            v_Obj.Cells(v_iHeaderRow, v_iStartCol + v_iColIndx).Value = v_DT.Columns(v_iColIndx).ColumnName
            v_sColLetter = GetCharCol(v_iColIndx + 1, v_Obj)
            With v_Obj
                Select Case UCase(v_DT.Columns(v_iColIndx).DataType.Name)
                    Case "DATETIME"
                        .Range(v_sColLetter & ":" & v_sColLetter).NumberFormat = GetFormatString("DATE", 2)
                    Case "DOUBLE", "DECIMAL"
                        .Range(v_sColLetter & ":" & v_sColLetter).NumberFormat = GetFormatString("MONEY", 2)
                    Case "FLOAT"
                        .Range(v_sColLetter & ":" & v_sColLetter).NumberFormat = GetFormatString("RATE", 2)
                    Case "INT16", "INT32", "INTEGER"
                        .Range(v_sColLetter & ":" & v_sColLetter).NumberFormat = GetFormatString("CUST", 0)
                End Select
            End With
        Next
        With v_Obj
            ' Bold applies to the entire header row, not just the written cells.
            .Range(v_iHeaderRow & ":" & v_iHeaderRow).EntireRow.Font.Bold = True
        End With
    End Sub

    ''' <summary>
    ''' v_iNoDec sets the decimals used by CUST: 10 ^ 2 = 100, whose text "100" minus its first
    ''' character gives ".00"; 10 ^ 0 = 1 fails the &gt; 1 test and gives no decimals. MONEY,
    ''' RATE/FLOAT and PRICE use fixed patterns. Each numeric pattern has three sections: positives,
    ''' negatives in red parentheses, and zero shown as "-". An unknown type returns an empty
    ''' string.
    ''' </summary>
    Public Function GetFormatString(ByVal v_sType As String, Optional ByVal v_iNoDec As Integer = 2) As String

        Dim v_sFromat As String = ""
        Dim v_sTemp As String = ""
        Dim v_iNo As Double = 0

        v_iNo = 10 ^ v_iNoDec
        If v_iNo > 1 Then
            v_sTemp = "." & Mid(CInt(v_iNo).ToString, 2)
        End If
        Select Case UCase(v_sType)
            Case "MONEY"
                v_sFromat = "##,###,##0.00############;[Red](##,###,##.00############);-"
            Case "RATE", "FLOAT"
                v_sFromat = "##,###,##0.000000;[Red](##,###,##.000000);-"
            Case "PRICE"
                v_sFromat = "##,###,##0.0000;[Red](##,###,##.0000);-"
            Case "CUST"
                v_sFromat = "##,###,##0" & v_sTemp & ";[Red](##,###,##0" & v_sTemp & ");-"
            Case "DATE"
                v_sFromat = "dd-MMM-yyyy"
        End Select
        GetFormatString = v_sFromat
    End Function

    ''' <summary>
    ''' ReleaseComObject decrements the runtime wrapper's reference count on the Excel object;
    ''' GC.Collect sits in the Finally so it runs even when the release throws.
    ''' </summary>
    Public Sub releaseObject(ByVal obj As Object)
        Try

            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the absolute address of row 1 in that column and keeps the part between the first two
    ''' "$" signs. Example: column 28 gives "$AB$1", which splits into "", "AB" and "1", returning
    ''' "AB".
    ''' </summary>
    Public Function GetCharCol(ByVal v_iCol As Integer, ByVal v_WorkSheet As Object) As String
        Dim v_sCharCol() As String

        GetCharCol = v_WorkSheet.Cells(1, v_iCol).address.ToString
        v_sCharCol = Split(GetCharCol, "$")
        GetCharCol = v_sCharCol(1)
    End Function

    ''' <summary>
    ''' CountA gives the number of non-blank cells in the column; the loop walks down from row 1,
    ''' counting off each non-empty cell until all are found, so it returns the row of the last one.
    ''' Example: values in A1, A2 and A5 give a count of 3 and a result of 5. An empty column
    ''' returns 0.
    ''' </summary>
    Public Function GetLastRow(ByVal v_ObjSheet As Object, ByVal v_sCol As String) As Integer

        With v_ObjSheet.Application.workSheetFunction
            Dim iRowCnt As Integer
            Dim iCounter As Integer

            iRowCnt = .countA(v_ObjSheet.range(v_sCol & ":" & v_sCol))
            iCounter = 0
            While iRowCnt > 0
                iCounter = iCounter + 1
                If Not v_ObjSheet.Range(v_sCol & iCounter).value Is Nothing Then
                    If Len(v_ObjSheet.Range(v_sCol & iCounter).value.ToString) > 0 Then
                        iRowCnt = iRowCnt - 1
                    End If
                End If
            End While
            GetLastRow = iCounter
        End With
    End Function

    ''' <summary>
    ''' For one specific bond-fund name, the row is renamed to its ordinary-plan variant, copied and
    ''' inserted in place, so the copy sits at row and the renamed original moves to row + 1, which
    ''' then gets the standalone-plan name. Two further names are normalised by fixed replacement.
    ''' Column B then gets a lookup of the name in BbCode!A2:B50, and an empty column F becomes
    ''' "N/A".
    ''' </summary>
    Private Sub replaceBndFnd(ByVal row As Integer)
        Dim excludeFnd As String = txtExcludeFund.Text.ToString

        With Excel2
            If .Sheets("BbCode").Cells.Item(row, "C").value = "SYVONEX BOND FUND" Then
                .Sheets("BbCode").Cells.Item(row, "C").value = "SYVONEX BOND FUND-ORDINARY INVESTMENT PLAN"

                .Sheets("BbCode").Rows(row).copy
                .Sheets("BbCode").Rows(row).insert(shift:=Microsoft.Office.Interop.Excel.XlDirection.xlDown)

                .Sheets("BbCode").Cells.Item(row + 1, "C").value = "SYVONEX BOND FUND-STANDALONE INVESTMENT PLAN"


                If excludeFnd <> "" Then

                    ' Split on "," with no trimming, and this reads the text box directly rather
                    ' than the space-stripped list from the pricing export, so only an exact "L1"
                    ' token matches; " L1" with a leading space does not.
                    Dim sSplit As String() = excludeFnd.Split(",")

                    For i As Integer = 0 To sSplit.GetUpperBound(0) Step 1
                        If sSplit(i) = "L1" Then
                            .Sheets("BbCode").Cells.Item(row, "F") = "N/A"
                            .Sheets("BbCode").Cells.Item(row + 1, "F") = "N/A"
                        End If

                    Next
                End If
            End If

            If .Sheets("BbCode").Cells.Item(row, "C").value = "SYVONEX GOLD SELECT FUND- CAPITAL PROTECTED" Then
                .Sheets("BbCode").Cells.Item(row, "C").value = "SYVONEX GOLD SELECT FUND - CAPITAL PROTECTED"
            End If

            If .Sheets("BbCode").Cells.Item(row, "C").value = "Contoso Asian Dividend Income Fund" Then
                .Sheets("BbCode").Cells.Item(row, "C").value = "Contoso Asian Dividend Income Fund*"
            End If

            ' The ISNA test is written first and its computed result read back: True means the
            ' name is not in the lookup table and the cell is blanked; otherwise the cell is
            ' rewritten with the plain VLOOKUP so it shows the matched column B value.
            .Sheets("BbCode").Cells.Item(row, "B").formula = "=ISNA(VLOOKUP($C$" & row & ",BbCode!$A$2:$B$50,2,FALSE))"

            If .Sheets("BbCode").Cells.Item(row, "B").value = True Then
                .Sheets("BbCode").Cells.Item(row, "B").value = ""
            Else
                .Sheets("BbCode").Cells.Item(row, "B").formula = "=VLOOKUP($C$" & row & ",BbCode!$A$2:$B$50,2,FALSE)"
            End If

            ' In this late-bound comparison Nothing takes the default value of the other side, so
            ' an empty cell, an empty string and a numeric 0 all match. With the "HA" query, an
            ' excluded fund's price of 0 in column F therefore shows as "N/A".
            If .Sheets("BbCode").Cells.Item(row, "F").value = Nothing Then
                .Sheets("BbCode").Cells.Item(row, "F").value = "N/A"
            End If

        End With
    End Sub

    ''' <summary>
    ''' Rows are checked from the CurrentRegion's row count down to 1, so this assumes the region
    ''' starts at row 1. Column 256 is a scratch column whose formula counts cells in columns 1 to
    ''' 255 of the same row that are non-empty and non-zero; a count of 0 deletes the row, and the
    ''' scratch column is cleared at the end.
    ''' </summary>
    Private Sub Delete_BlankRow()
        With Excel2.Sheets("PricingReport")
            ' We iterate through the rows backwards because we may delete rows.
            For intRow As Integer = .Range("A9:A101").CurrentRegion.Rows.Count To 1 Step -1
                ' In R1C1 notation, rc[-255]:rc[-1] seen from column 256 is columns 1 through 255
                ' of the current row.
                .Cells(intRow, 256).FormulaR1C1 = "= SumProduct((len(rc[-255]:rc[-1])>0)*(rc[-255]:rc[-1]<>0))"
                If .Cells(intRow, 256).Value = 0 Then
                    .Rows(intRow).Delete()

                    intRow = intRow
                End If
            Next
            .Columns(256).ClearContents
        End With
    End Sub

    ''' <summary>
    ''' Pastes PricingTemplate into PricingReport at A1 in four passes with alerts off: everything,
    ''' column widths and formats from A1:H3000, then, after unmerging every cell of PricingReport,
    ''' values from A1:H101 only. Returns True on success; on any exception it returns False with
    ''' the message in Err_Message, which the pricing export shows.
    ''' </summary>
    Private Function ExportSoftCopy(ByRef Err_Message As String) As Boolean
        Try
            Dim sArea As String

            ExportSoftCopy = False

            'selects and copies the sheet PricingTemplate to the clipboard.
            sArea = "A1"
            Excel2.Sheets("PricingTemplate").Range("A1", "H3000").Copy()

            'declares the array of paste types (xlPasteValues last).
            Dim arrPasteValues() As Microsoft.Office.Interop.Excel.XlPasteType = {Microsoft.Office.Interop.Excel.XlPasteType.xlPasteAll}
            ReDim Preserve arrPasteValues(1)
            arrPasteValues(1) = Microsoft.Office.Interop.Excel.XlPasteType.xlPasteColumnWidths
            ReDim Preserve arrPasteValues(2)
            arrPasteValues(2) = Microsoft.Office.Interop.Excel.XlPasteType.xlPasteFormats
            ReDim Preserve arrPasteValues(3)
            arrPasteValues(3) = Microsoft.Office.Interop.Excel.XlPasteType.xlPasteValues

            ' Alerts are off during the passes so Excel prompts do not interrupt the pastes.
            Excel2.Application.DisplayAlerts = False

            For Each pastetype As Microsoft.Office.Interop.Excel.XlPasteType In arrPasteValues
                If pastetype = Microsoft.Office.Interop.Excel.XlPasteType.xlPasteValues Then
                    'unmerges the cells in PricingReport and copies the template range again
                    Excel2.Sheets("PricingReport").cells.MergeCells = False
                    ' Re-copying narrows the clipboard to A1:H101, so the values pass stops at row
                    ' 101 while the earlier passes covered rows down to 3000.
                    Excel2.Sheets("PricingTemplate").Range("A1", "H101").Copy
                End If

                'pastes the contents of the clipboard
                'into PricingReport with the current pastetype.
                Excel2.Sheets("PricingReport").Range(sArea).PasteSpecial(pastetype)

            Next

            Excel2.Application.DisplayAlerts = True

            sArea = Nothing

            ExportSoftCopy = True
        Catch ex As Exception
            Err_Message = ex.Message
        End Try

    End Function

#Region "Control"
    ''' <summary>
    ''' Attached to CmbFundGrp in the constructor rather than through Handles. The ellipsis button
    ''' loads the list and opens it, Delete clears the value and Plus does nothing; sender is used
    ''' late-bound. Exceptions go to the "PresentationPolicy" exception policy and are rethrown only
    ''' when it returns True.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Try

            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.EditValue = ""
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Chooses what to load by the upper-cased control name; only CMBFUNDGRP is recognised, loading
    ''' the "FUNDSDF" list with v_sKey passed through, and any other name does nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Dim v_sControlName As String

        Try
            v_sControlName = UCase(v_ObjCmb.Name)

            Select Case v_sControlName
                Case "CMBFUNDGRP" : ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Fires when the user types a value that is not in the list: the list is reloaded with the
    ''' typed text as the key and reopened. Empty text is skipped, since Nothing compares equal to
    ''' "".
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' InitializeComponent runs first because every later line touches designer-created controls.
    ''' Default dates come from the service: the current business date for the excel and price
    ''' dates, and GetBoBizDate(0, -1) for the last valuation date; the fund group starts empty.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        AddHandler Me.CmbFundGrp.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler Me.CmbFundGrp.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        dtpExcelDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        dtpLastValDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, -1)
        Me.dtpPriceValDate.DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        Me.CmbFundGrp.SetMyValue("")
    End Sub

    ''' <summary>
    ''' Labels and tooltips come from MYLanguage, except the first support button, whose literal
    ''' caption matches the fallback in ResetSupportExportButton and is captured by
    ''' EnsureSupportExportButtonText on the first submission.
    ''' </summary>
    Private Sub ApplyUIText()
        Me.lblLastvaldate.Text = MYLanguage.Lbl_LastValueDate
        Me.LblExcelDate.Text = MYLanguage.Lbl_Date
        Me.lblFundCode.Text = MYLanguage.Lbl_FundCode
        Me.lblValDate.Text = MYLanguage.Lbl_PriceValueDate
        Me.lblExcludeFund.Text = MYLanguage.Lbl_ExcludeFund
        Me.btnExportSup.Text = "Export Support 1"
        Me.BtnExport2.Text = MYLanguage.Btn_ExportSupport2
        Me.btnExpBloomberg.Text = MYLanguage.Btn_ExportReport
        Me.XtraTabPage1.Text = MYLanguage.Btn_ExportReport
        Me.XtraTabPage2.Text = MYLanguage.Hdr_ExportBloombergReport
        Me.grpBloombergRpt.Text = MYLanguage.Hdr_BloombergPricingReport

        Me.CmbFundGrp.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TransactionCode, MYLanguage.Stc_TranCode)
        Me.btnExpBloomberg.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Btn_ExportReport, MYLanguage.Stc_ExportToExcel)
        Me.BtnExport2.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Btn_ExportSupport2, MYLanguage.Stc_ExportToExcel)
        Me.btnExportSup.SuperTip = ModClientUtility.GetSuperTips("Export Support 1", MYLanguage.Stc_ExportToExcel)
    End Sub

    Private Sub XtraTabPage1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles XtraTabPage1.Paint

    End Sub

    Private Sub dtpPriceValDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpPriceValDate.EditValueChanged

    End Sub
End Class
