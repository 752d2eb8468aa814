' Controls the withdrawal-processing form's grid layout, builds the in-memory table behind the
' grid, and sends that table to the capital service in two stages. gridviewMode shows or hides
' grid columns for a numbered mode, and mode 3 also fixes their order. CreateTemporaryTable must
' run before dtCapital is filled or read, because both button handlers pass that shared table to
' the service as it stands. Fee generation first checks the latest selected process date against
' the business date and an end-of-day setting. Upload first checks rates and codes, and both
' handlers close the form after success.
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports Microsoft.VisualBasic.CompilerServices
Imports FendarenConstant
Imports FendarenData
Imports FendarenServiceRef
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports System.Deployment.Application

Partial Public Class FormCYDATRAWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Any mode other than 1 to 4 changes nothing. Each branch sets only the columns it lists, so
    ''' an unlisted column keeps the visibility an earlier call gave it. For example, mode 2 leaves
    ''' gvSelect as it was, and only mode 4 touches gvRemark.
    ''' </summary>
    Private Sub gridviewMode(ByVal v_sMode As Integer)
        If v_sMode = 1 Then
            Me.gvSelect.Visible = True
            Me.gvExpBankCharges.Visible = False
            Me.gvAmount.Visible = False
            Me.gvPayCurr.Visible = True
            Me.gvExpBankChargesMYR.Visible = False
            Me.gvHandlingChargesMYR.Visible = False
            Me.gvSSTAmountMYR.Visible = False
            Me.gvNetAmountMYR.Visible = False
            Me.gvPaymentMode.Visible = False
            Me.gvChequeNo.Visible = False
            Me.gvChequeDate.Visible = False
            Me.gvReportDateOne.Visible = False
        ElseIf v_sMode = 2 Then
            Me.gvExpBankCharges.Visible = False
            Me.gvPayCurr.Visible = True
            Me.gvAmount.Visible = False
            Me.gvExpBankChargesMYR.Visible = False
            Me.gvHandlingChargesMYR.Visible = False
            Me.gvSSTAmountMYR.Visible = False
            Me.gvNetAmountMYR.Visible = False
            Me.gvPaymentMode.Visible = False
            Me.gvChequeNo.Visible = False
            Me.gvChequeDate.Visible = False
            Me.gvReportDateOne.Visible = False
        ElseIf v_sMode = 3 Then
            Me.gvSelect.Visible = False
            Me.gvExpBankCharges.Visible = True
            Me.gvAmount.Visible = True
            Me.gvPayCurr.Visible = True
            Me.gvExpBankChargesMYR.Visible = True
            Me.gvHandlingChargesMYR.Visible = True
            Me.gvSSTAmountMYR.Visible = True
            Me.gvNetAmountMYR.Visible = True
            Me.gvPaymentMode.Visible = True
            Me.gvReportDateOne.Visible = False

            ' Places the fee, gross, bank charge, currency and converted-amount columns at
            ' positions 9 to 19 in this order, while columns before position 9 keep their places.
            gvExpPerformanceFee.VisibleIndex = 9
            gvExpMaintenanceFee.VisibleIndex = 10
            gvExpWrapFee.VisibleIndex = 11
            gvGrossAmount.VisibleIndex = 12
            gvExpBankCharges.VisibleIndex = 13
            gvAmount.VisibleIndex = 14
            gvPayCurr.VisibleIndex = 15
            gvExpBankChargesMYR.VisibleIndex = 16
            gvHandlingChargesMYR.VisibleIndex = 17
            gvSSTAmountMYR.VisibleIndex = 18
            gvNetAmountMYR.VisibleIndex = 19

            ' In mode 3, cheque columns show only for company ID "IP", after payment mode at
            ' positions 20 to 22. Otherwise they are hidden and payment mode keeps its previous
            ' index.
            If g_CurrentCompanyID = "IP" Then
                Me.gvChequeNo.Visible = True
                Me.gvChequeDate.Visible = True
                gvPaymentMode.VisibleIndex = 20
                gvChequeNo.VisibleIndex = 21
                gvChequeDate.VisibleIndex = 22
            Else
                Me.gvChequeNo.Visible = False
                Me.gvChequeDate.Visible = False
            End If

        ElseIf v_sMode = 4 Then
            Me.gvSelect.Visible = False
            Me.gvExpBankCharges.Visible = False
            Me.gvAmount.Visible = True
            Me.gvPayCurr.Visible = False
            Me.gvExpBankChargesMYR.Visible = False
            Me.gvHandlingChargesMYR.Visible = False
            Me.gvSSTAmountMYR.Visible = False
            Me.gvNetAmountMYR.Visible = False
            Me.gvPaymentMode.Visible = True
            Me.gvChequeNo.Visible = True
            Me.gvChequeDate.Visible = True
            Me.gvRemark.Visible = False
            Me.gvReportDateOne.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Replaces any earlier dtCapital, and its rows, with a fresh table. Untyped columns default to
    ''' String. The handlers below read Select, ProcessDate and SettCurr by these exact names, so
    ''' renaming a column breaks them.
    ''' </summary>
    Private Sub CreateTemporaryTable()
        Try
            dtCapital = New DataTable
            dtCapital.TableName = "dtCapital"
            dtCapital.Columns.Add("Select", GetType(Boolean))
            dtCapital.Columns.Add("qFundCode")
            dtCapital.Columns.Add("FundName")
            dtCapital.Columns.Add("Type")
            dtCapital.Columns.Add("NotificationDate", GetType(DateTime))
            dtCapital.Columns.Add("ProcessDate", GetType(DateTime))
            dtCapital.Columns.Add("qTempTrnID")
            dtCapital.Columns.Add("qBatchID")
            dtCapital.Columns.Add("SettCurr")
            dtCapital.Columns.Add("PureGrossAmount", GetType(Decimal))
            dtCapital.Columns.Add("ExpMngFee", GetType(Decimal))
            dtCapital.Columns.Add("MngFeeTax", GetType(Decimal))
            dtCapital.Columns.Add("ExpCustFee", GetType(Decimal))
            dtCapital.Columns.Add("CustFeeTax", GetType(Decimal))
            dtCapital.Columns.Add("ExpPerformanceFee", GetType(Decimal))
            dtCapital.Columns.Add("PerfFeeTax", GetType(Decimal))
            dtCapital.Columns.Add("ExpMaintenanceFee", GetType(Decimal))
            dtCapital.Columns.Add("ExpWrapFee", GetType(Decimal))
            dtCapital.Columns.Add("WrapFeeTax", GetType(Decimal))
            dtCapital.Columns.Add("GrossAmount", GetType(Decimal))
            dtCapital.Columns.Add("ExpBankCharges", GetType(Decimal))
            dtCapital.Columns.Add("PayCurr")
            dtCapital.Columns.Add("Amount", GetType(Decimal))
            dtCapital.Columns.Add("ExpBankChargesMYR", GetType(Decimal))
            dtCapital.Columns.Add("HandlingChargesMYR", GetType(Decimal))
            dtCapital.Columns.Add("SSTAmountMYR", GetType(Decimal))
            dtCapital.Columns.Add("NetAmountMYR", GetType(Decimal))
            dtCapital.Columns.Add("PaymentMode")
            dtCapital.Columns.Add("ChequeNo")
            dtCapital.Columns.Add("ChequeDate", GetType(DateTime))
            dtCapital.Columns.Add("Remark")
            dtCapital.Columns.Add("ReportDateOne", GetType(DateTime))
        Catch ex As Exception
            ' The named policy decides whether the exception is rethrown. When HandleException
            ' returns False, the error is swallowed and the method just ends.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnGenFee_Click(sender As Object, e As EventArgs) Handles btnGenFee.Click
        Try
            ' With no batch number there is nothing to generate, so the form closes at once.
            If GlobalBatchNum = "" Then Me.Close() : Exit Sub

            If dtCompanyID = "IP" Then
                ' Starts at 1 January 1900 so any real process date replaces it. If no row is
                ' selected, it stays there and the date check below cannot block.
                Dim dtStockDate As Date = CDate("1-1-1900")
                Dim BoTradeCurr As String = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "GlobalCurrency", "")
                Dim ForeignFlag As Integer = 0
                ' The latest ProcessDate is taken only from selected rows. ForeignFlag, however,
                ' becomes 1 if any row, selected or not, settles in a currency other than the
                ' global currency setting.
                For i As Integer = 0 To dtCapital.Rows.Count - 1
                    If dtCapital(i).Item("Select") = True Then
                        If dtCapital(i).Item("ProcessDate") > dtStockDate Then
                            dtStockDate = dtCapital(i).Item("ProcessDate")
                        End If
                    End If
                    If dtCapital(i).Item("SettCurr") <> BoTradeCurr Then
                        ForeignFlag = 1
                    End If
                Next
                ' ForeignFlag picks both the setting that is read (EODFlag or EODFlagDC1) and the
                ' argument passed to GetBoBizDate.
                Dim EODFlag As String = "False"
                If ForeignFlag = 0 Then
                    EODFlag = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "EODFlag", "")
                Else
                    EODFlag = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "EODFlagDC1", "")
                End If
                Dim ProcessedBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(ForeignFlag, 0)

                ' Blocks only when both conditions hold. For example, a process date equal to the
                ' business date with EODFlag "True" passes, while the same date with "False"
                ' stops. Any setting text other than "False" also passes.
                If dtStockDate >= ProcessedBizDate AndAlso EODFlag = "False" Then
                    MessageBox.Show("Stock Sold Off Date >= business date and End of Day not done yet.", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            End If

            ' Cancelling skips generation but still falls through to close the form.
            If MessageBox.Show("Are you sure to generate Fee?", "Are you sure to continue?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                ShowWaitForm(True)
                ' The Finally block hides the wait form even if the service throws. In that case
                ' the Done message and Close are skipped.
                Try
                    FendarenServices.CapitalService.GenWithdrawalFigure(dtCapital, GlobalBatchNum)
                Finally
                    ShowWaitForm(False)
                End Try
                MessageBox.Show("Done!", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadGrid(3)
    End Sub

    Private Sub btnUploadWithdrawal_Click(sender As Object, e As EventArgs) Handles btnUploadWithdrawal.Click
        Try
            ' A beneficiary fund code is needed only when the bank and client rates differ. For
            ' example, bank 4.20 with client 4.25 requires one, while equal rates allow it to be
            ' empty.
            If ceBankRate.EditValue <> ceClientRate.EditValue AndAlso cmbFundCode.Text = "" Then
                MessageBox.Show("Please insert beneficiary fund code.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If cmbCounterParty.Text = "" Then
                MessageBox.Show("Please insert Counter Party code.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Unlike fee generation, cancelling here leaves the form open, so the inputs can be
            ' changed and the upload retried.
            If MessageBox.Show("Are you sure to upload final result?", "Are you sure to continue?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                ShowWaitForm(True)
                Try
                    ' The rates and codes go to the service as raw EditValue objects. The counter
                    ' rate is not checked above.
                    FendarenServices.CapitalService.UploadCYDATRAWithdrawalFinal(dtCapital, ceBankRate.EditValue, ceCounterRate.EditValue, ceClientRate.EditValue, cmbFundCode.EditValue, cmbCounterParty.EditValue)
                Finally
                    ShowWaitForm(False)
                End Try
                MessageBox.Show("Done!", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Exit Sub
            End If

            ' Reached only after a successful upload.
            Me.Close()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
