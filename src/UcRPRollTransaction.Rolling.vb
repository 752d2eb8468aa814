' Runs a chain of server-side roll, valuation and upload jobs from this control, one job per call
' to Roll, picked by an integer index. Roll reads the dates, fund group or fund code and stock
' code from the form's editors, writes an audit entry, calls the matching ProcessingService
' method, and lists any returned warnings and a completion line in ListWarning. It then removes
' the matching pending-roll entry and refreshes the pending count. Next it takes the next index
' off the pipe-delimited sAddProcess field and calls itself again, until the queue is empty.
' BtnRolling_Click checks the date range against a configured threshold, fills sAddProcess from
' GetAddProcess and hands the current iRollIndex to RollValidate.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraSplashScreen
Imports ObreRo.MainMdl
Imports FendarenServiceRef

Partial Class UcRPRollTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' r_sMsg receives the completion text for the job that ran, and recursive calls pass a literal
    ''' "" for it. v_bFund selects the filter: when it is False, cases 0, 4 and 5 use cmbFundGroup
    ''' and pass True as their last service argument; when it is True, they use cmbFundCode and pass
    ''' False.
    ''' </summary>
    Private Sub Roll(ByVal v_iRollIndex As Int32, ByRef r_sMsg As String, Optional ByVal v_bFund As Boolean = False)
        Try
            ' sMsgBox is passed to the services of several cases and read after the Select to fill
            ' ListWarning, so it starts empty for every job.
            Dim sMsgBox As String = ""

            ' The button stays disabled for the whole chain of recursive calls and is turned back
            ' on only when the queue runs out or an exception is caught.
            BtnRolling.Enabled = False

            ' Every case follows the same steps: it sets the wait-form caption, writes an audit
            ' entry, calls one service method and sets r_sMsg. An index with no matching case runs
            ' nothing, but the rest of the method still executes and appends r_sMsg unchanged.
            Select Case v_iRollIndex
                Case 0
                    SetWaitFormText("Trial Balance")

                    ' IIf evaluates both of its branches, so cmbFundGroup and cmbFundCode must
                    ' both hold a non-Nothing EditValue here whatever v_bFund is. Otherwise
                    ' ToString throws and control goes to the Catch.
                    RollingAuditLog("Trial Balance", IIf(Not v_bFund, cmbFundGroup.EditValue.ToString(), cmbFundCode.EditValue.ToString()))


                    FendarenServices.ProcessingService.RollTrialBalance(dtpStartdate.DateTime, IIf(Not v_bFund, cmbFundGroup.EditValue.ToString(), cmbFundCode.EditValue.ToString()), IIf(Not v_bFund, True, False))
                    r_sMsg = "Roll Trial Balance Completed."

                Case 1
                    SetWaitFormText("Equity Transaction")

                    RollingAuditLog("Equity Transaction", cmbFundGroup.EditValue.ToString())

                    ' Transaction rolls take only the start date. The group and stock filters go
                    ' through CheckAll with "%%" as the second argument, the same literal that
                    ' some cases pass directly as a filter.
                    FendarenServices.ProcessingService.RollEQT(dtpStartdate.DateTime, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"), True, sMsgBox)
                    r_sMsg = "Roll Equity Transaction Completed."

                Case 2
                    SetWaitFormText("Bond Transaction")

                    RollingAuditLog("Bond Transaction", cmbFundGroup.EditValue.ToString())

                    FendarenServices.ProcessingService.RollBondService(dtpStartdate.DateTime, sMsgBox, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"), Nothing, False)
                    r_sMsg = "Roll Bond Transaction Completed."


                Case 3
                    SetWaitFormText("Cash Transaction")

                    RollingAuditLog("Cash Transaction", cmbFundGroup.EditValue.ToString())

                    FendarenServices.ProcessingService.RollCSHNew(dtpStartdate.DateTime, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"), sMsgBox, False)
                    r_sMsg = "Roll Cash Transaction Completed."

                Case 4
                    SetWaitFormText("NAV")

                    RollingAuditLog("NAV", IIf(Not v_bFund, cmbFundGroup.EditValue.ToString(), cmbFundCode.EditValue.ToString()))

                    FendarenServices.ProcessingService.RollNAV(0, dtpStartdate.DateTime, IIf(Not v_bFund, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbFundCode, "%%")), "", "", IIf(Not v_bFund, True, False))
                    r_sMsg = "Roll NAV Completed."

                Case 5

                    SetWaitFormText("Gains")

                    RollingAuditLog("Gains", IIf(Not v_bFund, cmbFundGroup.EditValue.ToString(), cmbFundCode.EditValue.ToString()))

                    FendarenServices.ProcessingService.RollGains(dtpStartdate.DateTime, dtpEndDate.DateTime, "", IIf(Not v_bFund, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbFundCode, "%%")), CheckAll(cmbStockCode, "%%"), IIf(Not v_bFund, True, False))
                    r_sMsg = "Roll Gains Completed."

                Case 6
                    SetWaitFormText("Bond Valuation")

                    RollingAuditLog("Bond Valuation", cmbFundGroup.EditValue.ToString())

                    ' The valuation cases (6 to 9, 19 to 21, 28, 35) all pass the stock-cycle
                    ' combo index, the constant 2, the start and end dates, sMsgBox, and then the
                    ' fund and stock filters. Only bond valuation also passes bChkAccInt.
                    FendarenServices.ProcessingService.BondRevaluation(cboStockCycle.SelectedIndex, 2, dtpStartdate.DateTime, dtpEndDate.DateTime, sMsgBox, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"), bChkAccInt)
                    r_sMsg = "Roll Bond Valuation Completed."

                Case 7
                    SetWaitFormText("Cash Valuation")

                    RollingAuditLog("Cash Valuation", cmbFundGroup.EditValue.ToString())

                    FendarenServices.ProcessingService.CSHRevaluation(cboStockCycle.SelectedIndex, 2, dtpStartdate.DateTime, dtpEndDate.DateTime, sMsgBox, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"))
                    r_sMsg = "Roll Cash Valuation Completed."

                Case 8
                    SetWaitFormText("Equity Valuation")

                    RollingAuditLog("Equity Valuation", cmbFundGroup.EditValue.ToString())

                    FendarenServices.ProcessingService.EQTRevaluation(cboStockCycle.SelectedIndex, 2, dtpStartdate.DateTime, dtpEndDate.DateTime, sMsgBox, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"))
                    r_sMsg = "Roll Equity Valuation Completed."


                Case 9
                    SetWaitFormText("Derivative Valuation")

                    RollingAuditLog("Derivative Valuation", cmbFundGroup.EditValue.ToString())

                    FendarenServices.ProcessingService.DEVRevaluation(cboStockCycle.SelectedIndex, 2, dtpStartdate.DateTime, dtpEndDate.DateTime, sMsgBox, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"))
                    r_sMsg = "Roll Derivative Valuation Completed."

                Case 10
                    SetWaitFormText("Bid Price Valuation")

                    RollingAuditLog("Bid Price Valuation", cmbFundCode.EditValue.ToString())

                    ' The start date is passed for both date arguments, so dtpEndDate has no
                    ' effect on this job. The filter is the fund code rather than the group, and
                    ' the last argument is a fixed "%%".
                    FendarenServices.ProcessingService.BidRevaluation(cboStockCycle.SelectedIndex, 2, dtpStartdate.DateTime, dtpStartdate.DateTime, CheckAll(cmbFundCode, "%%"), "%%")
                    r_sMsg = "Roll Bid Price Valuation Completed."

                Case 11
                    SetWaitFormText("Derivatives Transaction")

                    RollingAuditLog("Derivatives Transaction", cmbFundGroup.EditValue.ToString())

                    ' Unlike the other cases, this one passes the editor's EditValue object
                    ' instead of its DateTime property, so the conversion happens at the call.
                    FendarenServices.ProcessingService.RollDerivative(dtpStartdate.EditValue, sMsgBox, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"), Nothing)
                    r_sMsg = "Roll Derivatives Completed."

                Case 12

                    SetWaitFormText("Adhoc Price Upload")

                    RollingAuditLog("Adhoc Price Upload", "")

                    ' The ad hoc upload cases (12 to 15 and 24 to 26) take no fund or stock
                    ' filter, and their audit entries record an empty fund value.
                    FendarenServices.ProcessingService.AdhocPriceUpload(0, "", "", dtpStartdate.DateTime)
                    r_sMsg = "Adhoc Price Upload Completed."


                Case 13

                    SetWaitFormText("Update Beta")

                    RollingAuditLog("Adhoc Beta Upload", "")

                    FendarenServices.ProcessingService.UpdateBetaXls("", "")
                    r_sMsg = "Update Beta Completed."


                Case 14
                    SetWaitFormText("Adhoc Upload Index")

                    RollingAuditLog("Adhoc Upload Index", "")

                    FendarenServices.ProcessingService.AdhocUploadIndex("", "")

                    r_sMsg = "Adhoc Upload Index Completed."

                Case 15
                    SetWaitFormText("Update Issuer Size")

                    RollingAuditLog("Adhoc Update Issuer Size", "")

                    FendarenServices.ProcessingService.UpdateIssuerSizeXls("", "")
                    r_sMsg = "Update Issuer Size Completed."

                Case 16
                    SetWaitFormText("Linked Note")

                    RollingAuditLog("Linked Note", cmbFundGroup.EditValue.ToString())

                    FendarenServices.ProcessingService.RollLNK(dtpStartdate.DateTime, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"), sMsgBox)
                    r_sMsg = "Roll Linked Note Completed."


                Case 17
                    SetWaitFormText("Swap")

                    RollingAuditLog("Swap", cmbFundGroup.EditValue.ToString())

                    FendarenServices.ProcessingService.RollIRS(dtpStartdate.DateTime, sMsgBox, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"), "%%")
                    r_sMsg = "Roll Swap Completed."

                Case 18
                    SetWaitFormText("Currency Forward")

                    RollingAuditLog("Currency Forward", cmbFundGroup.EditValue.ToString())

                    FendarenServices.ProcessingService.RollFWD(dtpStartdate.DateTime, sMsgBox, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"), "%%")
                    r_sMsg = "Roll Currency Forward Completed."


                Case 19
                    SetWaitFormText("Currency Forward Valuation")

                    RollingAuditLog("Currency Forward Valuation", cmbFundGroup.EditValue.ToString())

                    FendarenServices.ProcessingService.FWDRevaluation(cboStockCycle.SelectedIndex, 2, dtpStartdate.DateTime, dtpEndDate.DateTime, sMsgBox, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"))
                    r_sMsg = "Currency Forward Valuation Completed."

                Case 20
                    SetWaitFormText("Linked Note Valuation")

                    RollingAuditLog("Linked Note Valuation", cmbFundGroup.EditValue.ToString())

                    FendarenServices.ProcessingService.DCIRevaluation(cboStockCycle.SelectedIndex, 2, dtpStartdate.DateTime, dtpEndDate.DateTime, sMsgBox, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"))
                    r_sMsg = "Linked Note Valuation Completed."

                Case 21
                    SetWaitFormText("Swap Valuation")

                    RollingAuditLog("Swap Valuation", cmbFundGroup.EditValue.ToString())

                    FendarenServices.ProcessingService.IRSRevaluation(cboStockCycle.SelectedIndex, 2, dtpStartdate.DateTime, dtpEndDate.DateTime, sMsgBox, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"))
                    r_sMsg = "Swap Valuation Completed."

                Case 22

                    SetWaitFormText("Equity Expenses")

                    RollingAuditLog("Equity Expenses", cmbFundCode.EditValue.ToString())
                    ' Here the fund code is passed as a raw CType string without CheckAll,
                    ' together with the selected indexes of the two expense flag combos.
                    FendarenServices.ProcessingService.RollEQTExpenses(dtpStartdate.DateTime, dtpEndDate.DateTime, CType(cmbFundCode.EditValue, String), "%%", cboExpFlag.SelectedIndex, cboGSTExpFlag.SelectedIndex)
                    r_sMsg = "Roll Equity Expenses Completed."


                Case 23

                    SetWaitFormText("Change Account Type")

                    RollingAuditLog("Change Asset Account Type", cmbFundCode.EditValue.ToString())
                    ' The raw stock code, the chosen asset account type and the current user's
                    ' U_ID go to the service. The completion text asks the user to roll Trial
                    ' Balance, but nothing here queues that roll.
                    FendarenServices.ProcessingService.UpdateAssetCode(cmbStockCode.EditValue.ToString(), dtpStartdate.DateTime, dtpEndDate.DateTime, CheckAll(cmbFundCode, "%%"), cmbAssetAccType.EditValue.ToString(), SecurityManager.CurrentUser.U_ID)
                    r_sMsg = "Change Asset Account Type completed. Please roll Trial Balance."


                Case 24

                    SetWaitFormText("Adhoc Upload PMB Price")

                    RollingAuditLog("Adhoc Upload PMB Price", "")

                    FendarenServices.ProcessingService.UploadPriceDP(0, dtpStartdate.DateTime, "", "")
                    r_sMsg = "Adhoc Upload Price DP Completed."


                Case 25

                    SetWaitFormText("Adhoc Upload SCB Price")

                    RollingAuditLog("Adhoc Upload SCB Price", "")

                    FendarenServices.ProcessingService.UploadPriceSCBVCAMTranProc(dtpStartdate.DateTime, "", "")
                    r_sMsg = "Adhoc Upload SCB Price Completed."


                Case 26

                    SetWaitFormText("Adhoc Upload SCB Currency Rate")

                    RollingAuditLog("Adhoc Upload SCB Currency Rate", "")

                    FendarenServices.ProcessingService.UploadCcySCBVCAMTranProc(dtpStartdate.DateTime, "", "")
                    r_sMsg = "Adhoc Upload SCB Currency Rate Completed."


                Case 27
                    SetWaitFormText("SBL")

                    RollingAuditLog("SBL", cmbFundCode.EditValue.ToString())

                    FendarenServices.ProcessingService.RollSBL(dtpStartdate.DateTime, CheckAll(cmbFundCode, "%%"), CheckAll(cmbStockCode, "%%"), True, sMsgBox)
                    r_sMsg = "Roll SBL Completed."

                    'Roll SBL Valuation
                Case 28
                    SetWaitFormText("SBL Valuation")

                    RollingAuditLog("SBL Valuation", cmbFundCode.EditValue.ToString())

                    FendarenServices.ProcessingService.SblRevaluation(cboStockCycle.SelectedIndex, 2, dtpStartdate.DateTime, dtpEndDate.DateTime, sMsgBox, CheckAll(cmbFundCode, "%%"), CheckAll(cmbStockCode, "%%"))
                    r_sMsg = "SBL Valuation Completed."

                Case 29
                    SetWaitFormText("Cash FX Average Cost")

                    RollingAuditLog("Cash FX Average Cost", cmbFundCode.EditValue.ToString())

                    ' As with equity expenses, the fund code is passed as a raw string rather than
                    ' through CheckAll.
                    FendarenServices.ProcessingService.RollCashFXAvgCost(dtpStartdate.DateTime, CType(cmbFundCode.EditValue, String), sMsgBox)
                    r_sMsg = "Roll Cash FX Average Cost Completed."

                Case 30
                    SetWaitFormText("Update Rating Bond Web")

                    RollingAuditLog("Update Rating Bond Web", cmbFundCode.EditValue.ToString())

                    ' The audit entry records the fund code, but the service call itself receives
                    ' only empty strings.
                    FendarenServices.ProcessingService.UpdateRatingBondWeb("", "")
                    r_sMsg = "Roll Update Rating Bond Web Completed."

                Case 31
                    SetWaitFormText("Exchange")

                    RollingAuditLog("Roll Exchange", cmbFundCode.EditValue.ToString())

                    FendarenServices.ProcessingService.RollExchange(dtpStartdate.DateTime, dtpEndDate.DateTime, CheckAll(cmbFundCode, "%%"))
                    r_sMsg = "Roll Exchange Completed."

                Case 32
                    SetWaitFormText("Csh Diminution")

                    RollingAuditLog("Cash Diminution", cmbFundCode.EditValue.ToString())

                    FendarenServices.ProcessingService.CSHReDiminution(cboStockCycle.SelectedIndex, 2, dtpStartdate.DateTime, dtpEndDate.DateTime, CheckAll(cmbFundCode, "%%"), CheckAll(cmbStockCode, "%%"))
                    r_sMsg = "Roll Cash Diminution Done."

                Case 33
                    SetWaitFormText("Bnd Diminution")

                    RollingAuditLog("Bond Diminution", cmbFundCode.EditValue.ToString())

                    FendarenServices.ProcessingService.BondReDiminution(cboStockCycle.SelectedIndex, 2, dtpStartdate.DateTime, dtpEndDate.DateTime, CheckAll(cmbFundCode, "%%"), CheckAll(cmbStockCode, "%%"), bChkAccInt)
                    r_sMsg = "Roll Bond Diminution Done."

                Case 34
                    SetWaitFormText("UTF")

                    RollingAuditLog("Roll UTF", cmbFundGroup.EditValue.ToString())

                    FendarenServices.ProcessingService.RollUTF(dtpStartdate.DateTime, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"), sMsgBox, False)
                    r_sMsg = "Roll UTF Done."

                Case 35
                    SetWaitFormText("UTF Valuation")

                    RollingAuditLog("UTF Valuation", cmbFundGroup.EditValue.ToString())

                    FendarenServices.ProcessingService.UTFRevaluation(cboStockCycle.SelectedIndex, 2, dtpStartdate.DateTime, dtpEndDate.DateTime, sMsgBox, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbStockCode, "%%"))
                    r_sMsg = "UTF Valuation Completed."


            End Select

            ' Warning text is listed only for the indexes named below. Case 6 splits on carriage
            ' return and keeps any line feeds in the pieces, while the other listed cases strip
            ' both. For example, "A" & vbCrLf & "B" gives "A" and a line-feed-prefixed "B" under
            ' case 6, but "A" and "B" elsewhere.
            If Not IsNothing(sMsgBox) Then
                If sMsgBox.Length > 0 Then
                    Select Case v_iRollIndex
                        Case 6
                            For Each stmp As String In sMsgBox.Split(Chr(13))
                                If stmp.Trim.Length > 0 Then
                                    ListWarning.Items.Add(stmp)
                                    ' Moving the selection to the last item keeps the newest
                                    ' message scrolled into view; the same idiom follows every Add
                                    ' in this file.
                                    ListWarning.SelectedIndex = ListWarning.Items.Count - 1
                                End If
                            Next
                        Case 2, 7, 3, 8, 9, 17, 18, 19, 20, 16, 21, 28, 29, 11, 1, 27
                            For Each stmp As String In sMsgBox.Split(Chr(13))
                                Dim s As String = stmp.Replace(Chr(13), "").Replace(Chr(10), "")
                                If s.Trim.Length > 0 Then
                                    ListWarning.Items.Add(s)
                                    ListWarning.SelectedIndex = ListWarning.Items.Count - 1
                                End If
                            Next
                    End Select
                End If
            End If
            ' The completion line is always added after any warnings for the same job, so it marks
            ' the end of that job's block in the list.
            ListWarning.Items.Add(r_sMsg)
            ListWarning.SelectedIndex = ListWarning.Items.Count - 1

            ' The pending entry is keyed by roll index, fund filter, stock filter and the date
            ' part of the start date. The fund key is the group only for a group-mode trial
            ' balance (index 0 with v_bFund False); every other job uses the fund code. The final
            ' flag is True only in that same case and only when the group is not "ALL".
            FendarenServices.SDFSystemService.DeleteBoAAARollPendingListByKeyStartDate(v_iRollIndex, IIf(v_iRollIndex = 0 And Not v_bFund, CheckAll(cmbFundGroup, "%%"), CheckAll(cmbFundCode, "%%")), CheckAll(cmbStockCode, "%%"), dtpStartdate.DateTime.Date, v_iRollIndex = 0 And Not v_bFund And cmbFundGroup.EditValue <> "ALL")
            Call LoadPendingRollList()

            ' sAddProcess is the queue of remaining job indexes, pipe-delimited with the next one
            ' first. For "6|7|8", sList becomes {"6","7","8"}, the field is rewritten to "7|8",
            ' and Roll(6) runs next. An empty field splits to {""}, which ends the chain.
            Dim sList As String() = sAddProcess.Split("|")

            sAddProcess = ""
            ' The loop starts at 1 to drop the head element and joins the rest back with "|". When
            ' only one element was left, the field becomes "".
            For i = 1 To sList.Count - 1
                If sAddProcess = "" Then
                    sAddProcess = sList(i)
                Else
                    sAddProcess = sAddProcess & "|" & sList(i)
                End If
            Next


            If sList.Count > 0 And sList(0) <> "" Then
                ' Fund mode is sticky: once v_bFund is True, every later job in the chain runs
                ' with it. Indexes 22, 23, 29 and 31 also switch the following jobs to fund mode,
                ' so a queue of 22 then 4 runs NAV filtered by fund code.
                If v_iRollIndex = 22 Or v_iRollIndex = 23 Or v_iRollIndex = 29 Or v_iRollIndex = 31 Or v_bFund Then
                    ' Each queued job adds a nested call. An exception that a nested call's Catch
                    ' rethrows passes through the Catch of every enclosing Roll, each of which
                    ' adds the message to ListWarning again.
                    Roll(CInt(sList(0)), "", True)
                Else
                    Roll(CInt(sList(0)), "", False)
                End If
            Else
                ' This is reached only when the queue is empty. It restores the button, closes the
                ' splash wait form and shows the final confirmation once for the whole chain.
                BtnRolling.Enabled = True
                SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show("Rolling Process Completed", MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' On failure, the jobs still queued stay in sAddProcess without running, and the next
            ' click overwrites the field. The button is re-enabled and the message is listed
            ' before the exception policy decides whether to rethrow.
            BtnRolling.Enabled = True

            ListWarning.Items.Add(ex.Message)
            ListWarning.SelectedIndex = ListWarning.Items.Count - 1

            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub LoadPendingRollList()
        Try
            ' The server's pending-item count is concatenated straight into the button caption,
            ' and any failure is routed through the same exception policy.
            BtnPendingRollList.Text = FendarenServices.SDFSystemService.GetBoAAARollPendingListCount() & " Pending Rolling Item(s)"
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub BtnRolling_Click(sender As Object, e As EventArgs) Handles BtnRolling.Click
        Try
            ' Clearing the list here means it shows only the messages from the run this click
            ' starts.
            ListWarning.Items.Clear()


            ' Verify the date range before proceeding
            Dim thresholdDays As Integer = CInt(FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "RollTranDateDiffThreshold", ""))
            Dim startDate As Date = dtpStartdate.EditValue
            Dim endDate As Date = dtpEndDate.EditValue
            ' DateDiff with DateInterval.Day counts day boundaries from start to end, so a start
            ' on day 1 and an end on day 11 give 10. The threshold is read from settings with
            ' CInt, so a non-numeric setting throws into the Catch.
            Dim daysDifference As Integer = DateDiff(DateInterval.Day, startDate, endDate)

            ' The comparison is strictly greater, so a difference equal to the threshold passes
            ' silently. An end date before the start date gives a negative difference and never
            ' prompts.
            If daysDifference > thresholdDays Then
                ' Displays a simple warning message whether to proceed
                Dim warningMessage As String = $"The selected Start Date is more than {thresholdDays} days earlier than End Date. " &
                                           "Processing may take longer." & vbCrLf & vbCrLf & "Do you want to continue?"
                ' Cancel is the default button, so pressing Enter stops the run. Returning here
                ' happens before sAddProcess is refilled, so nothing is queued and the button was
                ' never disabled.
                If MessageBox.Show(warningMessage, "Date Range Too Large", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Cancel Then

                    Return

                End If
            End If
            'End of date range check

            sAddProcess = GetAddProcess()
            ' sAddProcess is filled just before this call and becomes the queue that Roll
            ' consumes. The click handler itself starts no job directly and passes only the
            ' iRollIndex field to RollValidate.
            RollValidate(iRollIndex)

        Catch ex As Exception
            ' The click handler routes errors through the same "PresentationPolicy" as the rest of
            ' the file, so an unhandled error can surface from the click event when the policy
            ' asks for a rethrow.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
