' Fills the capital withdrawal grid from the capital service and opens the withdrawal process
' dialog for a chosen batch. Both loaders fetch withdrawal rows for a batch, rebuild dtCapital
' through CreateTemporaryTable and copy each service row into it. Along the way they translate
' status codes into display text and, for FULL withdrawals, replace the amount with the fund's
' summed account-movement balances for the dtBoBizDateCycle2 date. The grid is bound only after
' every row is built, and input controls and column visibility are then adjusted. The button
' handlers pass cmbEnquiryBatch's text into a modal FormCYDATRAWithdrawalProcess and clear the
' grid afterwards, or load all "S" rows through LoadGrid.
Imports FendarenServiceRef.RS_RadarPortFolio
Imports FendarenServiceRef.RS_CapitalService
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns


Partial Public Class UCRPIPAMWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Rebuilds the grid for one batch, or for all batches when "ALL" is passed, with every row
    ''' pre-ticked in the Select column. If the service returns no rows, or anything throws, the
    ''' grid stays unbound and the input controls keep their current enabled state.
    ''' </summary>
    Sub LoadGridProcess(ByVal qBatchID As String)
        Try

            ' Unbinding first means a failed or empty load leaves an empty grid rather than the
            ' previous batch's rows.
            gcCapital.DataSource = Nothing

            ' The service receives "%%" in place of the "ALL" choice. Any other value, including
            ' an empty string, is passed through unchanged.
            If qBatchID = "ALL" Then
                qBatchID = "%%"
            End If

            Dim dtdbProfile As DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable = FendarenServiceRef.FendarenServices.CapitalService.GetCYDATRAWithdrawalByBatchIDToProcess(qBatchID)

            If dtdbProfile.Rows.Count > 0 Then

                Dim drNew As DataRow

                gcCapital.DataSource = Nothing
                ' dtCapital is prepared here, before NewRow is called. NewRow builds rows from the
                ' columns of whatever table CreateTemporaryTable leaves behind, so the column
                ' names used below must exist there.
                Call CreateTemporaryTable()

                For j = 0 To dtdbProfile.Rows.Count - 1 Step 1

                    drNew = dtCapital.NewRow

                    drNew(dtCapital.Columns("Select")) = True
                    drNew(dtCapital.Columns("qFundCode")) = dtdbProfile(j).qFundCode
                    ' One description lookup per row, so a batch of n withdrawals makes n extra
                    ' service calls.
                    drNew(dtCapital.Columns("FundName")) = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("FundDesc", "aaAAAFundSdf", "qFundCode", dtdbProfile(j).qFundCode, "")
                    drNew(dtCapital.Columns("NotificationDate")) = dtdbProfile(j).NotificationDate
                    ' A GenFeeDate of 1-1-3000 means the row falls back to its own ProcessDate.
                    ' Any other GenFeeDate is shown in the ProcessDate column instead.
                    If dtdbProfile(j).GenFeeDate <> "1-1-3000" Then
                        drNew(dtCapital.Columns("ProcessDate")) = dtdbProfile(j).GenFeeDate
                    Else
                        drNew(dtCapital.Columns("ProcessDate")) = dtdbProfile(j).ProcessDate
                    End If
                    drNew(dtCapital.Columns("Amount")) = dtdbProfile(j).GrossProceed
                    drNew(dtCapital.Columns("Type")) = dtdbProfile(j).Type
                    drNew(dtCapital.Columns("Remark")) = dtdbProfile(j).Remarks
                    ' Both C1 and C show as "Request Rejected". A code outside this list leaves
                    ' Status at the new row's default, so the row still appears with a blank or
                    ' default status.
                    If dtdbProfile(j).Status = "W" Then
                        drNew(dtCapital.Columns("Status")) = "Waiting Approval"
                    ElseIf dtdbProfile(j).Status = "C1" Then
                        drNew(dtCapital.Columns("Status")) = "Request Rejected"
                    ElseIf dtdbProfile(j).Status = "P" Then
                        drNew(dtCapital.Columns("Status")) = "Waiting Stock Sold Off"
                    ElseIf dtdbProfile(j).Status = "S" Then
                        drNew(dtCapital.Columns("Status")) = "Stock Sold Off"
                    ElseIf dtdbProfile(j).Status = "F" Then
                        drNew(dtCapital.Columns("Status")) = "Gen Fee Done"
                    ElseIf dtdbProfile(j).Status = "A" Then
                        drNew(dtCapital.Columns("Status")) = "Waiting Final Upload"
                    ElseIf dtdbProfile(j).Status = "C" Then
                        drNew(dtCapital.Columns("Status")) = "Request Rejected"
                    ElseIf dtdbProfile(j).Status = "U" Then
                        drNew(dtCapital.Columns("Status")) = "Transaction Uploaded"
                    ElseIf dtdbProfile(j).Status = "T" Then
                        drNew(dtCapital.Columns("Status")) = "Completed"

                    End If
                    drNew(dtCapital.Columns("qTempTrnID")) = dtdbProfile(j).qTempTrnID
                    drNew(dtCapital.Columns("qBatchID")) = dtdbProfile(j).qBatchID
                    drNew(dtCapital.Columns("ExpMngFee")) = dtdbProfile(j).ExpMngFee
                    drNew(dtCapital.Columns("ExpCustFee")) = dtdbProfile(j).ExpCustFee
                    drNew(dtCapital.Columns("ExpPerformanceFee")) = dtdbProfile(j).ExpPerformanceFee
                    drNew(dtCapital.Columns("ExpBankCharges")) = dtdbProfile(j).ExpBankCharges
                    drNew(dtCapital.Columns("ReportDateOne")) = dtdbProfile(j).ReportDateOne
                    drNew(dtCapital.Columns("ReportDateTwo")) = dtdbProfile(j).ReportDateTwo
                    drNew(dtCapital.Columns("ChequeNo")) = dtdbProfile(j).ChequeNo
                    drNew(dtCapital.Columns("ChequeDate")) = dtdbProfile(j).ChequeDate
                    drNew(dtCapital.Columns("ExpMaintenanceFee")) = dtdbProfile(j).ExpMaintenanceFee
                    drNew(dtCapital.Columns("ExpWrapFee")) = dtdbProfile(j).ExpWrapFee
                    drNew(dtCapital.Columns("SettCurr")) = dtdbProfile(j).SettCurr
                    drNew(dtCapital.Columns("PayCurr")) = dtdbProfile(j).PayCurr
                    drNew(dtCapital.Columns("Inactive")) = dtdbProfile(j).Inactive

                    ' For FULL withdrawals the service's GrossProceed set above is discarded.
                    ' Amount is recomputed from the fund's account movement, whatever the row's
                    ' status.
                    If dtdbProfile(j).Type = "FULL" Then

                        Dim qTovAmtMaster As Double = 0

                        Dim dtbMToverAccMvmt As New DsProGenBo.sp_AccountMovementDataTable
                        ' The same date is used as both bounds, and the same fund code as both
                        ' ends of the fund range. The call therefore covers one fund on one
                        ' business date.
                        dtbMToverAccMvmt = FendarenServiceRef.FendarenServices.RadarPortFolioService.AccountMovement(dtBoBizDateCycle2, dtBoBizDateCycle2, dtdbProfile(j).qFundCode, dtdbProfile(j).qFundCode, g_CurrentCompanyID)
                        For Each drM As DataRow In dtbMToverAccMvmt.Rows
                            ' Keeps only the last six characters of the GL code. A code shorter
                            ' than six characters makes Remove get a negative count and throw,
                            ' which ends the whole load in the Catch below.
                            Dim GLCode = drM("GLCode").ToString.Remove(0, drM("GLCode").ToString.Length - 6)
                            ' For company "IP", every GL ending in a 2-, 3- or 5-prefixed
                            ' six-digit code is summed, with no currency check. For example,
                            ' balances of 100 on ...200100, 50 on ...301000 and 30 on ...400000
                            ' give 150.
                            If dtCompanyID = "IP" Then
                                If GLCode.StartsWith("2") OrElse GLCode.StartsWith("3") OrElse GLCode.StartsWith("5") Then
                                    qTovAmtMaster = qTovAmtMaster + drM("EndBal")
                                End If
                            Else
                                If GLCode.StartsWith("5") Then
                                    ' Other companies only sum 5-prefixed codes whose second
                                    ' dash-separated segment starts with the settlement currency.
                                    ' For example, "X-USD1-500100" yields "USD" and is counted
                                    ' when SettCurr is "USD". A code with no dash, or with a
                                    ' second segment under three characters, throws here.
                                    If drM("GLCode").ToString.Split("-")(1).Substring(0, 3) = dtdbProfile(j).SettCurr Then
                                        qTovAmtMaster = qTovAmtMaster + drM("EndBal")
                                    End If
                                End If
                                ' Codes containing 000-299000 are also added, under the same
                                ' settlement-currency test on the second segment.
                                If drM("GLCode").ToString.Contains("000-299000") Then
                                    If drM("GLCode").ToString.Split("-")(1).Substring(0, 3) = dtdbProfile(j).SettCurr Then
                                        qTovAmtMaster = qTovAmtMaster + drM("EndBal")
                                    End If
                                End If
                            End If
                        Next

                        ' An empty movement result leaves the total at 0, so a FULL row then shows
                        ' an amount of zero rather than GrossProceed.
                        drNew(dtCapital.Columns("Amount")) = qTovAmtMaster

                    End If

                    dtCapital.Rows.Add(drNew)

                Next

                ' Binding happens once, after all rows are added, so the grid does not refresh per
                ' row.
                gcCapital.DataSource = dtCapital
                gvCapital.BestFitColumns()

                ' The entry controls and batch upload button are enabled only after a non-empty
                ' load.
                cmbFundCode.Enabled = True
                dtpNotificationDate.Enabled = True
                txtAmount.Enabled = True
                rgType.Enabled = True
                txtRemark.Enabled = True
                btnToGrid.Enabled = True
                btnBatchUpload.Enabled = True
                ' Select is forced to the first visible position so the pre-ticked checkboxes lead
                ' each row.
                gvSelect.Visible = True
                gvSelect.VisibleIndex = 0

                ' Batch ID, report dates and cheque columns are hidden in this view even though
                ' the rows carry those values.
                gvqBatchID.Visible = False
                gvReportDateOne.Visible = False
                gvReportDateTwo.Visible = False
                gvChequeDate.Visible = False
                gvChequeNo.Visible = False

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Loads one batch for editing, with its rows ticked, then appends every row the service
    ''' returns for batch "N/A" with status "S", unticked. Unlike LoadGridProcess, "ALL" is not
    ''' translated, and a FULL amount is recomputed only when the status is "S".
    ''' </summary>
    Sub LoadEditBatchGrid(ByVal qBatchID As String)
        Try
            gcCapital.DataSource = Nothing

            ' If this batch has no rows, nothing is appended either, because the "N/A"/"S" rows
            ' are added inside the same If. The grid then stays unbound.
            Dim dtdbProfile As DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable = FendarenServiceRef.FendarenServices.CapitalService.GetCYDATRAWithdrawalByBatchID(qBatchID)

            If dtdbProfile.Rows.Count > 0 Then

                Dim drNew As DataRow
                ' Same table preparation as in LoadGridProcess; every row below is added to
                ' Me.dtCapital.
                Call CreateTemporaryTable()

                For j = 0 To dtdbProfile.Rows.Count - 1 Step 1

                    drNew = Me.dtCapital.NewRow

                    drNew(Me.dtCapital.Columns("Select")) = True
                    drNew(Me.dtCapital.Columns("qFundCode")) = dtdbProfile(j).qFundCode
                    drNew(Me.dtCapital.Columns("FundName")) = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("FundDesc", "aaAAAFundSdf", "qFundCode", dtdbProfile(j).qFundCode, "")
                    drNew(Me.dtCapital.Columns("NotificationDate")) = dtdbProfile(j).NotificationDate
                    ' Same 1-1-3000 fallback rule as in LoadGridProcess.
                    If dtdbProfile(j).GenFeeDate <> "1-1-3000" Then
                        drNew(Me.dtCapital.Columns("ProcessDate")) = dtdbProfile(j).GenFeeDate
                    Else
                        drNew(Me.dtCapital.Columns("ProcessDate")) = dtdbProfile(j).ProcessDate
                    End If
                    drNew(Me.dtCapital.Columns("Amount")) = dtdbProfile(j).GrossProceed
                    drNew(Me.dtCapital.Columns("Type")) = dtdbProfile(j).Type
                    drNew(Me.dtCapital.Columns("Remark")) = dtdbProfile(j).Remarks
                    ' Same code-to-text mapping as in LoadGridProcess, with C1 and C both shown as
                    ' rejected and unknown codes left at the default.
                    If dtdbProfile(j).Status = "W" Then
                        drNew(Me.dtCapital.Columns("Status")) = "Waiting Approval"
                    ElseIf dtdbProfile(j).Status = "C1" Then
                        drNew(Me.dtCapital.Columns("Status")) = "Request Rejected"
                    ElseIf dtdbProfile(j).Status = "P" Then
                        drNew(Me.dtCapital.Columns("Status")) = "Waiting Stock Sold Off"
                    ElseIf dtdbProfile(j).Status = "S" Then
                        drNew(Me.dtCapital.Columns("Status")) = "Stock Sold Off"
                    ElseIf dtdbProfile(j).Status = "F" Then
                        drNew(Me.dtCapital.Columns("Status")) = "Gen Fee Done"
                    ElseIf dtdbProfile(j).Status = "A" Then
                        drNew(Me.dtCapital.Columns("Status")) = "Waiting Final Upload"
                    ElseIf dtdbProfile(j).Status = "C" Then
                        drNew(Me.dtCapital.Columns("Status")) = "Request Rejected"
                    ElseIf dtdbProfile(j).Status = "U" Then
                        drNew(Me.dtCapital.Columns("Status")) = "Transaction Uploaded"
                    ElseIf dtdbProfile(j).Status = "T" Then
                        drNew(Me.dtCapital.Columns("Status")) = "Completed"

                    End If
                    drNew(Me.dtCapital.Columns("qTempTrnID")) = dtdbProfile(j).qTempTrnID
                    drNew(Me.dtCapital.Columns("qBatchID")) = dtdbProfile(j).qBatchID
                    drNew(Me.dtCapital.Columns("ExpMngFee")) = dtdbProfile(j).ExpMngFee
                    drNew(Me.dtCapital.Columns("ExpCustFee")) = dtdbProfile(j).ExpCustFee
                    drNew(Me.dtCapital.Columns("ExpPerformanceFee")) = dtdbProfile(j).ExpPerformanceFee
                    drNew(Me.dtCapital.Columns("ExpBankCharges")) = dtdbProfile(j).ExpBankCharges
                    drNew(Me.dtCapital.Columns("ReportDateOne")) = dtdbProfile(j).ReportDateOne
                    drNew(Me.dtCapital.Columns("ReportDateTwo")) = dtdbProfile(j).ReportDateTwo
                    drNew(Me.dtCapital.Columns("ChequeNo")) = dtdbProfile(j).ChequeNo
                    drNew(Me.dtCapital.Columns("ChequeDate")) = dtdbProfile(j).ChequeDate
                    drNew(Me.dtCapital.Columns("ExpMaintenanceFee")) = dtdbProfile(j).ExpMaintenanceFee
                    drNew(Me.dtCapital.Columns("ExpWrapFee")) = dtdbProfile(j).ExpWrapFee
                    drNew(Me.dtCapital.Columns("SettCurr")) = dtdbProfile(j).SettCurr
                    drNew(Me.dtCapital.Columns("PayCurr")) = dtdbProfile(j).PayCurr
                    drNew(Me.dtCapital.Columns("Inactive")) = dtdbProfile(j).Inactive

                    ' Only FULL rows in status "S" have their amount replaced by the movement
                    ' total. FULL rows in any other status keep GrossProceed.
                    If dtdbProfile(j).Type = "FULL" AndAlso dtdbProfile(j).Status = "S" Then

                        Dim qTovAmtMaster As Double = 0

                        Dim dtbMToverAccMvmt As New DsProGenBo.sp_AccountMovementDataTable
                        ' One account-movement call per qualifying row, covering one fund on
                        ' dtBoBizDateCycle2.
                        dtbMToverAccMvmt = FendarenServiceRef.FendarenServices.RadarPortFolioService.AccountMovement(dtBoBizDateCycle2, dtBoBizDateCycle2, dtdbProfile(j).qFundCode, dtdbProfile(j).qFundCode, g_CurrentCompanyID)
                        For Each drM As DataRow In dtbMToverAccMvmt.Rows
                            ' Same last-six-characters extraction as in LoadGridProcess; codes
                            ' shorter than six characters throw into the Catch.
                            Dim GLCode = drM("GLCode").ToString.Remove(0, drM("GLCode").ToString.Length - 6)
                            ' Company "IP" sums prefixes 2, 3 and 5 without a currency check;
                            ' other companies use the settlement-currency rules below.
                            If dtCompanyID = "IP" Then
                                If GLCode.StartsWith("2") OrElse GLCode.StartsWith("3") OrElse GLCode.StartsWith("5") Then
                                    qTovAmtMaster = qTovAmtMaster + drM("EndBal")
                                End If
                            Else
                                If GLCode.StartsWith("5") Then
                                    If drM("GLCode").ToString.Split("-")(1).Substring(0, 3) = dtdbProfile(j).SettCurr Then
                                        qTovAmtMaster = qTovAmtMaster + drM("EndBal")
                                    End If
                                End If
                                ' Adds 000-299000 balances when their second dash segment starts
                                ' with SettCurr.
                                If drM("GLCode").ToString.Contains("000-299000") Then
                                    If drM("GLCode").ToString.Split("-")(1).Substring(0, 3) = dtdbProfile(j).SettCurr Then
                                        qTovAmtMaster = qTovAmtMaster + drM("EndBal")
                                    End If
                                End If
                            End If
                        Next

                        drNew(Me.dtCapital.Columns("Amount")) = qTovAmtMaster

                    End If

                    ' The local dtCapital declared below shadows the field from there to the end
                    ' of the If block. That is why this method writes through Me.dtCapital
                    ' throughout.
                    Me.dtCapital.Rows.Add(drNew)

                Next

                'all sold off
                Dim dtCapital As DsProCshFo.TmpCYDATRAWithdrawalProcessDataTable = FendarenServiceRef.FendarenServices.CapitalService.GetCYDATRAWithdrawalByBatchIDNStatus("N/A", "S")
                ' These "N/A" rows are appended after the batch's own rows. The grid therefore
                ' lists the edited batch first, then the unassigned "S" rows.
                If dtCapital.Rows.Count > 0 Then

                    For j = 0 To dtCapital.Rows.Count - 1 Step 1

                        drNew = Me.dtCapital.NewRow

                        ' Appended rows start unticked, so only the loaded batch's rows are
                        ' selected by default.
                        drNew(Me.dtCapital.Columns("Select")) = False
                        drNew(Me.dtCapital.Columns("qFundCode")) = dtCapital(j).qFundCode
                        drNew(Me.dtCapital.Columns("FundName")) = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("FundDesc", "aaAAAFundSdf", "qFundCode", dtCapital(j).qFundCode, "")
                        drNew(Me.dtCapital.Columns("NotificationDate")) = dtCapital(j).NotificationDate
                        ' Same process-date fallback for the appended rows.
                        If dtCapital(j).GenFeeDate <> "1-1-3000" Then
                            drNew(Me.dtCapital.Columns("ProcessDate")) = dtCapital(j).GenFeeDate
                        Else
                            drNew(Me.dtCapital.Columns("ProcessDate")) = dtCapital(j).ProcessDate
                        End If
                        drNew(Me.dtCapital.Columns("Amount")) = dtCapital(j).GrossProceed
                        drNew(Me.dtCapital.Columns("Type")) = dtCapital(j).Type
                        drNew(Me.dtCapital.Columns("Remark")) = dtCapital(j).Remarks
                        ' Same status mapping for the appended rows.
                        If dtCapital(j).Status = "W" Then
                            drNew(Me.dtCapital.Columns("Status")) = "Waiting Approval"
                        ElseIf dtCapital(j).Status = "C1" Then
                            drNew(Me.dtCapital.Columns("Status")) = "Request Rejected"
                        ElseIf dtCapital(j).Status = "P" Then
                            drNew(Me.dtCapital.Columns("Status")) = "Waiting Stock Sold Off"
                        ElseIf dtCapital(j).Status = "S" Then
                            drNew(Me.dtCapital.Columns("Status")) = "Stock Sold Off"
                        ElseIf dtCapital(j).Status = "F" Then
                            drNew(Me.dtCapital.Columns("Status")) = "Gen Fee Done"
                        ElseIf dtCapital(j).Status = "A" Then
                            drNew(Me.dtCapital.Columns("Status")) = "Waiting Final Upload"
                        ElseIf dtCapital(j).Status = "C" Then
                            drNew(Me.dtCapital.Columns("Status")) = "Request Rejected"
                        ElseIf dtCapital(j).Status = "U" Then
                            drNew(Me.dtCapital.Columns("Status")) = "Transaction Uploaded"
                        ElseIf dtCapital(j).Status = "T" Then
                            drNew(Me.dtCapital.Columns("Status")) = "Completed"

                        End If
                        drNew(Me.dtCapital.Columns("qTempTrnID")) = dtCapital(j).qTempTrnID
                        drNew(Me.dtCapital.Columns("qBatchID")) = dtCapital(j).qBatchID
                        drNew(Me.dtCapital.Columns("ExpMngFee")) = dtCapital(j).ExpMngFee
                        drNew(Me.dtCapital.Columns("ExpCustFee")) = dtCapital(j).ExpCustFee
                        drNew(Me.dtCapital.Columns("ExpPerformanceFee")) = dtCapital(j).ExpPerformanceFee
                        drNew(Me.dtCapital.Columns("ExpBankCharges")) = dtCapital(j).ExpBankCharges
                        drNew(Me.dtCapital.Columns("ReportDateOne")) = dtCapital(j).ReportDateOne
                        ' ChequeNo and ChequeDate are not copied for appended rows, so those
                        ' columns keep the new row's defaults.
                        drNew(Me.dtCapital.Columns("ReportDateTwo")) = dtCapital(j).ReportDateTwo

                        drNew(Me.dtCapital.Columns("ExpMaintenanceFee")) = dtCapital(j).ExpMaintenanceFee
                        drNew(Me.dtCapital.Columns("ExpWrapFee")) = dtCapital(j).ExpWrapFee
                        drNew(Me.dtCapital.Columns("SettCurr")) = dtCapital(j).SettCurr
                        drNew(Me.dtCapital.Columns("PayCurr")) = dtCapital(j).PayCurr
                        drNew(Me.dtCapital.Columns("Inactive")) = dtCapital(j).Inactive

                        ' The filter only asks for status "S", but both conditions are still
                        ' checked, so an appended row with a different status would keep
                        ' GrossProceed.
                        If dtCapital(j).Type = "FULL" AndAlso dtCapital(j).Status = "S" Then

                            Dim qTovAmtMaster As Double = 0

                            Dim dtbMToverAccMvmt As New DsProGenBo.sp_AccountMovementDataTable
                            ' Movement lookup for the appended row's own fund on
                            ' dtBoBizDateCycle2.
                            dtbMToverAccMvmt = FendarenServiceRef.FendarenServices.RadarPortFolioService.AccountMovement(dtBoBizDateCycle2, dtBoBizDateCycle2, dtCapital(j).qFundCode, dtCapital(j).qFundCode, g_CurrentCompanyID)
                            For Each drM As DataRow In dtbMToverAccMvmt.Rows
                                ' Same six-character extraction and summing rules as for the
                                ' batch's own rows.
                                Dim GLCode = drM("GLCode").ToString.Remove(0, drM("GLCode").ToString.Length - 6)
                                ' "IP" again sums prefixes 2, 3 and 5 across all currencies.
                                If dtCompanyID = "IP" Then
                                    If GLCode.StartsWith("2") OrElse GLCode.StartsWith("3") OrElse GLCode.StartsWith("5") Then
                                        qTovAmtMaster = qTovAmtMaster + drM("EndBal")
                                    End If
                                Else
                                    If GLCode.StartsWith("5") Then
                                        If drM("GLCode").ToString.Split("-")(1).Substring(0, 3) = dtCapital(j).SettCurr Then
                                            qTovAmtMaster = qTovAmtMaster + drM("EndBal")
                                        End If
                                    End If
                                    ' Same 000-299000 rule, matched against the appended row's
                                    ' SettCurr.
                                    If drM("GLCode").ToString.Contains("000-299000") Then
                                        If drM("GLCode").ToString.Split("-")(1).Substring(0, 3) = dtCapital(j).SettCurr Then
                                            qTovAmtMaster = qTovAmtMaster + drM("EndBal")
                                        End If
                                    End If
                                End If
                            Next

                            drNew(Me.dtCapital.Columns("Amount")) = qTovAmtMaster

                        End If

                        ' Added to the field table, not to the local service table it was read
                        ' from.
                        Me.dtCapital.Rows.Add(drNew)

                    Next

                End If

                ' The field table is bound; the local dtCapital from the service is never bound.
                gcCapital.DataSource = Me.dtCapital
                gvCapital.BestFitColumns()

                cmbFundCode.Enabled = True
                dtpNotificationDate.Enabled = True
                txtAmount.Enabled = True
                rgType.Enabled = True
                txtRemark.Enabled = True
                btnToGrid.Enabled = True
                btnBatchUpload.Enabled = True
                gvSelect.Visible = True
                gvSelect.VisibleIndex = 0
                ' Batch ID is shown here, at index 8, so the loaded batch's rows can be told apart
                ' from the appended "N/A" rows.
                gvqBatchID.Visible = True
                gvqBatchID.VisibleIndex = 8
                ' Report date and cheque columns stay hidden, as in LoadGridProcess.
                gvReportDateOne.Visible = False
                gvReportDateTwo.Visible = False
                gvChequeDate.Visible = False
                gvChequeNo.Visible = False

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs the withdrawal process dialog for the batch typed or picked in cmbEnquiryBatch, passing
    ''' 1 and an empty string as its other arguments. An empty batch text shows an error and does
    ''' nothing else.
    ''' </summary>
    Private Sub btnFRXMYR_Click(sender As Object, e As EventArgs) Handles btnFRXMYR.Click

        If cmbEnquiryBatch.Text <> "" Then
            Dim frmProcess As New FormCYDATRAWithdrawalProcess(cmbEnquiryBatch.Text, 1, "")
            ' The wait cursor is set before ShowDialog and restored only after the modal dialog
            ' closes and is disposed.
            Me.Cursor = Cursors.WaitCursor
            frmProcess.ShowDialog()
            ' Disposing right after ShowDialog returns releases the form as soon as the user
            ' closes it.
            frmProcess.Dispose()
            Me.Cursor = Cursors.Default
            ' Clearing the batch choice and unbinding the grid mean the next action needs a new
            ' selection and a fresh load.
            cmbEnquiryBatch.SetMyValue("")

            gcCapital.DataSource = Nothing
            ' Select is hidden and ProcessDate is shown at index 4, so the unbound grid is left in
            ' the non-editing layout.
            gvSelect.Visible = False
            gvProcessDate.Visible = True
            gvProcessDate.VisibleIndex = 4
        Else
            MessageBox.Show("Please select Batch ID before process withdrawal.", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

    End Sub

    ''' <summary>
    ''' Same flow as btnFRXMYR_Click, but it constructs the dialog with 2 and "F" instead of 1 and
    ''' "".
    ''' </summary>
    Private Sub btnChecker_Click(sender As Object, e As EventArgs) Handles btnChecker.Click

        If cmbEnquiryBatch.Text <> "" Then
            Dim frmProcess As New FormCYDATRAWithdrawalProcess(cmbEnquiryBatch.Text, 2, "F")
            ' Wait cursor for the duration of the modal dialog, as above.
            Me.Cursor = Cursors.WaitCursor
            frmProcess.ShowDialog()
            frmProcess.Dispose()
            Me.Cursor = Cursors.Default
            ' Resets the batch choice and grid after the dialog closes.
            cmbEnquiryBatch.SetMyValue("")

            gcCapital.DataSource = Nothing
            ' Leaves the grid layout as btnFRXMYR_Click does: Select hidden, ProcessDate at index
            ' 4.
            gvSelect.Visible = False
            gvProcessDate.Visible = True
            gvProcessDate.VisibleIndex = 4

        Else
            ' Without a batch ID, the message is shown and no dialog opens.
            MessageBox.Show("Please select Batch ID before process withdrawal.", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

    End Sub

    ''' <summary>
    ''' Clears the batch selector, then calls LoadGrid with batch "N/A" and status "S".
    ''' </summary>
    Private Sub btnLoadAllS_Click(sender As Object, e As EventArgs) Handles btnLoadAllS.Click
        cmbBatch.SetMyValue("")
        LoadGrid("N/A", "S")
        ' Batch ID is shown at index 9 here, unlike the index 8 used by LoadEditBatchGrid, and
        ' ProcessDate is placed at index 4.
        gvqBatchID.Visible = True
        gvqBatchID.VisibleIndex = 9
        gvProcessDate.Visible = True
        gvProcessDate.VisibleIndex = 4
    End Sub

End Class
