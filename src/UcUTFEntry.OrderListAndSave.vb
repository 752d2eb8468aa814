' Loads a chosen order from the order list grid back into the entry fields for editing, and saves
' the entered orders. On double-click, the handler checks that the transaction can still be
' edited, using server data for saved rows and grid values for "NEW" rows. It then copies the
' row's values into the controls and shared fields, derives the display rates, and removes the row
' from the shared table DTOrder. The save handler calls SaveOrder, reports any semicolon-separated
' exception text, and clears the grid and screen only on success.
Imports DevExpress.Office.History
Imports DevExpress.PivotGrid.CriteriaOperatorQueryTranslator
Imports System.ServiceModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef
Imports ExceptionPolicy = FendarenCommonLib.ExceptionPolicy.ExceptionPolicy

Partial Public Class UcUTFEntry
    Inherits DevExpress.XtraEditors.XtraUserControl


    Private Sub gcOrderList_DoubleClick(sender As Object, e As EventArgs) Handles gcOrderList.DoubleClick
        Try
            ' DTOrder is taken from the grid's data source so that the row deletion and
            ' AcceptChanges further down act on the same table the grid shows.
            DTOrder = gcOrderList.DataSource
            Dim sTrnID As String = gvOrderList.GetFocusedRowCellValue(gccOrderID)
            Dim sStatus As String

            ' Saved transactions are re-read from the server so the current Uploaded flag and
            ' breach ID are checked. If the server returns no row, or the row is still "NEW", the
            ' grid's own values are used instead.
            If sTrnID <> "NEW" Then
                Dim DT As New RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnDataTable
                DT = FendarenServices.RadarUTFService.GetFOUTFTrnByTrnID(sTrnID)

                If DT.Rows.Count > 0 Then
                    sStatus = DT.Item(0).Uploaded
                    sBreachID = DT.Item(0).qBreachID
                Else
                    sStatus = gvOrderList.GetFocusedRowCellValue(gccStatus)
                    sBreachID = gvOrderList.GetFocusedRowCellValue(gccBreachID)
                End If
            Else
                sStatus = gvOrderList.GetFocusedRowCellValue(gccStatus)
                sBreachID = gvOrderList.GetFocusedRowCellValue(gccBreachID)
            End If

            ' Only a status of "N" (after trimming) allows editing. Any other status reloads the
            ' order list through LoadOrder and leaves the form as it was.
            If sStatus.Trim <> "N" Then
                MessageBox.Show("Unable to Edit. Transaction already approved, breached or processed!", "Unable to Edit", MessageBoxButtons.OK, MessageBoxIcon.Information)


                LoadOrder()
                Exit Sub
            End If

            ' A saved transaction with a breach ID is refused, while a "NEW" row with a breach ID
            ' may still be edited.
            If sBreachID <> "" And sTrnID <> "NEW" Then
                MessageBox.Show("Unable to Edit Breach Transaction. Please Cancel and Recreate!", "Unable to Edit", MessageBoxButtons.OK, MessageBoxIcon.Information)


                LoadOrder()

                Exit Sub
            End If

            ' bCalc stays False while the controls are filled. It is set back to True at the end
            ' of the Try and also in the Catch, so an exception cannot leave it False.
            bCalc = False

            With gvOrderList

                txtOrderID.EditValue = .GetFocusedRowCellValue(gccOrderID)
                dtpTradeDate.EditValue = .GetFocusedRowCellValue(gccTradeDate) 
                dtpValueDate.EditValue = .GetFocusedRowCellValue(gccValueDate) 

                ' Each combo is loaded with the row's code before SetMyValue selects it, and the
                ' fund, account and agent codes are then read back from the combos.
                LoadCmb(cmbFundCode, .GetFocusedRowCellValue(gccFundCode))
                cmbFundCode.SetMyValue(.GetFocusedRowCellValue(gccFundCode))
                LoadCmb(cmbAccountCode, .GetFocusedRowCellValue(gccAccountCode))
                cmbAccountCode.SetMyValue(.GetFocusedRowCellValue(gccAccountCode))
                LoadCmb(cmbAgentCode, .GetFocusedRowCellValue(gccAgentCode))
                cmbAgentCode.SetMyValue(.GetFocusedRowCellValue(gccAgentCode))
                sFundCode = cmbFundCode.EditValue
                sAccountcode = cmbAccountCode.EditValue
                sOriAccCode = .GetFocusedRowCellValue(gccOriAccCode)
                sAccountName = .GetFocusedRowCellValue(gccAccName)

                sAgentcode = cmbAgentCode.EditValue
                ' Called only after the fund, account and agent codes have been stored in the
                ' shared fields. The rate branch further down reads iUpfrCalMethod.
                Call GetUpFrCalMethod()

                ' "UP" selects index 0 and "US" selects index 1. Any other code leaves the current
                ' selection unchanged.
                Select Case .GetFocusedRowCellValue(gccTrnCode)
                    Case "UP"
                        cmbTrnCode.SelectedIndex = 0
                    Case "US"
                        cmbTrnCode.SelectedIndex = 1
                End Select

                dtpExpSettleDate.EditValue = .GetFocusedRowCellValue(gccExpSettleDate)
                dtpActualSettle.EditValue = .GetFocusedRowCellValue(gccActSettleDate)

                cmbSettleMethod.SetMyValue(.GetFocusedRowCellValue(gccSettleMethod))
                cmbPRSContributeType.SetMyValue(.GetFocusedRowCellValue(gccPRSContributeType))

                LoadCmb(cmbCampaignCode, .GetFocusedRowCellValue(gccCampaignCode))
                cmbCampaignCode.SetMyValue(.GetFocusedRowCellValue(gccCampaignCode))
                LoadCmb(cmbCPCode, .GetFocusedRowCellValue(gccCPCode))
                cmbCPCode.SetMyValue(.GetFocusedRowCellValue(gccCPCode))

                dOrderUnit = .GetFocusedRowCellValue(gccOrderUnits)
                ' The gross proceed is multiplied by iProceedSign, the same factor applied to the
                ' net investment amount further down.
                dProceed = .GetFocusedRowCellValue(gccGrossProceed) * iProceedSign
                dUpFrontAmount = .GetFocusedRowCellValue(gccUPFrChargeAmt)
                dCpgUpFrontAmt = .GetFocusedRowCellValue(gccCpgUpfrontAmt)
                dCommAmount = .GetFocusedRowCellValue(gccBaseCommAmt)
                dCpgCommAmt = .GetFocusedRowCellValue(gccCpgCommAmt)
                dUpfrontRebate = .GetFocusedRowCellValue(gccUpfrontRebate)
                dCommAdj = .GetFocusedRowCellValue(gccCommAdj)
                dBankCharges = .GetFocusedRowCellValue(gccBankCharges)

                txtChargeCode.Text = .GetFocusedRowCellValue(gccChargeCode)
                txtChequeNo.Text = .GetFocusedRowCellValue(gccSettleReconKey)

                ' Index 0 is chosen only when a proceed exists without units. For example, proceed
                ' 1000 with units 0 gives 0, and proceed 1000 with units 500 gives 1.
                If (dProceed <> 0 And dOrderUnit = 0) Then
                    RGInvestMode.SelectedIndex = 0
                Else
                    RGInvestMode.SelectedIndex = 1
                End If

                ' Units are rounded to the fund's digit count, away from zero. For example, with
                ' iRound 2, 10.125 becomes 10.13.
                Dim iRound As Integer = FendarenServices.RadarUTFService.GetUnitRounding(sFundCode)

                calcProceed.Value = dProceed
                calcOrderUnits.Value = Math.Round(dOrderUnit, iRound, MidpointRounding.AwayFromZero)

                calcOrderPrice.Value = .GetFocusedRowCellValue(gccOrderPrice)

                calcUpfChargeRate.Value = .GetFocusedRowCellValue(gccUPFrCharRate)
                calcUpfChargeAmt.Value = dUpFrontAmount
                calcCpgUpfrontAmt.Value = dCpgUpFrontAmt

                ' With method 0 the rate is amount / proceed: proceed 1000 and campaign upfront 20
                ' give 0.02, shown as "2.00%". Otherwise the rate is proceed / (proceed − amount)
                ' − 1: 1000 / 980 − 1 is 0.0204 after rounding, shown as "2.04%". A zero
                ' denominator shows 0%.
                If iUpfrCalMethod = 0 Then
                    txtCpgUpFrontRate.Text = Format(IIf(dProceed = 0, 0, Math.Round(dCpgUpFrontAmt / dProceed, 4, MidpointRounding.AwayFromZero)), "0.00%")
                    txtActualUpfRate.Text = Format(IIf(dProceed = 0, 0, Math.Round((dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate) / dProceed, 4, MidpointRounding.AwayFromZero)), "0.00%")
                Else
                    txtCpgUpFrontRate.Text = Format(IIf(dProceed - dCpgUpFrontAmt = 0, 0, Math.Round(dProceed / (dProceed - dCpgUpFrontAmt) - 1, 4, MidpointRounding.AwayFromZero)), "0.00%")
                    txtActualUpfRate.Text = Format(IIf((dProceed - (dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate)) = 0, 0, Math.Round(dProceed / (dProceed - (dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate)) - 1, 4, MidpointRounding.AwayFromZero)), "0.00%")
                End If

                ' The actual commission rate uses base, campaign and adjustment amounts over
                ' proceed. For example, (10 + 5 + 0) / 1000 gives "1.50%".
                txtActualCommRate.Text = Format(IIf(dProceed = 0, 0, Math.Round((dCommAmount + dCpgCommAmt + dCommAdj) / dProceed, 4, MidpointRounding.AwayFromZero)), "0.00%")


                calcUpfRebate.Value = dUpfrontRebate

                ' The total upfront charge includes the rebate, matching the numerator of the
                ' actual upfront rate above.
                calcTotUpfCharge.Value = (dUpFrontAmount + dCpgUpFrontAmt + dUpfrontRebate)

                txtBaseCommRate.Text = Format(.GetFocusedRowCellValue(gccBaseCommRate), "0.00%")
                txtCpgCommRate.Text = Format(IIf(dProceed = 0, 0, Math.Round(dCpgCommAmt / dProceed, 4, MidpointRounding.AwayFromZero)), "0.00%")


                calcBaseCommAmt.Value = dCommAmount
                calcCpgCommAmt.Value = dCpgCommAmt
                calcCommAdj.Value = dCommAdj
                calcTotCommAmt.Value = dCommAmount + dCpgCommAmt + dCommAdj

                calcBankCharges.Value = dBankCharges

                calcNetInvAmt.Value = .GetFocusedRowCellValue(gccNetInvAmt) * iProceedSign

                CalcUpfrontGSTAmt.Value = .GetFocusedRowCellValue(gccUpfrontGST)

                txtReferenceId.Text = .GetFocusedRowCellValue(gccReferenceNo)
                txtReleaseControl.Text = .GetFocusedRowCellValue(gccReleaseControl)
                cmbBankAccNo.SetMyValue(.GetFocusedRowCellValue(gccBankAccNo))
                txtEPFTransactionCode.Text = .GetFocusedRowCellValue(gccEPFTransactionCode)

                mmRemarks.Text = .GetFocusedRowCellValue(gccRemarks)

                chkFullRedeem.Checked = .GetFocusedRowCellValue(gccFullRedeem)

                ' sBreachID is overwritten with the grid value here, even when the server value
                ' was read earlier, before PopulateBreachDesc runs.
                sBreachID = .GetFocusedRowCellValue(gccBreachID)
                Call PopulateBreachDesc()
            End With

            ' The loaded row is removed from the table. AcceptChanges then commits the deletion so
            ' the row is gone rather than kept as deleted, and the grid is rebound and refitted.
            If gvOrderList.FocusedRowHandle > -1 Then
                gvOrderList.DeleteRow(gvOrderList.FocusedRowHandle)
            End If
            DTOrder.AcceptChanges()
            gcOrderList.DataSource = DTOrder
            gvOrderList.RefreshData()
            gvOrderList.BestFitColumns()

            ' Save stays disabled after a row is loaded into the editor.
            btnSave.Enabled = False
            bCalc = True

        Catch ex As Exception
            bCalc = True
            ' The exception is rethrown only when the policy handler returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim sMsg As String = ""
            ' sMsg is read after the call, either as exception text on success or as the reason on
            ' failure.
            If SaveOrder(sMsg) Then
                Dim sContent As String = ""
                If sMsg <> "" Then
                    ' Each semicolon becomes a line break, so "A;B" is shown as two lines under
                    ' the success message.
                    sContent = Replace(sMsg, ";", vbCrLf)
                End If

                MessageBox.Show("Data Successfully Saved" + IIf(sMsg = "", ".", " With Exceptions." & vbCrLf & sContent), "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The grid is unbound before ResetScreen, and only after a successful save.
                gcOrderList.DataSource = Nothing
                ResetScreen()
            Else
                ' On failure the message from SaveOrder follows "Process Aborted!", and the grid
                ' and entry fields are left as they were.
                MessageBox.Show("Process Aborted! " & sMsg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
