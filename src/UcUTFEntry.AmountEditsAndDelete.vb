' Keeps the amount fields of the UTF order entry form consistent, and handles cancelling,
' switching transaction type and exporting orders. LostFocus handlers copy each calculator editor
' into a matching form-level field, such as dOrderUnit, dProceed or the fee amounts.
' EditValueChanged handlers force the sign of units and proceeds to match cmbTrnCode, then call
' CalcProceedNUnits. That method fills in units, or net amount and proceeds, from the price
' according to RGInvestMode, and does so only while bCalc is set. Every handler sends exceptions
' through the "PresentationPolicy" exception policy and rethrows when the policy asks for it.
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.TextEditController
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraNavBar.ViewInfo
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraReports.Parameters
Imports FendarenCommonLib
Imports FendarenCommonLib.BaseSetting
Imports System.IO
Imports FendarenCommonLib.DependencyInjection
Imports FendarenServiceRef.FendarenServices

Partial Public Class UcUTFEntry
    Inherits XtraUserControl

    ''' <summary>
    ''' Dispatches on the upper-cased control name, so the match ignores case. Because sender is an
    ''' Object, .value and .Name are resolved at run time. After any branch, even when the name
    ''' matches no case, CalcOthers recomputes the derived amounts from the stored fields.
    ''' </summary>
    Private Sub calcEdit_LostFocus(sender As Object, e As EventArgs) Handles calcOrderPrice.LostFocus, calcOrderUnits.LostFocus, _
                                                                             calcUpfRebate.LostFocus, calcProceed.LostFocus, _
                                                                             calcCpgCommAmt.LostFocus, calcCommAdj.LostFocus, _
                                                                             calcCpgUpfrontAmt.LostFocus, calcBaseCommAmt.LostFocus, _
                                                                             CalcUpfrontGSTAmt.LostFocus, calcBankCharges.LostFocus
        Try
            Select Case UCase(sender.Name)
                Case "CALCORDERUNITS"
                    If cmbFundCode.Text = "" Then
                        ' With no fund chosen, units round to 2 decimals; otherwise the fund's own
                        ' precision comes from the service. AwayFromZero turns 100.125 into
                        ' 100.13, where the default banker's rounding would give 100.12.
                        dOrderUnit = Math.Round(sender.value, 2, System.MidpointRounding.AwayFromZero)
                    Else
                        Dim Rounding As Integer = RadarUTFService.GetUnitRounding(cmbFundCode.Text)
                        dOrderUnit = Math.Round(sender.value, Rounding, System.MidpointRounding.AwayFromZero)
                    End If
                    ' A zero unit count skips the redemption check, but the compliance check still
                    ' runs.
                    If dOrderUnit <> 0 Then CheckUnitNValueRedeem("UNIT")
                    ComplianceCheck()

                Case "CALCPROCEED"
                    dProceed = sender.value
                    If dProceed <> 0 Then CheckUnitNValueRedeem("VALUE")
                    ' sFundCode is refreshed from the combo before ComplianceCheck runs, and
                    ' becomes an empty string when no fund is selected.
                    If cmbFundCode.EditValue = Nothing Then
                        sFundCode = ""
                    Else
                        sFundCode = cmbFundCode.EditValue.ToString()
                    End If
                    ComplianceCheck()

                Case "CALCORDERPRICE"
                    dOrderPrice = sender.value

                Case "CALCUPFCHARGEAMT"
                    dUpFrontAmount = sender.value

                Case "CALCCPGUPFRONTAMT"
                    dCpgUpFrontAmt = sender.value

                Case "CALCBASECOMMAMT"
                    dCommAmount = sender.value

                Case "CALCCPGCOMMAMT"
                    dCpgCommAmt = sender.VALUE

                Case "CALCCOMMADJ"
                    dCommAdj = sender.value

                Case "CALCUPFREBATE"
                    dUpfrontRebate = sender.value

                Case "CALCBANKCHARGES"
                    dBankCharges = sender.value
                Case "CALCUPFRONTGSTAMT"
                    dUpfrontGST = sender.value
            End Select

            CalcOthers()

        Catch ex As Exception
            'Catch general exception and rethow
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                ' A bare Throw rethrows the original exception with its stack trace intact, but
                ' only when the policy returns True.
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Forces the sign by transaction type: index 0 keeps values positive and index 1 makes them
    ''' negative, so typing 500 under index 1 becomes -500. Other indices leave the typed value as
    ''' it is. Assigning to the editor's Value inside its own change event can raise the event
    ''' again, but that pass finds the sign already applied.
    ''' </summary>
    Private Sub calcEdit_EditValueChanged(sender As Object, e As EventArgs) Handles calcOrderUnits.EditValueChanged, _
                                                                                   calcOrderPrice.EditValueChanged, _
                                                                                   calcProceed.EditValueChanged
        Try
            Select Case UCase(sender.Name)
                Case "CALCPROCEED"
                    Select Case cmbTrnCode.SelectedIndex
                        Case 0
                            calcProceed.Value = Math.Abs(sender.value)
                            dProceed = CType(calcProceed.Value, Double)
                        Case 1
                            calcProceed.Value = -(Math.Abs(sender.value))
                            dProceed = CType(calcProceed.Value, Double)
                    End Select

                Case "CALCORDERUNITS"
                    Dim Rounding As Integer
                    If cmbFundCode.Text = "" Then
                        Rounding = 2
                    Else
                        Rounding = RadarUTFService.GetUnitRounding(cmbFundCode.Text)
                    End If

                    Select Case cmbTrnCode.SelectedIndex
                        Case 0
                            ' The rounded value is written to both the editor and dOrderUnit so
                            ' they agree. For example, -12.3456 under index 0 with 2 decimals
                            ' becomes 12.35 in both.
                            calcOrderUnits.Value = Math.Round(Math.Abs(sender.value), Rounding, System.MidpointRounding.AwayFromZero)
                            dOrderUnit = Math.Round(calcOrderUnits.Value, Rounding, System.MidpointRounding.AwayFromZero)

                        Case 1
                            calcOrderUnits.Value = Math.Round(-(Math.Abs(sender.value)), Rounding, System.MidpointRounding.AwayFromZero)
                            dOrderUnit = Math.Round(calcOrderUnits.Value, Rounding, System.MidpointRounding.AwayFromZero)

                    End Select
            End Select

            ' This runs for all three handled editors, including calcOrderPrice, whose own value
            ' is never adjusted here.
            CalcProceedNUnits()

        Catch ex As Exception
            'Catch general exception and rethow
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub calcNetInvAmt_EditValueChanged(sender As Object, e As EventArgs) Handles calcNetInvAmt.EditValueChanged
        Try
            CalcProceedNUnits()

        Catch ex As Exception
            'Catch general exception and rethow
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Computes the dependent side of the order from the price. In mode 0, units = net amount /
    ''' price; for example, 1000 / 0.8 at 4 decimals gives 1250.0000. In mode 1, net amount = units
    ''' × price rounded to 2 decimals, and proceeds add the fees for a subscription or subtract them
    ''' for a redemption. For example, a net of 1234.50 with fees totalling 30 gives proceeds of
    ''' 1264.50 or 1204.50.
    ''' </summary>
    Private Sub CalcProceedNUnits()
        Try
            Dim Rounding As Integer
            If cmbFundCode.Text = "" Then
                Rounding = 2
            Else
                Rounding = RadarUTFService.GetUnitRounding(cmbFundCode.Text)
            End If

            ' Nothing is recalculated while bCalc is False, so code that loads values into the
            ' editors can clear bCalc to stop this method from overwriting them.
            If calcOrderPrice.Value <> 0 And bCalc = True Then
                If RGInvestMode.SelectedIndex = 0 Then
                    calcOrderUnits.Value = Math.Round((calcNetInvAmt.Value / calcOrderPrice.Value), Rounding, System.MidpointRounding.AwayFromZero)
                Else
                    calcNetInvAmt.Value = Math.Round((calcOrderUnits.Value * calcOrderPrice.Value), 2, System.MidpointRounding.AwayFromZero)
                    If cmbTrnCode.SelectedIndex = 0 Then ' For SUBSCRIPTION
                        calcProceed.Value = calcNetInvAmt.Value + dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate + dBankCharges + dUpfrontGST
                    Else
                        calcProceed.Value = calcNetInvAmt.Value - dUpFrontAmount - dCpgUpFrontAmt - dUpfrontRebate - dBankCharges - dUpfrontGST
                    End If
                End If

            Else
                ' A zero price would divide by zero in mode 0, so the dependent value is set to 0
                ' instead. In mode 1, only the proceeds are cleared and the net amount is left as
                ' it was.
                If calcOrderPrice.Value = 0 And bCalc = True Then
                    If RGInvestMode.SelectedIndex = 0 Then
                        calcOrderUnits.Value = 0
                    Else
                        calcProceed.Value = 0
                    End If
                End If
            End If

        Catch ex As Exception
            'Catch general exception and rethow
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only a focused order with status "N" can be cancelled. For any other status, the description
    ''' built below goes into the refusal message. A status outside the listed codes leaves
    ''' TrnStatusdesc unset, so the message has no description.
    ''' </summary>
    Private Sub RPBtnDelete_Click(sender As Object, e As EventArgs) Handles RPBtnDelete.Click
        Try
            Dim rowHandle As Integer = gvOrderList.FocusedRowHandle
            Dim TrnID As String = gvOrderList.GetFocusedRowCellValue(gccOrderID)
            Dim TrnStatus As String = gvOrderList.GetFocusedRowCellValue(gccStatus)
            Dim TrnStatusdesc As String
            Select Case TrnStatus.Trim
                Case "N" ' Pending Approval'
                    TrnStatusdesc = "Pending"
                Case "A" ' Approved'
                    TrnStatusdesc = "Approved. Please Reject at Transaction Approval screen!"
                Case "X" ' Processed with error'
                    TrnStatusdesc = "Processed Error"
                Case "C" 'Cancelled'
                    TrnStatusdesc = "Cancelled"
                Case "AB" 'Breached and pending for Approval'
                    TrnStatusdesc = "Breached - Pending Approval"
                Case "AA" 'Breached and approved'
                    TrnStatusdesc = "Breached - Approved. Please Reject at Transaction Approval screen!"
                Case "AX" 'Breached and rejected'
                    TrnStatusdesc = "Breached - Rejected"
                Case "F" 'Matched'
                    TrnStatusdesc = "Matched. Please Reject at Transaction Approval screen!"
                Case "T" ' Processed'
                    TrnStatusdesc = "Processed"
                Case "R" ' Rejected'
                    TrnStatusdesc = "Rejected"
            End Select

            If TrnStatus.Trim = "N" Then ' Pending Approval'
                ' IDs "N" and "NEW" mark rows that exist only in the grid. Those rows are removed
                ' locally, while saved orders are marked "C" through the service after the user
                ' confirms.
                If TrnID <> "N" And TrnID <> "NEW" Then
                    If MessageBox.Show("Confirm cancel UTF Entry ID: " + TrnID + "?", "Cancel", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                        RadarUTFService.UpdateFoUTFPositionTrnStatusByTrnID("C", TrnID)

                        ' Only the displayed status text is updated here; the stored status column
                        ' is left as it was.
                        If rowHandle > -1 Then
                            gvOrderList.SetFocusedRowCellValue(gccStatusDesc, "Cancelled")
                        End If
                        MessageBox.Show(TrnID + " Cancelled.", "Cancel Order", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    If rowHandle > -1 Then gvOrderList.DeleteRow(gvOrderList.FocusedRowHandle)
                End If
            Else
                MessageBox.Show("Unable to cancel order " + TrnID + ". Order " + TrnStatusdesc + "!", "Cancel Order Failed", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' AcceptChanges commits the deletion or edit in DTOrder so it is no longer pending.
            ' The grid is then rebound, refreshed and its column widths refitted.
            DTOrder.AcceptChanges()
            Me.gcOrderList.DataSource = DTOrder
            gvOrderList.RefreshData()
            gvOrderList.BestFitColumns()
        Catch ex As Exception
            'Catch general exception and rethow
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 sets up a purchase and any other index sets up a redemption. Each branch sets
    ''' RGInvestMode, which decides what CalcProceedNUnits derives, and relabels the fee fields.
    ''' After either branch, GetEPFTrnCode, SetSettDate and ResetCalcEditControl run in that order.
    ''' </summary>
    Private Sub cmbTrnCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTrnCode.SelectedIndexChanged
        Try
            If sender.selectedindex = 0 Then ' Purchase
                ' A purchase clears the remarks and the running unit and value totals, and
                ' unchecks and disables full redemption.
                ListRemarks.Items.Clear()
                dCheckTotalUnit = 0
                dCheckTotalValue = 0
                RGInvestMode.SelectedIndex = 0
                lblInvestMode.Text = "Invest By"
                lblUpfrontChargeAmt.Text = "Upfront Charge Amount"
                lblUpfChargeRate.Text = "Upfront Charge Rate"
                lblUpfrontRebate.Text = "Upfront Adjustment"
                LblTotalUpfront.Text = "Total Upfront Charge"
                LblUpfrontGST.Text = "Upfront Tax"
                chkFullRedeem.Checked = False
                chkFullRedeem.Enabled = False
                calcCpgUpfrontAmt.Enabled = True
            Else ' Redeem
                ' The redemption units are checked only when the account, fund and agent are all
                ' known. Otherwise the check is skipped and the form is still switched to
                ' redemption.
                If sAccountcode <> "" And sFundCode <> "" And sAgentcode <> "" Then
                    CheckRedemptionUnis()
                End If

                RGInvestMode.SelectedIndex = 1
                lblInvestMode.Text = "Redeem By"
                lblUpfrontChargeAmt.Text = "Redemption Fee"
                lblUpfChargeRate.Text = "Redemption Rate"
                lblUpfrontRebate.Text = "Redemption Fee Adj."
                LblTotalUpfront.Text = "Total Redemption Fee"
                LblUpfrontGST.Text = "Redemption Fee Tax"
                ' On redemption the proceeds editor is disabled and the form redeems by units,
                ' index 1.
                calcProceed.Enabled = False
                chkFullRedeem.Checked = False
                chkFullRedeem.Enabled = True
                calcCpgUpfrontAmt.Enabled = False
            End If

            GetEPFTrnCode()

            SetSettDate()
            ResetCalcEditControl()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub calcUpfChargeRate_EditValueChanged(sender As Object, e As EventArgs) Handles calcUpfChargeRate.EditValueChanged
        Try
            ' Charges are recomputed only while bCalc is set, which follows the same rule as
            ' CalcProceedNUnits.
            If bCalc Then

                CalcCharges(True)

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Try
            ' The result of ShowDialog is not checked. A new dialog that is cancelled leaves
            ' FileName empty, which the test below treats as no export.
            Dim dl As SaveFileDialog = New SaveFileDialog
            dl.Filter = "Excel file|*.xls"
            dl.ShowDialog()
            If dl.FileName <> "" Then
                ' Exports the grid's contents to the chosen path in the .xls format.
                gcOrderList.ExportToXls(dl.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
