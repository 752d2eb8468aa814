' Handles the button and editor events of a unit transfer entry control. Add validates the entry
' and stages it as a row in dtTransferData. Save reads every staged row: in a first pass it checks
' rows coded "UK" against the units the service reports as available, and in a second pass it
' builds one FoUTFPositionTrn row per staged row and submits them together in one service call.
' Fund and stock changes refresh the exchange rate, and unit or price changes recompute the
' amount. Each handler passes exceptions to the "PresentationPolicy" handler and rethrows only
' when that handler returns True.
Imports System.ServiceModel
Imports System.Net.Mime.MediaTypeNames

Imports ObreRo.Logging
Imports FendarenCommonLib.ExceptionManagement
Imports FendarenControls.FendarenFunction
Imports DevExpress.XtraSpreadsheet.Model

Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarUTF

Partial Public Class UcRPUTFTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Fund code changes and stock code changes both go through exchangeRate, so the rate is
    ''' refreshed whichever of the two is edited.
    ''' </summary>
    Private Sub cmbStockCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbStockCode.EditValueChanged
        Try
            exchangeRate(sender, e)
        Catch ex As Exception
            ' A True result means the policy wants the exception to propagate; a bare Throw
            ' rethrows it with its original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click

        Try
            ' dvpNull.Validate runs on both the failing path and the passing path, so the provider
            ' is re-evaluated whether or not the entry is staged.
            If Not ValidateEntry() Then
                MessageBox.Show(MYLanguage.Str_ValidationFail, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dvpNull.Validate()
                Exit Sub
            End If
            dvpNull.Validate()

            ' The entry is staged into the grid first, and only after that does InitAfterAdd run.
            LoadDataToGrid()
            InitAfterAdd()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        ' These locals are shared by the check loop and the build loop, and each row overwrites
        ' them. None of them carries a value from one row to the next.
        Dim sQFund As String = ""
        Dim sQStock As String = ""
        Dim sAgent As String = ""
        Dim dUnit As Double = 0
        Dim dTransferFee As Double = 0
        Dim dTradeDate As DateTime
        Dim dValueDate As DateTime
        Dim sRemarks As String = ""
        Dim sGroupID As String = ""
        Dim dTotAmt As Double = 0
        Dim dPrice As Double = 0
        Dim dExcludeCost As Double = 0

        Try
            ' With no staged rows there is nothing to check or write, so the user is told and no
            ' service call is made.
            If dtTransferData.Rows.Count = 0 Then
                MessageBox.Show(MYLanguage.Str_NothingSaved, MYLanguage.Hdr_Failed, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' This first pass only validates and writes nothing. Answering No to any warning exits
            ' before a single row is built, so the save is all-or-nothing at this stage. Rows
            ' whose code is not exactly "UK" are not checked.
            For row_no As Integer = 0 To dtTransferData.Rows.Count - 1

                sQFund = dtTransferData(row_no)("qFundCode").ToString
                sQStock = dtTransferData(row_no)("qStockCode").ToString
                ' The agent is looked up per row from the row's fund code rather than from the
                ' form, so staged rows for different funds each get their own agent.
                sAgent = UtilityService.GetDesc("AgentCode", "aaAAAFundSdf", "qFundCode", sQFund, "")
                dUnit = dtTransferData(row_no)("UnitFaceValue")
                dTradeDate = dtTransferData(row_no)("TradeDate")
                dValueDate = dtTransferData(row_no)("ValueDate")
                Dim sTrnCode As String = dtTransferData(row_no)("qTrnCode").ToString
                ' ExcludeCost is held as a number. It is tested against -1 later because Visual
                ' Basic converts True to -1.
                dExcludeCost = dtTransferData(row_no)("ExcludeCost")
                sRemarks = dtTransferData(row_no)("Remarks")

                If sTrnCode = "UK" Then
                    Dim dtToChk As New DsProUTFFo.sp_UTFGetCurrentUnitnValueForRedeemptionDataTable
                    ' Availability is queried as of the row's value date, for the current company,
                    ' for that fund, stock and agent.
                    dtToChk = RadarUTFService.GetCurrentUnitsValueforRedemption(dValueDate, sQFund, sQStock, " ", sAgent, g_CurrentCompanyID)
                    If dtToChk.Rows.Count > 0 Then
                        ' For example, with TotalUnits 100, a row of 150 units triggers the second
                        ' warning, while a row of exactly 100 passes without a prompt. Answering
                        ' Yes moves on to check the next row.
                        If dtToChk.Item(0).TotalUnits = 0 Then
                            If MessageBox.Show("System detected no available Units for the moment.", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.No Then
                                Continue For
                            Else
                                Exit Sub
                            End If
                        ElseIf dUnit > dtToChk.Item(0).TotalUnits Then
                            If MessageBox.Show("Unit more than Available Unit. Are you sure to continue?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.No Then
                                Continue For
                            Else
                                Exit Sub
                            End If
                        End If
                    ElseIf Not rgTransferType.SelectedIndex = 0 Then
                        If MessageBox.Show("System detected no available Units for the moment.", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                            Exit Sub
                        End If
                    End If


                End If

            Next


            ' All new position rows collect in this one table so they can be submitted together
            ' after the loop.
            Dim dsUTF As New DsProUTFFo.FoUTFPositionTrnDataTable


            ' Cancel writes nothing and leaves dtTransferData intact, so the staged rows can still
            ' be saved later.
            If MsgBox("Do you wish to add this Unit Transfer Transaction?", vbOKCancel, "New Unit Transfer") = MsgBoxResult.Ok Then

                For rows_no As Integer = 0 To dtTransferData.Rows.Count - 1

                    ' The rounding precision is fetched per stock and applied to both units and
                    ' amounts. For example, with 2 decimals, 10.125 units rounds away from zero to
                    ' 10.13, so a "UK" row records TranUnit -10.13.
                    Dim iUnit_dp As Integer = RadarUTFService.GetUnitRounding(dtTransferData(rows_no)("qStockCode").ToString)

                    Dim sTrnCode As String = dtTransferData(rows_no)("qTrnCode").ToString()

                    sQFund = dtTransferData(rows_no)("qFundCode").ToString
                    sQStock = dtTransferData(rows_no)("qStockCode").ToString
                    sAgent = UtilityService.GetDesc("AgentCode", "aaAAAFundSdf", "qFundCode", sQFund, "")
                    dUnit = dtTransferData(rows_no)("UnitFaceValue")
                    dTotAmt = dtTransferData(rows_no)("Amount")
                    ' The price passes through CDec, but it is stored in a Double.
                    dPrice = CDec(dtTransferData(rows_no)("PurchasePrice"))
                    dTradeDate = dtTransferData(rows_no)("TradeDate")
                    dValueDate = dtTransferData(rows_no)("ValueDate")
                    dTransferFee = dtTransferData(rows_no)("TransferFee")
                    sGroupID = dtTransferData(rows_no)("qUTFGroupID").ToString
                    sRemarks = dtTransferData(rows_no)("Remarks").ToString

                    ' FROM FUND CODE TRANSFER OUT
                    If Trim(sTrnCode.ToUpper) = "UK" Then
                        Dim drNewrow As DsProUTFFo.FoUTFPositionTrnRow = dsUTF.NewFoUTFPositionTrnRow
                        With drNewrow
                            ' Each row draws its own run number keyed by its transaction code, so
                            ' a batch of n rows consumes n numbers.
                            .qUTFTrnID = UtilityService.GetFendarenRunNoWithTrnCode("UTF", "UK")
                            .qUTFOrderID = ""
                            .qTrnCode = "UK"
                            .qFundCode = sQFund
                            .qStockCode = sQStock
                            .qAgentCode = sAgent
                            .qCampaignCode = "N/A"
                            .qChargeCode = "N/A"
                            .TradeDate = dTradeDate
                            .ValueDate = dValueDate
                            ' Dates for settlement, approval, cancellation and grouping that are
                            ' not known at entry time are all set to g_dtDefaultDate.
                            .ExpSettleDate = g_dtDefaultDate
                            .SettleDate = g_dtDefaultDate
                            .SettleMethod = "N/A"
                            .qBankAccNo = "N/A"
                            .qCPCode = "N/A"
                            .ReconKey = ""
                            .OrderUnit = 0
                            .OrderProceed = 0
                            .TranPrice = dPrice
                            ' A transfer out records negative units against positive proceeds. The
                            ' "UJ" branch below reverses both signs, with positive units and
                            ' negative amounts.
                            .TranUnit = -1 * Math.Round(dUnit, iUnit_dp, MidpointRounding.AwayFromZero)
                            .GrossProceed = Math.Round(dTotAmt, iUnit_dp, MidpointRounding.AwayFromZero)
                            .TranCost = 0
                            .NetProceed = Math.Round(dTotAmt, iUnit_dp, MidpointRounding.AwayFromZero)
                            .NetInvAmt = Math.Round(dTotAmt, iUnit_dp, MidpointRounding.AwayFromZero)
                            .UpfrontRate = 0
                            .UpfrontCharge = 0
                            .CpgUpFrAmt = 0
                            .UpfrontRebate = 0
                            .BankCharges = 0
                            .GSTAmount = 0
                            .BaseCommRate = 0
                            .BaseCommAmt = 0
                            .CpgCommAmt = 0
                            .CommAdj = 0
                            .SwitchFee = 0
                            .TransferFee = dTransferFee
                            .ExchgRateSF = 0
                            .ThirdPartyRefId = ""
                            ' The EPF code is looked up by the fixed code "UK", not by the row's
                            ' own code, which always matches in this branch.
                            .EPFTransactionCode = UtilityService.GetDesc("EPFTrnCode", "aaAAATransactionSdf", "qTrnCode", "UK", "")
                            .ReleaseControl = ""
                            .FullRedemption = False
                            .Remarks = sRemarks
                            .Uploaded = "F"
                            .ErrDesc = ""
                            .qBreachID = ""
                            .qApprovalID = ""
                            .ApprovedDate = g_dtDefaultDate
                            .qUTFGroupID = sGroupID
                            .qOrderBreachID = ""
                            ' Only -1, the numeric form of True, sets ExcludeCost. Any other
                            ' value, including 1, leaves it False.
                            If dExcludeCost = -1 Then
                                .ExcludeCost = True
                            Else
                                .ExcludeCost = False
                            End If
                            ' Now is read separately for each field and each row, so the
                            ' timestamps in one batch can differ slightly.
                            .DealerKeyInDate = Now
                            .DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                            .CancelDate = g_dtDefaultDate
                            .CancelBy = ""
                            .KeyInDate = Now
                            .KeyInBy = SecurityManager.CurrentUser.U_ID
                            .PRSContributeType = 0
                            .RptSendStatus = "N"
                            .SwitchType = 0
                            .SwithcInPerc = 0
                            .SettleGroup = ""
                            .OrderCurr = ""
                            .OrderExRate = 1
                            .FCNetProceed = 0
                            .qGroupEmailID = "N/A"
                            .GroupDate = g_dtDefaultDate
                            .GroupBy = "N/A"
                            .Mode = "OFFLINE"
                        End With
                        dsUTF.Rows.Add(drNewrow)

                    Else
                        Dim drNewrow As DsProUTFFo.FoUTFPositionTrnRow = dsUTF.NewFoUTFPositionTrnRow
                        With drNewrow
                            .qUTFTrnID = UtilityService.GetFendarenRunNoWithTrnCode("UTF", "UJ")
                            .qUTFOrderID = ""
                            .qTrnCode = "UJ"
                            .qFundCode = sQFund
                            .qStockCode = sQStock
                            .qAgentCode = sAgent
                            .qCampaignCode = "N/A"
                            .qChargeCode = "N/A"
                            .TradeDate = dTradeDate
                            .ValueDate = dValueDate
                            .ExpSettleDate = g_dtDefaultDate
                            .SettleDate = g_dtDefaultDate
                            .SettleMethod = "N/A"
                            .qBankAccNo = "N/A"
                            .qCPCode = "N/A"
                            .ReconKey = ""
                            .OrderUnit = 0
                            .OrderProceed = 0
                            .TranPrice = dPrice
                            .TranUnit = Math.Round(dUnit, iUnit_dp, MidpointRounding.AwayFromZero)
                            .GrossProceed = -1 * Math.Round(dTotAmt, iUnit_dp, MidpointRounding.AwayFromZero)
                            .TranCost = 0
                            .NetProceed = -1 * Math.Round(dTotAmt, iUnit_dp, MidpointRounding.AwayFromZero)
                            .NetInvAmt = -1 * Math.Round(dTotAmt, iUnit_dp, MidpointRounding.AwayFromZero)
                            .UpfrontRate = 0
                            .UpfrontCharge = 0
                            .CpgUpFrAmt = 0
                            .UpfrontRebate = 0
                            .BankCharges = 0
                            .GSTAmount = 0
                            .BaseCommRate = 0
                            .BaseCommAmt = 0
                            .CpgCommAmt = 0
                            .CommAdj = 0
                            .SwitchFee = 0
                            .TransferFee = dTransferFee
                            .ExchgRateSF = 0
                            .ThirdPartyRefId = ""
                            ' As in the "UK" branch, the EPF code is looked up by the fixed code
                            ' this branch writes.
                            .EPFTransactionCode = UtilityService.GetDesc("EPFTrnCode", "aaAAATransactionSdf", "qTrnCode", "UJ", "")
                            .ReleaseControl = ""
                            .FullRedemption = False
                            .Remarks = sRemarks
                            .Uploaded = "F"
                            .ErrDesc = ""
                            .qBreachID = ""
                            .qApprovalID = ""
                            .ApprovedDate = g_dtDefaultDate
                            .qUTFGroupID = sGroupID
                            .qOrderBreachID = ""
                            ' The same -1 test as the "UK" branch, so both directions treat
                            ' ExcludeCost alike.
                            If dExcludeCost = -1 Then
                                .ExcludeCost = True
                            Else
                                .ExcludeCost = False
                            End If
                            .DealerKeyInDate = Now
                            .DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                            .CancelDate = g_dtDefaultDate
                            .CancelBy = ""
                            .KeyInDate = Now
                            .KeyInBy = SecurityManager.CurrentUser.U_ID
                            .PRSContributeType = 0
                            .RptSendStatus = "N"
                            .SwitchType = 0
                            .SwithcInPerc = 0
                            .SettleGroup = ""
                            .OrderCurr = ""
                            .OrderExRate = 1
                            .FCNetProceed = 0
                            .qGroupEmailID = "N/A"
                            .GroupDate = g_dtDefaultDate
                            .GroupBy = "N/A"
                            .Mode = "OFFLINE"
                        End With
                        dsUTF.Rows.Add(drNewrow)
                    End If

                Next

                ' The whole batch goes in a single call. If it throws, control jumps to the Catch,
                ' so Init and the clearing below are skipped and the staged rows stay in place.
                RadarUTFService.UpdateFoUTFPositionTrn(dsUTF)
                MsgBox("Unit Transfer Created", vbOKOnly, "Successful")
                Init()
                ' The table is emptied and then rebound, so the grid shows the cleared list.
                dtTransferData.Clear()
                GridControl1.DataSource = dtTransferData
            End If

        Catch ex As Exception
            Me.ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub cmbFundCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbFundCode.EditValueChanged
        Try
            exchangeRate(sender, e)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Try
            DeleteRecord()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Despite the name, this runs on every value change of either the units editor or the price
    ''' editor. The amount is recomputed only when both are non-zero; otherwise CalcAmount keeps its
    ''' last value. For example, 1000 units at 1.25 gives 1250.
    ''' </summary>
    Private Sub CalcUFV_LostFocus(sender As Object, e As EventArgs) Handles CalcUFV.EditValueChanged, CalcPrice.EditValueChanged
        Try
            If CalcUFV.EditValue <> 0 And CalcPrice.EditValue <> 0 Then
                Dim ufv As Double = CalcUFV.EditValue
                Dim price As Decimal = CalcPrice.EditValue
                Dim result As Double = 0
                ' The Decimal price is converted to Double before multiplying, so the amount is a
                ' Double product.
                result = ufv * Convert.ToDouble(price)
                CalcAmount.EditValue = result
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub rgTransferType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgTransferType.SelectedIndexChanged
        ' The form is reset before controls are shown or hidden, so switching type discards what
        ' has been entered.
        Init()

        ' Only index 1 shows the master ID and fund transfer controls; every other index hides
        ' them.
        If rgTransferType.SelectedIndex = 1 Then
            LblMasterID.Visible = True
            cmbMasterID.Visible = True
            cmbFundTran.Visible = True
            ChkTransferTo.Visible = True
        Else
            cmbFundTran.Visible = False
            ChkTransferTo.Visible = False
            LblMasterID.Visible = False
            cmbMasterID.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Clears the running totals and then removes every staged row from the transfer table.
    ''' </summary>
    Private Sub InitGrid()
        Me.dNAVPerUnit = 0
        Me.dTotUnit = 0
        Me.dCashComponent = 0

        ' Rows are visited from last to first. A newly added row that is deleted leaves the
        ' collection and shifts the rows after it, so counting down keeps the indices still to be
        ' visited valid.
        For i As Integer = Me.dtTransferData.Rows.Count - 1 To 0 Step -1
            dtTransferData.Rows(i).Delete()
        Next
    End Sub

End Class
