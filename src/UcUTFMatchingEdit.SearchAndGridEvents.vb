' Event handlers behind a matching-edit screen that picks a unit-trust order, shows its rows in a
' grid and lets the user adjust amounts. The search button fills the header fields from a listing
' dialog and loads the grid. The account-type and transaction-mode combos cascade into the
' transaction-code list, which becomes the code pattern in sTrnCode. Grid edits re-derive signed
' amounts on the focused row, and the summary boxes push totals onto the "CompanyTrn" row. All
' handlers share DT, sTrnCode and the bGridCalc, bGridCalcCheck and bSumCalc switches with the
' rest of the class.
Imports FendarenMultilingual.ML
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarUTF.DsProUTFFo
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.FendarenServices.MiscelleneousService
Imports FendarenCommonLib.MsgHelper
Imports FendarenCommonLib.PolicyHelper
Imports FendarenCommonLib.FendarenException
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenControls

Partial Public Class UcUTFMatchingEdit
    Inherits DevExpress.XtraEditors.XtraUserControl

	''' <summary>
	''' Runs only when the dvpCP validator passes. The grid and order fields are cleared before the
	''' dialog opens, so a cancelled search leaves no stale order showing.
	''' </summary>
	Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click
        Try
            If dvpCP.Validate Then
                Grid_Data.DataSource = Nothing
                cmbStockCode.SetMyValue("")
                txtStockName.Text = ""
                cmbTrnCode.Text = ""
                txtOrderID.Text = ""

                Dim FrmSearch As New FormUTFFoTrnListing("F", cmbCPCode.EditValue, cmbAccountType.EditValue, CmbTranMode.EditValue)
                FrmSearch.ShowDialog()
                ' The fields passed here are read back on the following lines to fill the header,
                ' so this call must come before them.
                FrmSearch.GetUTFFoOrderID(sUTFOrderID, sStockCode, sTrnGrp, sSelCPCode, dtValueDate, sStockName, False, "", "", Date.MinValue, "")
                FrmSearch.Dispose()
                ' "%%" means any counterparty was searched, so the counterparty of the chosen
                ' order replaces the wildcard.
                If cmbCPCode.EditValue = "%%" Then cmbCPCode.SetMyValue(sSelCPCode)
                cmbTrnCode.Text = sTrnGrp
                cmbStockCode.SetMyValue(sStockCode)
                txtStockName.Text = sStockName
                dtpValueDate.EditValue = dtValueDate
                txtOrderID.Text = sUTFOrderID

                ' An empty order ID leaves the grid unbound.
                If sUTFOrderID <> "" Then LoadGrid()
            End If
        Catch ex As Exception
            ' The policy decides whether the exception is rethrown or only handled; every handler
            ' in this class uses the same pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

    ''' <summary>
    ''' Commits pending edits in DT so row states reset, rebinds the grid and refits the columns.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs)
        Try
            DT = Grid_Data.DataSource
            DT.AcceptChanges()
            Grid_Data.DataSource = DT
            GridView.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

	''' <summary>
	''' Rebuilds the transaction-code list for the chosen mode. "ALL" is offered only when the
	''' account type is not CASH, so index 0 is "ALL" for those types and the first concrete code
	''' otherwise. Selecting index 0 raises cmbTrnCode_SelectedIndexChanged, which sets sTrnCode.
	''' For example, CASH with mode 1 selects "Switch In", giving "UI". A mode index outside 0 to 2
	''' leaves only the optional "ALL" entry, with nothing selected.
	''' </summary>
	Private Sub CmbTranMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbTranMode.SelectedIndexChanged
        Try
            cmbTrnCode.Properties.Items.Clear()
            If cmbAccountType.EditValue <> "CASH" Then cmbTrnCode.Properties.Items.Add("ALL")
            If CmbTranMode.SelectedIndex = 0 Then
                cmbTrnCode.Properties.Items.Add("Purchase")
                cmbTrnCode.Properties.Items.Add("Sale")
                cmbTrnCode.Properties.Items.Add("Cancel")
                cmbTrnCode.SelectedIndex = 0
            ElseIf CmbTranMode.SelectedIndex = 1 Then
                cmbTrnCode.Properties.Items.Add("Switch In")
                cmbTrnCode.Properties.Items.Add("Switch Out")
                cmbTrnCode.SelectedIndex = 0
            ElseIf CmbTranMode.SelectedIndex = 2 Then
                cmbTrnCode.Properties.Items.Add("Transfer In")
                cmbTrnCode.Properties.Items.Add("Transfer Out")
                cmbTrnCode.SelectedIndex = 0
            End If
        Catch ex As Exception
			If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
				Throw
			End If
		End Try
	End Sub

    ''' <summary>
    ''' Keeps the footer summaries in step with the selected rows.
    ''' </summary>
    Private Sub GridView_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView.SelectionChanged
        Try
            GridView.UpdateSummary()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Changing the account type clears both the grid and DT, since the loaded rows belong to the
    ''' old type.
    ''' </summary>
    Private Sub cmbAccountType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccountType.SelectedIndexChanged
        Try
            Grid_Data.DataSource = Nothing 'Clear grid data
            DT.Clear()

            Select Case cmbAccountType.SelectedIndex
                ' Index 0 keeps the value and settlement dates editable and shows the settle
                ' group. Indexes 1 and 2 hide them and set iPRSFlag or iEPFFlag, so at most one of
                ' the two flags is 1. Any other index leaves the flags as they were.
                Case 0
                    calcFinalPrice.Enabled = False
                    dtpValueDate.Enabled = True
                    dtpSettleDate.Enabled = True
                    grpTotal.Enabled = False

                    lblPrice.Visible = True
                    calcFinalPrice.Visible = True
                    txtSettleGroup.Text = ""
                    txtSettleGroup.Visible = True
                    lblSettleGroup.Visible = True
                    grpDate.Visible = True
                    iPRSFlag = 0
                    iEPFFlag = 0
                Case 1
                    calcFinalPrice.Enabled = False
                    dtpValueDate.Enabled = False
                    dtpSettleDate.Enabled = False
                    grpTotal.Enabled = False

                    lblPrice.Visible = True
                    calcFinalPrice.Visible = True
                    txtSettleGroup.Text = ""
                    txtSettleGroup.Visible = False
                    lblSettleGroup.Visible = False
                    grpDate.Visible = False
                    iPRSFlag = 1
                    iEPFFlag = 0
                Case 2
                    calcFinalPrice.Enabled = False
                    dtpValueDate.Enabled = False
                    dtpSettleDate.Enabled = False
                    grpTotal.Enabled = False

                    lblPrice.Visible = True
                    calcFinalPrice.Visible = True
                    txtSettleGroup.Text = ""
                    txtSettleGroup.Visible = False
                    lblSettleGroup.Visible = False
                    grpDate.Visible = False
                    iPRSFlag = 0
                    iEPFFlag = 1
            End Select

            HandleGridAppearance()
            ' Going through -1 forces SelectedIndexChanged to fire even if the mode was already 0,
            ' so the code list is rebuilt with or without "ALL" for the new account type.
            CmbTranMode.SelectedIndex = -1
            CmbTranMode.SelectedIndex = 0
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Recalculates only when bGridCalc is set and DT has rows. All changes go to the focused row,
    ''' so this assumes the edited cell belongs to it.
    ''' </summary>
    Private Sub GridView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView.CellValueChanged
        Try
            If bGridCalc = True Then
                If DT Is Nothing OrElse DT.Rows.Count <= 0 Then Exit Sub
                Dim ETR As spUTFMatchingProcessEditRow
                ETR = GridView.GetFocusedDataRow()

                ' A code found in sBuyCode is a purchase (cnt >= 0). Purchases keep all three
                ' multipliers at -1 and 1 as initialised. Any other code sets them all to 1, so
                ' units become fixed and gross is derived from price times units.
                Dim cnt As Integer = sBuyCode.ToList.IndexOf(ETR.qTrnCode) 'Check code existence in Purchase list
                Dim iChangeSign As Integer = -1 'Covert the sign
                Dim iCalcMethods As Integer = 1 '1 for Price, -1 for unit (amount to be fixed)
                Dim iGrossSign As Integer = -1 'Covert the sign

                If cnt <= -1 Then iChangeSign = 1
                If cnt <= -1 Then iCalcMethods = -1
                If cnt <= -1 Then iGrossSign = 1

                If bGridCalcCheck = True Then
                    If e.Column.FieldName = "TranPrice" Then
                        ETR.TranPrice = Math.Abs(GridView.GetFocusedRowCellValue("TranPrice"))
                        ' The net amount is gross minus the charges times iChangeSign. Purchase
                        ' example: gross -1000 with charges totalling 20 gives -1000 - (-20) =
                        ' -980.
                        ETR.NetInvAmt = ETR.GrossProceed - ((ETR.UpfrontCharge + ETR.UpfrontRebate + ETR.CpgUpFrAmt + ETR.BankCharges + ETR.ServiceFee + ETR.GSTAmount) * iChangeSign)
                        If iCalcMethods = 1 Then
                            ' Purchase example continued: a price of 2 gives units Round(-980 / 2)
                            ' * -1 = 490, rounded to UnitRounding places.
                            ETR.TranUnit = Math.Round(ETR.NetInvAmt / ETR.TranPrice, ETR.UnitRounding) * -1
                        Else
                            ' Non-purchase example: price 2 and units 100 give gross -200 after
                            ' currency rounding in the settlement currency.
                            ETR.GrossProceed = UtilityService.CurrencyRound(ETR.TranPrice * ETR.TranUnit, ETR.SettleCurrency) * -1
                        End If
                    End If

                    If e.Column.FieldName = "GrossProceed" Then
                        ' A typed gross keeps its size, and its sign is forced by iGrossSign,
                        ' negative for purchases.
                        ETR.GrossProceed = iGrossSign * Math.Abs(GridView.GetFocusedRowCellValue("GrossProceed"))
                        ETR.NetInvAmt = ETR.GrossProceed - ((ETR.UpfrontCharge + ETR.UpfrontRebate + ETR.CpgUpFrAmt + ETR.BankCharges + ETR.ServiceFee + ETR.GSTAmount) * iChangeSign)
                        If iCalcMethods = 1 Then
                            ETR.TranUnit = Math.Round(ETR.NetInvAmt / ETR.TranPrice, ETR.UnitRounding) * -1
                        End If
                    End If

                    If e.Column.FieldName = "TranUnit" Then
                        ' Units are stored negative for purchases and positive otherwise. Only
                        ' non-purchases re-derive gross and net from them.
                        ETR.TranUnit = iCalcMethods * Math.Abs(GridView.GetFocusedRowCellValue("TranUnit"))
                        If iCalcMethods <> 1 Then
                            ETR.GrossProceed = UtilityService.CurrencyRound(ETR.TranPrice * ETR.TranUnit, ETR.SettleCurrency) * -1
                            ETR.NetInvAmt = ETR.GrossProceed - ((ETR.UpfrontCharge + ETR.UpfrontRebate + ETR.CpgUpFrAmt + ETR.BankCharges + ETR.ServiceFee + ETR.GSTAmount) * iChangeSign)
                        End If
                    End If

                    If e.Column.FieldName = "UpfrontCharge" Or e.Column.FieldName = "UpfrontRebate" Or e.Column.FieldName = "CpgUpFrAmt" Or e.Column.FieldName = "BankCharges" Or e.Column.FieldName = "ServiceFee" Or e.Column.FieldName = "GSTAmount" Then
                        ' The edited charge is copied into the row before anything that depends on
                        ' it is recomputed.
                        ETR.Item(e.Column.FieldName) = GridView.GetFocusedRowCellValue(e.Column.FieldName)

                        ' GST is recomputed only for upfront, rebate, CPG and service-fee edits,
                        ' so a BankCharges edit keeps the current GST.
                        If e.Column.FieldName = "UpfrontCharge" Or e.Column.FieldName = "UpfrontRebate" Or e.Column.FieldName = "CpgUpFrAmt" Or e.Column.FieldName = "ServiceFee" Then
                            Dim sTaxCountryID As String = UtilityService.GetDesc("qCountryID", "aaAAASecuritySdf", "qStockCode", cmbStockCode.EditValue, "")
                            ' GST is the sum of four separately rounded parts: the UPF rate times
                            ' upfront plus rebate plus CPG, a fixed UPF amount, the USF rate times
                            ' the service fee, and a fixed USF amount. Each fixed amount is added
                            ' only when its base is non-zero. The tax country comes from the
                            ' header stock code, and the rates use the header value date.
                            ETR.GSTAmount = UtilityService.CurrencyRound(((ETR.UpfrontCharge + ETR.UpfrontRebate + ETR.CpgUpFrAmt) * UtilityService.GetTaxRateByTaxCodeNDate("UPF", dtpValueDate.EditValue, sTaxCountryID, ETR.qFundCode, ETR.qStockCode, ETR.qCPCode)), ETR.SettleCurrency) + UtilityService.CurrencyRound(IIf((ETR.UpfrontCharge + ETR.UpfrontRebate + ETR.CpgUpFrAmt) = 0, 0, UtilityService.GetTaxFixAmtByTaxCodeNDate("UPF", dtpValueDate.EditValue, sTaxCountryID, ETR.qFundCode, ETR.qStockCode, ETR.qCPCode)), ETR.SettleCurrency) + UtilityService.CurrencyRound((ETR.ServiceFee * UtilityService.GetTaxRateByTaxCodeNDate("USF", dtpValueDate.EditValue, sTaxCountryID, ETR.qFundCode, ETR.qStockCode, ETR.qCPCode)), ETR.SettleCurrency) + UtilityService.CurrencyRound(IIf(ETR.ServiceFee = 0, 0, UtilityService.GetTaxFixAmtByTaxCodeNDate("USF", dtpValueDate.EditValue, sTaxCountryID, ETR.qFundCode, ETR.qStockCode, ETR.qCPCode)), ETR.SettleCurrency)
                        End If
                        ETR.NetInvAmt = ETR.GrossProceed - ((ETR.UpfrontCharge + ETR.UpfrontRebate + ETR.CpgUpFrAmt + ETR.BankCharges + ETR.ServiceFee + ETR.GSTAmount) * iChangeSign)
                        If iCalcMethods = 1 Then
                            ETR.TranUnit = Math.Round(ETR.NetInvAmt / ETR.TranPrice, ETR.UnitRounding) * -1
                        End If
                    End If
                Else 'Disable grid calculations
                    If e.Column.FieldName = "GrossProceed" Then
                        ETR.GrossProceed = iGrossSign * Math.Abs(GridView.GetFocusedRowCellValue("GrossProceed"))
                    End If

                    If e.Column.FieldName = "TranUnit" Then
                        ETR.TranUnit = iCalcMethods * Math.Abs(GridView.GetFocusedRowCellValue("TranUnit"))
                    End If

                    If e.Column.FieldName = "TranPrice" Then
                        ETR.TranPrice = Math.Abs(GridView.GetFocusedRowCellValue("TranPrice"))
                    End If
                End If

                ' Net is recomputed after both branches, so charges edited while calculations are
                ' disabled still reach NetInvAmt.
                ETR.NetInvAmt = ETR.GrossProceed - ((ETR.UpfrontCharge + ETR.UpfrontRebate + ETR.CpgUpFrAmt + ETR.BankCharges + ETR.ServiceFee + ETR.GSTAmount) * iChangeSign)

                ' Purchases report gross as NetProceed, and other codes report the net amount
                ' after charges.
                If iChangeSign = -1 Then
                    ETR.NetProceed = ETR.GrossProceed
                Else
                    ETR.NetProceed = ETR.NetInvAmt
                End If

                If e.Column.FieldName = "ValueDate" Then
                    ' A row's value-date edit fetches its settlement date from the service, using
                    ' the row's own stock, agent and transaction code.
                    ETR.SettleDate = RadarUTFService.GetUTFSettDate(ETR.qStockCode, ETR.qAgentCode, ETR.qTrnCode, ETR.ValueDate, 1)
                End If

                ' Changes are committed before rebinding so the grid shows the derived values.
                DT.AcceptChanges()
                Grid_Data.DataSource = DT
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Turns the displayed label into the code pattern used elsewhere. "|" separates alternative
    ''' codes and "%%" matches all codes. An unmatched label leaves sTrnCode unchanged. The grid is
    ''' unbound because its rows no longer match the filter.
    ''' </summary>
    Private Sub cmbTrnCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTrnCode.SelectedIndexChanged
        Try
            Grid_Data.DataSource = Nothing 'Clear grid data

            Select Case cmbTrnCode.EditValue
                Case "Purchase"
                    sTrnCode = "UP|UN"
                Case "Sale"
                    sTrnCode = "US|UT"
                Case "Switch In"
                    sTrnCode = "UI"
                Case "Switch Out"
                    sTrnCode = "UO"
                Case "Transfer In"
                    sTrnCode = "UJ"
                Case "Transfer Out"
                    sTrnCode = "UK"
                Case "ALL"
                    sTrnCode = "%%"
                Case "Cancel"
                    sTrnCode = "UC"
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Wired to LostFocus of each summary box. When bSumCalc is set, every total is re-spread, not
    ''' only the one that lost focus.
    ''' </summary>
    Private Sub calcSum_EditValueChanged(sender As Object, e As EventArgs) Handles calcSumNetInvAmt.LostFocus, calcSumBankCharges.LostFocus, calcSumServiceFee.LostFocus, calcSumUpfrontRebate.LostFocus, calcSumUpfrontCharge.LostFocus, calcSumGrossProceed.LostFocus, calcSumUnits.LostFocus, calcSumCpgUpFrAmt.LostFocus, calcSumGSTAmount.LostFocus
        Try
            If bSumCalc = True Then
                Dim sCtrlName As String = sender.name

                ' A filter change unbinds the grid; there is then nothing to re-spread.
                If Grid_Data.DataSource Is Nothing Then Exit Sub
                DT = Grid_Data.DataSource
                Dim sumETR As spUTFMatchingProcessEditRow
                ' The "CompanyTrn" row absorbs the difference. For a units total of 1000 with
                ' other rows of 300 and 200, it gets 500. Without that row nothing changes.
                sumETR = DT.FindByqUTFTrnID("CompanyTrn")

                If Not sumETR Is Nothing Then
                    sumETR.TranUnit = calcSumUnits.Value - SumOtherRows("TranUnit")
                    sumETR.GrossProceed = calcSumGrossProceed.Value - SumOtherRows("GrossProceed")
                    sumETR.NetInvAmt = calcSumNetInvAmt.Value - SumOtherRows("NetInvAmt")
                    sumETR.ServiceFee = calcSumServiceFee.Value - SumOtherRows("ServiceFee")
                    sumETR.BankCharges = calcSumBankCharges.Value - SumOtherRows("BankCharges")
                    sumETR.UpfrontCharge = calcSumUpfrontCharge.Value - SumOtherRows("UpfrontCharge")
                    sumETR.UpfrontRebate = calcSumUpfrontRebate.Value - SumOtherRows("UpfrontRebate")
                    sumETR.CpgUpFrAmt = calcSumCpgUpFrAmt.Value - SumOtherRows("CpgUpFrAmt")
                    sumETR.GSTAmount = calcSumGSTAmount.Value - SumOtherRows("GSTAmount")
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Function SumOtherRows(ByVal sColumn As String) As Object
        ' Sums the column over every row except "CompanyTrn". With no such rows the result is
        ' DBNull, which is returned as 0.
        Dim oSum As Object = DT.Compute("Sum(" & sColumn & ")", "qUTFTrnID <> 'CompanyTrn'")
        If IsDBNull(oSum) Then Return 0
        Return oSum
    End Function

    Private Sub dtpValueDate_EditValueChanged(sender As Object, e As EventArgs) Handles cmbStockCode.EditValueChanged, dtpValueDate.EditValueChanged
        Try
            ' Only the first two characters of the pattern are passed, so "UP|UN" gives "UP" and
            ' "ALL" passes "%%". The agent is left blank. Without a stock code or value date, the
            ' settlement date copies the value date.
            If dtpValueDate.EditValue IsNot Nothing And cmbStockCode.EditValue <> "" Then
                dtpSettleDate.EditValue = RadarUTFService.GetUTFSettDate(cmbStockCode.EditValue, "", Strings.Left(sTrnCode, 2), dtpValueDate.EditValue, 1)
            Else
                dtpSettleDate.EditValue = dtpValueDate.EditValue
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub dtpSettleDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpSettleDate.EditValueChanged
        Try
            ' For CASH accounts the settle group is the stock code, an asterisk and the
            ' eight-digit settlement date, and it is rebuilt each time the date changes.
            If cmbStockCode.EditValue IsNot Nothing And dtpSettleDate.EditValue IsNot Nothing And cmbAccountType.EditValue = "CASH" Then
                txtSettleGroup.Text = cmbStockCode.EditValue + "*" + dtpSettleDate.DateTime.ToString("yyyyMMdd")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Inverts the checkbox into bGridCalcCheck. GridView_CellValueChanged reads that flag to
    ''' choose between full recalculation and sign normalisation only.
    ''' </summary>
    Private Sub chkDisableGridCalc_CheckedChanged(sender As Object, e As EventArgs) Handles chkDisableGridCalc.CheckedChanged
        Try
            If chkDisableGridCalc.Checked = True Then
                bGridCalcCheck = False
            Else
                bGridCalcCheck = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
