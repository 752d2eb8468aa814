' Handles the field events and saving on the cash deal entry control: it fills the source bank
' account lookup, keeps the interest, paid amount, accounting dates, custodian and omnibus
' reference in step with the inputs, and saves the deal. Edits to amount, dates and auto-settle
' all go through MaturityInterestAutoSettleEventHandles. That method builds a stock code from the
' MM type, settlement currency and short counterparty code, then uses that code's day-count basis
' to work out interest. It relies on dtBoBizDate and dtNextBizDate, which the fund-change handler
' sets. Saving takes one of two paths, chosen by CmdTranCode index 2, and both call Init after
' they succeed.
Imports System.Resources
Imports Microsoft.VisualBasic.FileIO
Imports DevExpress.Spreadsheet
Imports DevExpress.Spreadsheet.Functions
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Utils.Extensions
Imports FendarenCommonLib.ClassCommonLib
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_CashModule.dsCashModule
Imports FendarenServiceRef.RS_TrnCash.dsTrnCash
Imports FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting
Imports FendarenControls.ClassCustomControl
Imports DevExpress.Office.History
Imports FendarenServiceRef

Partial Public Class UCRCBoCashDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Only the glyph button fills the lookup. The fund code is checked before the currency, so the
    ''' user sees one message at a time and focus moves to the first missing field. The currency
    ''' must be present, but it does not enter the query, which uses only the fund's two payment
    ''' entity values.
    ''' </summary>
    Private Sub cmbSourceBankAcc_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbSourceBankAcc.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then

                If cmbFundCode.Text = "" Then
                    MessageBox.Show(strMsgEmptyFundCode, strMsgHdrEmptyFundCode, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    cmbFundCode.EditValue = ""
                    cmbFundCode.Focus()
                    Exit Sub
                End If
                If Trim(cmbSettCur.Text) = "" Then
                    MessageBox.Show(strMsgEmptySettlementCurrency, strMsgHdrEmptySettlementCurrency, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    cmbSettCur.EditValue = ""
                    cmbSettCur.Focus()
                    Exit Sub
                End If
                Dim strPaymentEntityLoc As String = ""
                Dim strPaymentEntityFor As String = ""

                ' Both payment entity values come from the fund's row in aaAAAFundSdf, keyed by
                ' qFundCode, with no extra filter.
                strPaymentEntityLoc = UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf",
                                                          "qFundCode", cmbFundCode.Text, "")
                strPaymentEntityFor = UtilityService.GetDesc("PaymentEntityFor", "aaAAAFundSdf",
                                                      "qFundCode", cmbFundCode.Text, "")

                Dim dtBankAccListing As paaAAABankAccountSdfSelectByPaymentEntityDataTable = _
                        New paaAAABankAccountSdfSelectByPaymentEntityDataTable()
                ' The service result replaces the empty table created just above.
                dtBankAccListing = SDFAccoutingService.GetBankAccByPaymentEntity(strPaymentEntityLoc, strPaymentEntityFor)

                ' When no rows come back, the previous data source and columns stay in place and
                ' no popup opens.
                If dtBankAccListing.Rows.Count > 0 Then
                    ' The data source is cleared first and set again last, so the editor binds to
                    ' the new table only once its columns and members are defined.
                    cmbSourceBankAcc.Properties.DataSource = Nothing
                    cmbSourceBankAcc.Properties.Columns.Clear()
                    cmbSourceBankAcc.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qBankAccNo", 100, StrLUCBankAccount))
                    cmbSourceBankAcc.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qCPCode", 250, StrLUCCounterParty))
                    cmbSourceBankAcc.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentEntity", 250, StrLUCPaymentEntity))
                    cmbSourceBankAcc.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qCurrencyCode", 250, StrLUCCurrencyCode))
                    ' Display and value members are both the account number, so the text shown is
                    ' the value that SaveCashDeal later passes on as cmbSourceBankAcc.Text.
                    cmbSourceBankAcc.Properties.DisplayMember = "qBankAccNo"
                    cmbSourceBankAcc.Properties.ValueMember = "qBankAccNo"
                    cmbSourceBankAcc.Properties.DataSource = dtBankAccListing
                    cmbSourceBankAcc.ShowPopup()
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the typed text is not in the list. With empty text, focus moves to the first
    ''' missing field, fund before currency, and no message is shown. Otherwise the lookup is
    ''' refilled as in the button handler, with narrower first columns.
    ''' </summary>
    Private Sub cmbSourceBankAcc_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles cmbSourceBankAcc.ProcessNewValue
        Try
            If cmbSourceBankAcc.Text = "" Then
                If cmbFundCode.Text = "" Then
                    cmbFundCode.EditValue = ""
                    cmbFundCode.Focus()
                ElseIf Trim(cmbSettCur.Text) = "" Then
                    cmbSettCur.EditValue = ""
                    cmbSettCur.Focus()
                End If
            Else
                Dim strPaymentEntityLoc As String = ""
                Dim strPaymentEntityFor As String = ""

                strPaymentEntityLoc = UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf",
                                                          "qFundCode", cmbFundCode.Text, "")
                strPaymentEntityFor = UtilityService.GetDesc("PaymentEntityFor", "aaAAAFundSdf",
                                                      "qFundCode", cmbFundCode.Text, "")

                Dim dtBankAccListing As paaAAABankAccountSdfSelectByPaymentEntityDataTable = _
                        New paaAAABankAccountSdfSelectByPaymentEntityDataTable()
                dtBankAccListing = SDFAccoutingService.GetBankAccByPaymentEntity(strPaymentEntityLoc, strPaymentEntityFor)

                If dtBankAccListing.Rows.Count > 0 Then
                    cmbSourceBankAcc.Properties.DataSource = Nothing
                    cmbSourceBankAcc.Properties.Columns.Clear()
                    cmbSourceBankAcc.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qBankAccNo", 150, StrLUCBankAccount))
                    cmbSourceBankAcc.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qCPCode", 200, StrLUCCounterParty))
                    cmbSourceBankAcc.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PaymentEntity", 200, StrLUCPaymentEntity))
                    cmbSourceBankAcc.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qCurrencyCode", 250, StrLUCCurrencyCode))
                    cmbSourceBankAcc.Properties.DisplayMember = "qBankAccNo"
                    cmbSourceBankAcc.Properties.ValueMember = "qBankAccNo"
                    cmbSourceBankAcc.Properties.DataSource = dtBankAccListing
                    ' SearchMode is set only here, but the property persists, so later glyph
                    ' presses also show the OnlyInPopup mode.
                    cmbSourceBankAcc.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
                    cmbSourceBankAcc.ShowPopup()
                End If

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Without a settlement currency, maturity goes back to dtNextBizDate. That assignment raises
    ''' dtMaturityDate_EditValueChanged, whose interest recalculation exits at once because the
    ''' currency is still empty.
    ''' </summary>
    Private Sub dtMaturityDate_Validated(sender As Object, e As EventArgs) Handles dtMaturityDate.Validated
        Try
            If Trim(cmbSettCur.Text) = "" Then
                MessageBox.Show(strMsgEmptySettlementCurrency, strMsgHdrEmptySettlementCurrency, MessageBoxButtons.OK, MessageBoxIcon.Information)
                dtMaturityDate.DateTime = dtNextBizDate
                cmbSettCur.Focus()
                Exit Sub
            End If
            MaturityInterestAutoSettleEventHandles()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A non-numeric amount makes CDbl throw inside the shared handler, and that handler's policy
    ''' catch deals with it.
    ''' </summary>
    Private Sub txtAmount_EditValueChanged(sender As Object, e As EventArgs) Handles txtAmount.EditValueChanged
        Try
            MaturityInterestAutoSettleEventHandles()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub MaturityInterestAutoSettleEventHandles()
        Try

            ' If any of FI, currency or MM type is empty, the method leaves the interest and paid
            ' amount as they are.
            If CmbFI.Text = "" Or cmbSettCur.Text = "" Or cmbMMType.Text = "" Then
                Exit Sub
            Else
                Dim strCPType, strCshLink As String
                ' The 365 default is always replaced once the security link is found, and CInt
                ' throws if the stored basis is not numeric.
                Dim Basis As Integer = 365

                strCPType = FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", CmbFI.Text, "")
                ' For example, MM type "A ", currency "B" and counterparty type "C" give "A*B*C".
                ' Only the MM type is trimmed, matching the code built on fund change and in
                ' SaveCashDeal.
                strCshLink = Trim(cmbMMType.Text) + "*" + cmbSettCur.Text + "*" + strCPType
                If Not FendarenServices.UtilityService.CheckRecExist("qCshLink", strCshLink, "aaCshSecurityPdf", "") Then
                    MessageBox.Show(strCshLink + strMsgSecurityCodeNotFound, strMsgHdrSecurityCodeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                Basis = CInt(FendarenServices.UtilityService.GetDesc("Basis", "aaCshSecurityPdf", "qCshLink", strCshLink, ""))

                ' Index 2 is BA. Interest is amount × rate% × calendar days from trade to maturity
                ' ÷ basis, rounded to 2 places away from zero and then to the currency. For
                ' example, 1,000,000 at 3.65 for 30 days on a basis of 365 gives 3,000.00 and a
                ' paid amount of 997,000.
                If CmdTranCode.SelectedIndex = 2 Then
                    Dim dTotalAmount As Double
                    Dim dCurrencyRoundedAmount As Double

                    dTotalAmount = CDbl(txtAmount.Text)
                    ' Abs makes the profit positive even when maturity is before the trade date.
                    ' The CDec and ToString result is converted back to Double on assignment.
                    dCurrencyRoundedAmount = System.Math.Abs(CDec(Math.Round(CDbl(dTotalAmount * CDbl(calcIntRate.Value / 100) * DateDiff("d", dtTradeDate.DateTime, dtMaturityDate.DateTime) / Basis), 2, MidpointRounding.AwayFromZero))).ToString()
                    txtInterestReceived.Text = UtilityService.CurrencyRound(dCurrencyRoundedAmount, cmbSettCur.Text)

                    ' Writing tePaidAmount raises its handler, which writes amount minus paid back
                    ' into txtInterestReceived. That is the same figure, so the two fields stay
                    ' consistent.
                    tePaidAmount.Text = CDbl(txtAmount.Text) - CDbl(txtInterestReceived.Text)

                Else

                    ' Outside BA, interest is only computed when maturity is on or before the
                    ' back-office business date, and otherwise it is 0. There is no Abs here, so a
                    ' maturity before the trade date gives negative interest. For example, 500,000
                    ' at 4 for 73 days on a basis of 365 gives 4,000.00.
                    If dtMaturityDate.DateTime <= dtBoBizDate Then
                        Dim dTotalAmount As Double
                        Dim dCurrencyRoundedAmount As Double

                        dTotalAmount = CDbl(txtAmount.Text)
                        dCurrencyRoundedAmount = CDec(Math.Round(CDbl(dTotalAmount * CDbl(calcIntRate.Value / 100) * DateDiff("d", dtTradeDate.DateTime, dtMaturityDate.DateTime) / Basis), 2, MidpointRounding.AwayFromZero)).ToString()
                        txtInterestReceived.Text = UtilityService.CurrencyRound(dCurrencyRoundedAmount, cmbSettCur.Text)
                    Else
                        txtInterestReceived.Text = 0
                    End If
                    ' Auto-settle decides whether the user may edit the interest. This block does
                    ' not run on the BA path, where CmdTranCode_SelectedIndexChanged keeps the
                    ' field disabled.
                    If chkAutoSettleMaturity.EditValue = True Then
                        txtInterestReceived.BackColor = Color.LightGoldenrodYellow
                        txtInterestReceived.Enabled = True
                    Else
                        txtInterestReceived.BackColor = Color.WhiteSmoke
                        txtInterestReceived.Enabled = False
                    End If
                End If
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub chkAutoSettleMaturity_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutoSettleMaturity.CheckedChanged
        Try
            MaturityInterestAutoSettleEventHandles()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The reference is rebuilt only when the checkbox changes. dtTradeDate_EditValueChanged does
    ''' not refresh it, and with an empty fund code the text stays as it was.
    ''' </summary>
    Private Sub chkOmnibus_EditValueChanged(sender As Object, e As EventArgs) Handles chkOmnibus.EditValueChanged
        Try
            If cmbFundCode.Text <> "" Then
                Dim strFundCodeLoc As String = ""
                strFundCodeLoc = UtilityService.GetDesc("PaymentEntityLoc", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")
                If chkOmnibus.EditValue = True Then
                    ' The format is "A", then the fund's PaymentEntityLoc, then the trade date as
                    ' two-digit day, two-digit month and four-digit year with slashes. A location
                    ' of "K" gives "AK" followed by that date.
                    txtOmnibus.Text = "A" + strFundCodeLoc + dtTradeDate.DateTime.ToString("dd/MM/yyyy")
                Else
                    txtOmnibus.Text = ""
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dtMaturityDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtMaturityDate.EditValueChanged
        Try
            ' Interest is recomputed first. The accounting maturity date then always follows
            ' maturity, whatever the overwrite box says, so any manual accounting date is
            ' replaced.
            MaturityInterestAutoSettleEventHandles()
            dtAccDateMature.DateTime = dtMaturityDate.DateTime
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub dtTradeDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtTradeDate.EditValueChanged
        Try
            MaturityInterestAutoSettleEventHandles()
            ' The accounting placement date always follows the trade date here, so a manually set
            ' placement date is lost.
            dtAccDatePlace.DateTime = dtTradeDate.DateTime
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no Try, so a failing lookup or a non-numeric fee propagates to the caller.
    ''' Both fund and currency must be non-blank before anything is looked up.
    ''' </summary>
    Private Sub cmbSettCur_LostFocus(sender As Object, e As EventArgs) Handles cmbSettCur.LostFocus
        If Trim(cmbFundCode.Text) <> "" And Trim(cmbSettCur.Text) <> "" Then
            Dim strSettlementCurrencyCountry As String
            Dim strDefaultCustodian As String
            Dim dDefaultCustodianFee As Double

            strSettlementCurrencyCountry = UtilityService.GetDesc("qCountryID", "aaAAACurrencySdf", "qCurrencyCode", cmbSettCur.Text, "")
            ' The country is placed inside a quoted SQL filter below, so apostrophes are doubled
            ' to keep the literal intact.
            strSettlementCurrencyCountry = Replace(strSettlementCurrencyCountry, "'", "''")

            strDefaultCustodian = UtilityService.GetDesc("qCPCode", "aaAAACustodianSdf", "qFundCode", cmbFundCode.Text, " AND qCountryID ='" + strSettlementCurrencyCountry + "'")
            ' The fee comes from the same fund and country row as the custodian. Assigning the
            ' result to a Double converts it implicitly, so a non-numeric result throws.
            dDefaultCustodianFee = UtilityService.GetDesc("TranFee", "aaAAACustodianSdf", "qFundCode", cmbFundCode.Text, " AND qCountryID ='" + strSettlementCurrencyCountry + "'")

            dDefaultCustodianFee = CDbl(dDefaultCustodianFee)
            ' Both "" and "0" count as no custodian for that country, and in that case the fund's
            ' own counterparty code is used. The fee still comes from the country lookup.
            If strDefaultCustodian = "" Or strDefaultCustodian = "0" Then
                strDefaultCustodian = UtilityService.GetDesc("qCPCode", "aaAAAFundSdf", "qFundCode", cmbFundCode.Text, "")
            End If
            txtCustodianCode.Text = strDefaultCustodian
            txtCustodianFee.Text = Format(dDefaultCustodianFee, "0.00")
        End If
    End Sub

    ''' <summary>
    ''' In both directions the accounting dates are reset to the trade and maturity dates, so
    ''' unchecking the box throws away manual accounting dates before they are disabled.
    ''' </summary>
    Private Sub chkOverWriteAccDate_CheckedChanged(sender As Object, e As EventArgs) Handles chkOverWriteAccDate.CheckedChanged
        Try
            If chkOverWriteAccDate.EditValue = True Then
                dtAccDatePlace.Enabled = True
                dtAccDateMature.Enabled = True
            Else
                dtAccDatePlace.Enabled = False
                dtAccDateMature.Enabled = False
            End If
            dtAccDatePlace.DateTime = dtTradeDate.DateTime
            dtAccDateMature.DateTime = dtMaturityDate.DateTime
            MaturityInterestAutoSettleEventHandles()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' CmdTranCode index 2 takes the BA path, which skips ValidateControl. Every other index must
    ''' pass dvpSave validation first.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If Not CmdTranCode.SelectedIndex = 2 Then
                If ValidateControl() Then
                    ' The save branch runs when cmbTrnType is at index 0 and the button reads
                    ' StrModeSave. The update branch runs when cmbTrnType is not at index 0 and
                    ' the button reads StrModeUpdate. In any other pairing nothing is saved, but
                    ' Init still runs.
                    If cmbTrnType.SelectedIndex = 0 Then
                        If btnSave.Text = StrModeSave Then
                            ' Declining the confirmation exits before Init, so the entered values
                            ' remain.
                            If MessageBox.Show("Are you sure to Save?", "Are you sure?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                ShowWaitForm(True)
                                If Not SaveCashDeal() Then
                                    ShowWaitForm(False)
                                    MessageBox.Show("Save Cash Deal Failed.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Exit Sub
                                End If
                                ShowWaitForm(False)
                                MessageBox.Show(StrMsgSave, StrMsgSuccessful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                Exit Sub
                            End If
                        End If
                    ElseIf btnSave.Text = StrModeUpdate Then
                        If MessageBox.Show("Are you sure to Update?", "Are you sure?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            ShowWaitForm(True)
                            If Not UpdateCashDeal() Then
                                ShowWaitForm(False)
                                MessageBox.Show("Save Cash Deal Failed.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If
                            ShowWaitForm(False)
                            MessageBox.Show(StrMsgSave, StrMsgSuccessful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            Exit Sub
                        End If
                    End If
                    ' Init runs only after a successful save or update, or when neither branch
                    ' applied.
                    Init()
                End If

            Else 'Cash Between Account (BA)
                ' In update mode, the existing events from the first grid row's qEventTrxID are
                ' reversed before SaveBA runs. DTGrid must hold at least one row, and the
                ' overwrite flag is passed for both accounting-date arguments.
                If btnSave.Text = StrModeUpdate Then
                    Dim strCashEventLine As String = ""
                    strCashEventLine = DTGrid(0).Item("qEventTrxID").ToString()
                    ShowWaitForm(True)
                    ' If the reversal fails, the method exits before SaveBA, so no new BA entry is
                    ' written over events that were not reversed.
                    If FendarenServices.CashService.ReverseCashMultipleEvent(strCashEventLine, CBool(chkOverWriteAccDate.EditValue), CBool(chkOverWriteAccDate.EditValue)) = False Then
                        ShowWaitForm(False)
                        MessageBox.Show("Reversal Failed.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    ShowWaitForm(False)
                End If
                ShowWaitForm(True)
                If Not SaveBA() Then
                    ShowWaitForm(False)
                    MessageBox.Show("Upload Failed!", "Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ShowWaitForm(False)
                MessageBox.Show(StrMsgSave, StrMsgSuccessful, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Init()
            End If


        Catch ex As Exception
            ' The wait form is closed before the policy runs, so it cannot stay on screen after an
            ' error.
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns False on every early exit and on any exception the policy swallows, because the
    ''' result is set to False at the start. btnSave_Click then shows a generic failure message.
    ''' </summary>
    Private Function SaveCashDeal() As Boolean
        Try

            Dim strEventCode As String
            Dim strFundCode As String
            Dim strShortCode As String
            Dim strQCPCode As String
            Dim strCurrencyCode As String
            ' These locals shadow the date controls of the same names, which is why the Me.
            ' qualifier is needed to read the controls below.
            Dim dtTradeDate As Date
            Dim dtMaturityDate As Date
            Dim dtAccDatePlace As Date
            Dim dtAccDateMature As Date
            Dim dAmount As Double
            Dim dInterest As Double
            Dim strStockSecurityID As String
            Dim iSign As Integer = 1
            SaveCashDeal = False

            ' Index 3 is RDR. It negates both amount and interest, and Abs makes the sign depend
            ' only on the transaction code. For example, "-250000" becomes -250000 under RDR and
            ' 250000 otherwise.
            If CmdTranCode.SelectedIndex = 3 Then
                iSign = -1
            End If

            ' The event code is the first two characters of the transaction code value, and
            ' Substring throws if that value is shorter than two characters.
            strEventCode = CmdTranCode.EditValue.ToString().Substring(0, 2)
            ' The valuation method is re-read from the combo here, so a manual pick made after the
            ' fund default takes effect.
            iCshValuationMethod = cmbCshAccruedValuation.SelectedIndex
            strFundCode = Trim(cmbFundCode.Text)
            strQCPCode = UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", CmbFI.Text, "")
            strShortCode = Trim(cmbMMType.Text) + "*" + cmbSettCur.Text + "*" + strQCPCode
            strStockSecurityID = Trim(CmbFI.Text)
            ' This repeats the security link check from the interest recalculation, because a save
            ' can happen without that recalculation having succeeded.
            If UtilityService.CheckRecExist("qCshLink", strShortCode, "aaCshSecurityPdf", "") = False Then
                MessageBox.Show(strMsgSecurityCodeNotFound, strMsgHdrSecurityCodeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            End If

            strCurrencyCode = cmbSettCur.Text
            dtTradeDate = Me.dtTradeDate.DateTime
            dtMaturityDate = Me.dtMaturityDate.DateTime
            dtAccDatePlace = Me.dtAccDatePlace.DateTime
            dtAccDateMature = Me.dtAccDateMature.DateTime
            dAmount = iSign * Math.Abs(RndDecimal(CDbl(txtAmount.Text)))
            dInterest = iSign * Math.Abs(RndDecimal(CDbl(txtInterestReceived.Text)))
            Dim strFundCurrency As String = UtilityService.GetFundCurrency(strFundCode)
            Dim strSecurityCurrency As String = UtilityService.GetStockCurrency(strShortCode)

            If Not ValidateCashEntry() Then
                MessageBox.Show(strMsgDataValidationFail, strMsgHdrDataValidationFail, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            End If
            ' The caller has already shown a wait form. ShowWaitForm closes any open form before
            ' showing a new one, so they do not stack.
            ShowWaitForm(True)
            ' The rate is passed as a fraction, so 3.65 becomes 0.0365. The one overwrite flag
            ' covers both the placement and maturity accounting dates.
            FendarenServices.ProcessingService.RecreateCashEvent(strEventCode, strFundCode, strShortCode,
                dtTradeDate, dtMaturityDate, strStockSecurityID, strCurrencyCode,
                calcIntRate.Value / 100, dAmount, Trim(txtCustodianCode.Text),
                cmbSourceBankAcc.Text, Trim(rtbRemarks.Text), SecurityManager.CurrentUser.U_ID, CDate(Date.Now.ToString()), txtTrnID.Text, chkOverWriteAccDate.EditValue, dtAccDatePlace, chkOverWriteAccDate.EditValue, dtAccDateMature, chkAutoSettleMaturity.EditValue, dInterest, txtOmnibus.Text, iCshValuationMethod)

            ShowWaitForm(False)
            ' bCompleted is cleared only after the service call returns without throwing.
            bCompleted = False
            SaveCashDeal = True

        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

End Class
