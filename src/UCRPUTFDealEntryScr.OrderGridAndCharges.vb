' Keeps the order grid's price, unit, proceeds, charge and pay-date cells consistent as the user
' edits them, and fetches commission and upfront charge rates for the deal being entered. The grid
' handler recomputes dependent cells from the edited column and uses the row's qTrnCode to choose
' the sign rules. Because SetRowCellValue raises CellValueChanged again, one edit can cascade
' through several cases of the same handler. The editor and style handlers lock the grid, except
' the Select column, whenever ceActionType is not on its first entry. CalcCharges reads the form's
' fund, agent, stock and campaign state, asks the service for a single row of rates, stores the
' amounts in shared fields and then calls CalcOthers.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenWorkingTransaction
Imports FendarenWorkingReport
Imports System.Windows.Forms
Partial Public Class UCRPUTFDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub gvOrderList_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gvOrderList.CellValueChanged
        Try
            Dim gv As GridView
            gv = CType(sender, GridView)

            Dim sActionCode As String = CType(gv.GetRowCellValue(e.RowHandle, "qTrnCode"), String)
            ' These four codes form one group; any other code, including a null one (IndexOf then
            ' returns -1), falls into the other group.
            Dim ActionList() As String = {"UP", "UI", "UJ", "UN"}
            Dim lActionList As List(Of String) = ActionList.ToList
            Dim iActionIndex As Integer = lActionList.IndexOf(sActionCode)
            ' The three factors start at their values for the listed codes (-1, 1, -1), and the
            ' blocks below switch all three to (1, -1, 1) for every other code, so they always
            ' change together.
            Dim iAction As Integer = -1
            Dim iTrnAction As Integer = 1
            Dim iSign As Integer = -1
            ' This is the sum of the five fee cells as they stand before this edit; the charge
            ' case below builds its own total with freshly computed tax instead.
            Dim dTotalCharges As Double = CType(gv.GetRowCellValue(e.RowHandle, "UPFrCharAmt") + gv.GetRowCellValue(e.RowHandle, "CpgUpFrAmt") + gv.GetRowCellValue(e.RowHandle, "OtherFee") + gv.GetRowCellValue(e.RowHandle, "ServiceFee") + gv.GetRowCellValue(e.RowHandle, "VAT"), Double)
            ' This is the number of decimal places for unit quantities, looked up per stock in
            ' aaUTFSecurityPdf.
            Dim iUnitRounding As Integer = FendarenServices.UtilityService.GetDesc("UnitRounding", "aaUTFSecurityPdf", "qUTFLink", gv.GetRowCellValue(e.RowHandle, "qStockCode"), "")
            Dim dTemp As Double
            Dim dTemp2 As Double
            Dim dTax As Double

            If iActionIndex <= -1 Then
                iAction = 1
            End If
            If iActionIndex <= -1 Then
                iTrnAction = -1
            End If

            If iActionIndex <= -1 Then
                iSign = 1
            End If

            Select Case e.Column.FieldName
                Case "TranPrice"
                    ' For listed codes, units follow from the net amount. For example, SCNetInvAmt
                    ' -1000 at TranPrice 2 with 2 decimals gives round(-500, 2) * -1 = 500 units.
                    If iTrnAction = 1 Then
                        gv.SetRowCellValue(e.RowHandle, "UnitFaceValue", Math.Round((gv.GetRowCellValue(e.RowHandle, "SCNetInvAmt") / gv.GetRowCellValue(e.RowHandle, "TranPrice")), iUnitRounding) * -1)
                    Else
                        ' For other codes, gross follows from price times units with the sign
                        ' flipped. For example, price 2 and units -500 give gross 1000, and
                        ' charges of 10 give net 1000 - 10 = 990.
                        gv.SetRowCellValue(e.RowHandle, "SCGrossProceed", (FendarenServices.UtilityService.CurrencyRound((gv.GetRowCellValue(e.RowHandle, "TranPrice") * gv.GetRowCellValue(e.RowHandle, "UnitFaceValue")), gv.GetRowCellValue(e.RowHandle, "SettCurrency")) * -1))
                        gv.SetRowCellValue(e.RowHandle, "SCNetInvAmt", (gv.GetRowCellValue(e.RowHandle, "SCGrossProceed") - (dTotalCharges * iAction)))
                    End If
                    ' Listed codes report gross as net proceeds; other codes report the amount
                    ' after charges.
                    If iAction = -1 Then
                        gv.SetRowCellValue(e.RowHandle, "SCNetProceed", gv.GetRowCellValue(e.RowHandle, "SCGrossProceed"))
                    Else
                        gv.SetRowCellValue(e.RowHandle, "SCNetProceed", gv.GetRowCellValue(e.RowHandle, "SCNetInvAmt"))
                    End If
                Case "SCGrossProceed"
                    ' The gross value is read from the focused row, not e.RowHandle, and its sign
                    ' is forced. For example, gross 1000 with charges 10 gives net -1000 + 10 =
                    ' -990 for listed codes and 1000 - 10 = 990 for others.
                    dTemp = iSign * Math.Abs(gv.GetFocusedRowCellValue("SCGrossProceed"))
                    gv.SetRowCellValue(e.RowHandle, "SCNetInvAmt", dTemp - (dTotalCharges * iAction))
                    If iTrnAction = 1 Then
                        gv.SetRowCellValue(e.RowHandle, "UnitFaceValue", Math.Round((gv.GetRowCellValue(e.RowHandle, "SCNetInvAmt") / gv.GetRowCellValue(e.RowHandle, "TranPrice")), iUnitRounding) * -1)
                    End If
                    If iAction = -1 Then
                        gv.SetRowCellValue(e.RowHandle, "SCNetProceed", gv.GetRowCellValue(e.RowHandle, "SCGrossProceed"))
                    Else
                        gv.SetRowCellValue(e.RowHandle, "SCNetProceed", gv.GetRowCellValue(e.RowHandle, "SCNetInvAmt"))
                    End If
                Case "UnitFaceValue"
                    ' Units take the sign of iTrnAction. Only other codes recompute net from them;
                    ' for listed codes, units are derived from net elsewhere, and SCGrossProceed
                    ' is not updated here.
                    dTemp2 = iTrnAction * Math.Abs(gv.GetFocusedRowCellValue("UnitFaceValue"))
                    If iTrnAction <> 1 Then
                        dTemp = FendarenServices.UtilityService.CurrencyRound((gv.GetRowCellValue(e.RowHandle, "TranPrice") * dTemp2), gv.GetRowCellValue(e.RowHandle, "SettCurrency")) * -1
                        gv.SetRowCellValue(e.RowHandle, "SCNetInvAmt", dTemp - (dTotalCharges * iAction))
                    End If
                    If iAction = -1 Then
                        gv.SetRowCellValue(e.RowHandle, "SCNetProceed", gv.GetRowCellValue(e.RowHandle, "SCGrossProceed"))
                    Else
                        gv.SetRowCellValue(e.RowHandle, "SCNetProceed", gv.GetRowCellValue(e.RowHandle, "SCNetInvAmt"))
                    End If
                Case "UPFrCharAmt", "CpgUpFrAmt", "OtherFee", "ServiceFee", "VAT"
                    ' The country comes from the row's qStockCode.
                    Dim sCountryID As String = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAASecuritySdf", "qStockCode", gv.GetRowCellValue(e.RowHandle, "qStockCode"), "")
                    ' The tax is the rate-based tax on upfront plus campaign upfront, plus a fixed
                    ' UPF amount when that base is nonzero, plus the same pair for the service fee
                    ' under USF, each rounded to the settlement currency. OtherFee is untaxed. IIf
                    ' evaluates both branches, so the fixed-amount lookups run even when the base
                    ' is zero. For example, 100 upfront at a 6% rate, with no fixed amount and no
                    ' service fee, gives tax 6.
                    dTax = FendarenServices.UtilityService.CurrencyRound((gv.GetRowCellValue(e.RowHandle, "UPFrCharAmt") + gv.GetRowCellValue(e.RowHandle, "CpgUpFrAmt")) * FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("UPF", gv.GetRowCellValue(e.RowHandle, "ValueDate"), sCountryID, gv.GetRowCellValue(e.RowHandle, "qFundCode"), gv.GetRowCellValue(e.RowHandle, "qStockCode"), gv.GetRowCellValue(e.RowHandle, "qCPCode")), gv.GetRowCellValue(e.RowHandle, "SettCurrency")) +
                        FendarenServices.UtilityService.CurrencyRound(IIf((gv.GetRowCellValue(e.RowHandle, "UPFrCharAmt") + gv.GetRowCellValue(e.RowHandle, "CpgUpFrAmt")) = 0, 0, FendarenServices.UtilityService.GetTaxFixAmtByTaxCodeNDate("UPF", gv.GetRowCellValue(e.RowHandle, "ValueDate"), sCountryID, gv.GetRowCellValue(e.RowHandle, "qFundCode"), gv.GetRowCellValue(e.RowHandle, "qStockCode"), gv.GetRowCellValue(e.RowHandle, "qCPCode"))), gv.GetRowCellValue(e.RowHandle, "SettCurrency")) +
                        FendarenServices.UtilityService.CurrencyRound(gv.GetRowCellValue(e.RowHandle, "ServiceFee") * FendarenServices.UtilityService.GetTaxRateByTaxCodeNDate("USF", gv.GetRowCellValue(e.RowHandle, "ValueDate"), sCountryID, gv.GetRowCellValue(e.RowHandle, "qFundCode"), gv.GetRowCellValue(e.RowHandle, "qStockCode"), gv.GetRowCellValue(e.RowHandle, "qCPCode")), gv.GetRowCellValue(e.RowHandle, "SettCurrency")) +
                        FendarenServices.UtilityService.CurrencyRound(IIf(gv.GetRowCellValue(e.RowHandle, "ServiceFee") = 0, 0, FendarenServices.UtilityService.GetTaxFixAmtByTaxCodeNDate("USF", gv.GetRowCellValue(e.RowHandle, "ValueDate"), sCountryID, gv.GetRowCellValue(e.RowHandle, "qFundCode"), gv.GetRowCellValue(e.RowHandle, "qStockCode"), gv.GetRowCellValue(e.RowHandle, "qCPCode"))), gv.GetRowCellValue(e.RowHandle, "SettCurrency"))
                    ' The tax computed above is written to the VAT cell and takes its place here,
                    ' unlike dTotalCharges.
                    If e.Column.FieldName <> "VAT" Then gv.SetRowCellValue(e.RowHandle, "VAT", dTax)
                    ' For example, fees of 100 plus tax 6 give SCGrossProceed + 106 for listed
                    ' codes and SCGrossProceed - 106 for others.
                    gv.SetRowCellValue(e.RowHandle, "SCNetInvAmt", gv.GetRowCellValue(e.RowHandle, "SCGrossProceed") - ((gv.GetRowCellValue(e.RowHandle, "UPFrCharAmt") + gv.GetRowCellValue(e.RowHandle, "CpgUpFrAmt") + gv.GetRowCellValue(e.RowHandle, "OtherFee") + gv.GetRowCellValue(e.RowHandle, "ServiceFee") + dTax) * iAction))
                    If iTrnAction = 1 Then
                        gv.SetRowCellValue(e.RowHandle, "UnitFaceValue", Math.Round((gv.GetRowCellValue(e.RowHandle, "SCNetInvAmt") / gv.GetRowCellValue(e.RowHandle, "TranPrice")), iUnitRounding) * -1)
                    End If
                    If iAction = -1 Then
                        gv.SetRowCellValue(e.RowHandle, "SCNetProceed", gv.GetRowCellValue(e.RowHandle, "SCGrossProceed"))
                    Else
                        gv.SetRowCellValue(e.RowHandle, "SCNetProceed", gv.GetRowCellValue(e.RowHandle, "SCNetInvAmt"))
                    End If
                Case "ValueDate"

                    ' The pay date comes from the settlement-date service, using the row's stock,
                    ' agent, transaction code and value date.
                    Dim dtPayDate As DateTime = FendarenServices.RadarUTFService.GetUTFSettDate(CType(gv.GetRowCellValue(e.RowHandle, "qStockCode"), String), CType(gv.GetRowCellValue(e.RowHandle, "AgentCode"), String), CType(gv.GetRowCellValue(e.RowHandle, "qTrnCode"), String), CType(gv.GetRowCellValue(e.RowHandle, "ValueDate"), DateTime), 1)
                    gv.SetRowCellValue(e.RowHandle, "PayDate", dtPayDate)

            End Select

        Catch ex As Exception
            ' The policy's result decides whether the error is rethrown or is only handled.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub gvOrderList_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs)
        Dim gv As GridView
        gv = CType(sender, GridView)

        ' When the action type is not the first entry, every column except Select is read-only.
        ' Both operands are evaluated, because And does not short-circuit.
        If ceActionType.SelectedIndex <> 0 And gv.FocusedColumn.FieldName <> "Select" Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub gvOrderList_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles gvOrderList.RowCellStyle
        Dim gv As GridView
        gv = CType(sender, GridView)
        ' Every cell is painted white while the grid is locked by the same condition.
        If ceActionType.SelectedIndex <> 0 Then e.Appearance.BackColor = Color.White
    End Sub

    Private Sub CalcCharges(Optional v_bOvr As Boolean = False)

        Try
            ' Charges are fetched only with fund, agent, stock and campaign all set, and bCalc on;
            ' otherwise nothing changes.
            If ((sFundCode <> "") And (sAgentcode <> "") And (sStockcode <> "")) And cmbCampaignCode.EditValue <> "" And bCalc Then
                reCalOnOff = False
                Dim sTrnCode As String = "UP"

                ' Text that matches no case keeps the default "UP".
                Select Case UCase(cmbTrnCode.EditValue)
                    Case "PURCHASE"
                        sTrnCode = "UP"
                    Case "REDEEM"
                        sTrnCode = "US"
                    Case "SWITCH IN"
                        sTrnCode = "UI"
                    Case "SWITCH OUT"
                        sTrnCode = "UO"
                    Case "TRANSFER IN"
                        sTrnCode = "UJ"
                    Case "TRANSFER OUT"
                        sTrnCode = "UK"
                End Select

                Dim dtCharges As New DataTable

                ' The service gets the absolute gross, so the sign of dGrossProceed does not
                ' affect the rate lookup; the current upfront rate and v_bOvr go with it.
                dtCharges = FendarenServices.RadarUTFService.GetUTFCommisionChargesRate(CType(dtpValueDate.EditValue, DateTime), sStockcode, sAgentcode, sFundCode, cmbCampaignCode.EditValue, Math.Abs(dGrossProceed), sTrnCode, v_bOvr, calcUpfChargeRate.Value)
                ' Only the first transaction type loads campaign and commission figures; every
                ' other type keeps the upfront amount and rate and zeroes the rest.
                If cmbTrnCode.SelectedIndex = 0 Then
                    If dtCharges.Rows.Count = 1 Then
                        ' A non-empty sErrMsg only warns; the returned amounts are still applied.
                        If dtCharges.Rows(0)("sErrMsg") <> "" Then MessageBox.Show(CType(dtCharges.Rows(0)("sErrMsg"), String), "Commission Chart Not Found!", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        dUpFrontAmount = dtCharges.Rows(0)("UpfrontAmount")
                        dCpgUpFrontAmt = dtCharges.Rows(0)("CpgUpfrontAmt")
                        dUpfrontGST = 0

                        calcUpfChargeRate.Value = dtCharges.Rows(0)("UpfrontRate")
                        txtCpgUpFrontRate.Text = Format(dtCharges.Rows(0)("CpfUpfrontRate"), "0.00%")
                        dCommAmount = dtCharges.Rows(0)("CommAmount")
                        dCpgCommAmt = dtCharges.Rows(0)("CpgCommAmt")
                        txtBaseCommRate.Text = Format(dtCharges.Rows(0)("CommRate"), "0.00%")
                        txtCpgCommRate.Text = Format(dtCharges.Rows(0)("CpgCommRate"), "0.00%")
                        ' A ChargeCode of "0" is shown as N/A.
                        If dtCharges.Rows(0)("ChargeCode") = "0" Then
                            txtChargeCode.Text = "N/A"
                        Else
                            txtChargeCode.Text = dtCharges.Rows(0)("ChargeCode")
                        End If

                    Else
                        ' Anything other than exactly one row, including none, is treated as a
                        ' failure and goes to the exception policy below.
                        Throw New Exception("Fail to retrieve charges amount!")
                    End If
                Else
                    If dtCharges.Rows.Count = 1 Then
                        If dtCharges.Rows(0)("sErrMsg") <> "" Then MessageBox.Show(CType(dtCharges.Rows(0)("sErrMsg"), String), "Commission Chart Not Found!", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        dUpFrontAmount = dtCharges.Rows(0)("UpfrontAmount")
                        dCpgUpFrontAmt = 0

                        calcUpfChargeRate.Value = dtCharges.Rows(0)("UpfrontRate")
                        txtCpgUpFrontRate.Text = Format(0, "0.00%")
                        dCommAmount = 0
                        dCpgCommAmt = 0
                        txtBaseCommRate.Text = Format(0, "0.00%")
                        txtCpgCommRate.Text = Format(0, "0.00%")
                        txtChargeCode.Text = "N/A"
                    Else
                        Throw New Exception("Fail to retrieve charges amount!")
                    End If
                End If

                ' CalcOthers runs only after the shared charge fields above have been refreshed.
                CalcOthers()
                reCalOnOff = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
