' Loads a previously booked cash deal into the entry controls, then posts it to the processing
' service as an edit, reverse or roll event, posts it with a paid amount and parcel code through
' CreateBAEvent, or reverses it through the cash service. btnEdit_Click fills the shared DTGrid
' table and txtTrnID from the row picked in a listing dialog, and UpdateCashDeal and
' btnReverse_Click depend on those values, so a deal must be loaded first. The saving methods
' rebuild the shared sStockCode and sShortCP from the type, currency and counterparty controls,
' check the code exists, and run ValidateCashEntry before any service call. Changing any of those
' three controls re-runs MaturityInterestAutoSettleEventHandles.
Imports Fendaren.Presentation.Common
Imports System.Windows.Forms
Imports FendarenUtil
Imports FendarenControls
Imports FendarenServiceRef
Imports DevExpress.XtraCharts
Imports DevExpress.DataAccess.Native.Data
Imports FendarenCommonLib
Imports FendarenMultilingual.clsResourceManager
Imports FendarenMultilingual.ClassControl


Partial Public Class UCRCBoCashDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Returns False when the transaction ID is empty, the composed security code is unknown,
    ''' validation fails, or anything throws. Otherwise it returns True once
    ''' EditReverseRollCashEvent completes.
    ''' </summary>
    Private Function UpdateCashDeal() As Boolean
        Try
            UpdateCashDeal = True
            If txtTrnID.Text = "" Then
                MessageBox.Show(strMsgInvalidTrnID, strMsgHdrInvalidTrnID, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                UpdateCashDeal = False
                Exit Function
            Else
                ' The entry mode is the first two characters of the transaction code value. A
                ' value shorter than two characters, or no value, throws, and the Catch block then
                ' returns False.
                Dim strEntryMode = CmdTranCode.EditValue.ToString.Substring(0, 2)
                iCshValuationMethod = CInt(cmbCshAccruedValuation.SelectedIndex)
                Dim strFundCode As String = Trim(cmbFundCode.Text)

                Dim strCP As String = Trim(CmbFI.Text)
                ' Looks up the counterparty's short code through the utility service's GetDesc,
                ' keyed by the selected counterparty text. It becomes the last segment of the
                ' stock code.
                sShortCP = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", CmbFI.Text, "")
                ' Stock code is type*currency*short counterparty, for example "FDC" + "*" + "USD"
                ' + "*" + "ABC" gives "FDC*USD*ABC". btnEdit_Click parses segments 1 and 2 of this
                ' format back out.
                sStockCode = Trim(cmbMMType.Text) + "*" + cmbSettCur.Text + "*" + sShortCP
                ' The type, currency and counterparty combination must already exist as a security
                ' record. If it does not, nothing is posted and the user is told why.
                If FendarenServiceRef.FendarenServices.UtilityService.CheckRecExist("qCshLink", sStockCode, "aaCshSecurityPdf", "") = False Then
                    MessageBox.Show(strMsgSecurityCodeNotFound, strMsgHdrSecurityCodeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    UpdateCashDeal = False
                    Exit Function
                End If
                Dim strTrnCcy As String = cmbSettCur.Text


                Dim dTradeDate As DateTime = dtTradeDate.DateTime
                Dim dMaturityDate As DateTime = dtMaturityDate.DateTime
                Dim dTradeVolume As Double
                Dim dPlacementAccDate As DateTime = dtAccDatePlace.DateTime
                Dim dMatureDate As DateTime = dtAccDateMature.DateTime
                ' CDbl throws on empty or non-numeric amount text, which lands in the Catch block
                ' with a False result. Otherwise the value is rounded by RndDecimal before
                ' posting.
                dTradeVolume = ClassCommonLib.RndDecimal(CDbl(txtAmount.Text))

                Dim dIntRcv = ClassCommonLib.RndDecimal(CDbl(txtInterestReceived.Text))


                Dim strFundCcy As String = FendarenServiceRef.FendarenServices.UtilityService.GetFundCurrency(strFundCode)
                Dim strAssetCcy As String = FendarenServiceRef.FendarenServices.UtilityService.GetStockCurrency(sStockCode)
                iCshValuationMethod = CInt(cmbCshAccruedValuation.SelectedIndex)
                ' The security-code check runs before field validation. ValidateCashEntry shows
                ' its own message for date rules, so on a date failure the user sees that message
                ' followed by this general one.
                If ValidateCashEntry() = False Then
                    MessageBox.Show(strMsgDataValidationFail, strMsgHdrDataValidationFail, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    UpdateCashDeal = False
                    Exit Function
                End If

                ' The wait form covers only the service call. The Catch block also hides it, so an
                ' exception does not leave it on screen.
                ShowWaitForm(True)
                ' The rate control holds a percentage and is sent as a fraction, so 3.5 becomes
                ' 0.035. The overwrite-accounting-date checkbox supplies both override flags.
                ' Date.Now goes through a default string round trip, which drops fractions of a
                ' second.
                FendarenServiceRef.FendarenServices.ProcessingService.EditReverseRollCashEvent(strEntryMode, _
                                                                                        strFundCode,
                                                                                        sStockCode, dTradeDate,
                                                                                        dMaturityDate,
                                                                                        strCP,
                                                                                        strTrnCcy,
                                                                                        calcIntRate.Value / 100,
                                                                                        dTradeVolume,
                                                                                        Trim(txtCustodianCode.Text),
                                                                                        cmbSourceBankAcc.Text,
                                                                                        Trim(rtbRemarks.Text),
                                                                                        SecurityManager.CurrentUser.U_ID,
                                                                                        CDate(Date.Now.ToString),
                                                                                        txtTrnID.Text, CBool(chkOverWriteAccDate.EditValue), _
                                                                                         dPlacementAccDate, CBool(chkOverWriteAccDate.EditValue), _
                                                                                         dMatureDate, CBool(chkAutoSettleMaturity.EditValue), _
                                                                                         dIntRcv, txtOmnibus.EditValue, iCshValuationMethod)

                ShowWaitForm(False)

                ' Cleared only after the service call returns without throwing.
                bCompleted = False
            End If
        Catch ex As Exception
            UpdateCashDeal = False
            ShowWaitForm(False)
            ' The "PresentationPolicy" exception policy decides the outcome, and the exception is
            ' rethrown only when HandleException returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
    ''' <summary>
    ''' Follows the same lookup and validation path as UpdateCashDeal but needs no loaded
    ''' transaction ID or entry mode, and it calls CreateBAEvent with a paid amount and the teBACode
    ''' text. Returns False on an unknown security code, failed validation, or an exception.
    ''' </summary>
    Public Function SaveBA() As Boolean
        Try

            SaveBA = True

            iCshValuationMethod = CInt(cmbCshAccruedValuation.SelectedIndex)
            Dim strFundCode As String = Trim(cmbFundCode.Text)

            Dim strCP As String = Trim(CmbFI.Text)
            sShortCP = FendarenServiceRef.FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", CmbFI.Text, "")
            sStockCode = Trim(cmbMMType.Text) + "*" + cmbSettCur.Text + "*" + sShortCP
            If FendarenServiceRef.FendarenServices.UtilityService.CheckRecExist("qCshLink", sStockCode, "aaCshSecurityPdf", "") = False Then
                MessageBox.Show(strMsgSecurityCodeNotFound, strMsgHdrSecurityCodeNotFound, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                SaveBA = False
                Exit Function
            End If
            Dim strTrnCcy As String = cmbSettCur.Text
            Dim dTradeDate As DateTime = dtTradeDate.DateTime
            Dim dMaturityDate As DateTime = dtMaturityDate.DateTime


            Dim dTradeVolume As Double
            Dim dPlacementAccDate As DateTime = dtAccDatePlace.DateTime
            Dim dMatureDate As DateTime = dtAccDateMature.DateTime
            dTradeVolume = ClassCommonLib.RndDecimal(CDbl(txtAmount.Text))


            Dim dIntRcv = ClassCommonLib.RndDecimal(CDbl(txtInterestReceived.Text))

            ' Paid amount is parsed and rounded like the deal amount, so empty text in
            ' tePaidAmount throws and returns False.
            Dim dPaidAmount = ClassCommonLib.RndDecimal(CDbl(tePaidAmount.Text))
            Dim strFundCcy As String = FendarenServiceRef.FendarenServices.UtilityService.GetFundCurrency(strFundCode)
            Dim strAssetCcy As String = FendarenServiceRef.FendarenServices.UtilityService.GetStockCurrency(sStockCode)

            Dim strTrnID As String = teBACode.Text


            If ValidateCashEntry() = False Then
                MessageBox.Show(strMsgDataValidationFail, strMsgHdrDataValidationFail, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                SaveBA = False
                Exit Function
            End If

            ShowWaitForm(True)
            ' txtTrnID.Text is passed as filled by btnEdit_Click, or as it stands when no deal was
            ' loaded. teBACode.Text is passed alongside it as a separate argument.
            FendarenServiceRef.FendarenServices.ProcessingService.CreateBAEvent(strFundCode, _
                                                                        sStockCode, dTradeDate, dMaturityDate,
                                                                        strCP,
                                                                        strTrnCcy,
                                                                        calcIntRate.Value / 100,
                                                                        dTradeVolume,
                                                                        Trim(txtCustodianCode.Text),
                                                                        cmbSourceBankAcc.Text,
                                                                        Trim(rtbRemarks.Text),
                                                                        SecurityManager.CurrentUser.U_ID,
                                                                        CDate(Date.Now.ToString),
                                                                        txtTrnID.Text, CBool(chkOverWriteAccDate.EditValue), _
                                                                         dPlacementAccDate, CBool(chkOverWriteAccDate.EditValue), _
                                                                         dMatureDate, CBool(chkAutoSettleMaturity.EditValue), _
                                                                         dIntRcv, teBACode.Text, dPaidAmount)


            ShowWaitForm(False)


        Catch ex As Exception
            SaveBA = False
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns False without a message when any required control is blank. The four date rules
    ''' below apply only while the overwrite-accounting-date box is checked, and each one shows its
    ''' own message.
    ''' </summary>
    Private Function ValidateCashEntry() As Boolean
        Try
            ValidateCashEntry = True
            If Trim(cmbFundCode.Text) <> "" AndAlso Trim(CmdTranCode.Text) <> "" AndAlso Trim(cmbCshAccruedValuation.Text) <> "" AndAlso Trim(CmbFI.Text) <> "" AndAlso Trim(cmbMMType.Text) <> "" AndAlso Trim(txtAmount.Text) <> "" AndAlso Trim(dtTradeDate.DateTime) <> "" AndAlso Trim(dtMaturityDate.DateTime) <> "" Then

                ' Trade date must be strictly before maturity, so a trade and maturity on the same
                ' day are rejected.
                If chkOverWriteAccDate.Checked = True AndAlso dtTradeDate.DateTime >= dtMaturityDate.DateTime Then
                    MsgBox(strMsgInvalidDate, MsgBoxStyle.Information, "")
                    ValidateCashEntry = False
                    Exit Function
                End If
                ' The accounting maturity date may not fall before the deal's maturity date, for
                ' example maturity 20th with accounting maturity 19th fails.
                If chkOverWriteAccDate.Checked = True AndAlso dtMaturityDate.DateTime > dtAccDateMature.DateTime Then
                    MsgBox(strMsgNoBackDateMaturedPlacement, MsgBoxStyle.Information, "")
                    ValidateCashEntry = False
                    Exit Function
                End If

                ' The accounting placement date may not fall before the trade date.
                If chkOverWriteAccDate.Checked = True AndAlso dtTradeDate.DateTime > dtAccDatePlace.DateTime Then
                    MsgBox(strMsgNoBackDatePlacement, MsgBoxStyle.Information, "")
                    ValidateCashEntry = False
                    Exit Function
                End If
                ' The accounting placement date may not be later than the business date held in
                ' dtBoBizDate.
                If chkOverWriteAccDate.Checked = True AndAlso dtAccDatePlace.DateTime > dtBoBizDate Then
                    MsgBox("Acc Place Date should not greater than System BizDate.", MsgBoxStyle.Information, "")
                    ValidateCashEntry = False
                    Exit Function
                End If

            Else
                ValidateCashEntry = False
                Exit Function
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function


    ''' <summary>
    ''' Opens the transaction listing modally and takes its selected rows into DTGrid. Only row 0 is
    ''' used to repopulate the form, which is then switched to update mode with reversal enabled.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        Try
            Dim FrCash As New FormRPCashTranListing
            DTGrid = New DataTable
            Cursor = Cursors.WaitCursor
            FrCash.Init()
            FrCash.ShowDialog()
            DTGrid = FrCash.ReturnSelectedTran
            FrCash.Dispose()
            ' A cancelled or empty selection restores the cursor and leaves the form untouched.
            If DTGrid Is Nothing Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            If DTGrid.Rows.Count = 0 Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Init runs before the assignments below, so the row's values overwrite whatever Init
            ' sets.
            Init()

            cmbTrnType.SelectedIndex = 1

            ' Segment 1 of the stored stock code is the type, so "FDC*USD*ABC" gives "FDC".
            Dim strStockType = ClassCommonLib.GetParam(CStr(DTGrid(0)("qStockcode")), "*", 1).ToString

            cmbMMType.SetMyValue(strStockType)


            ' Picks a provisional transaction code from the stock type, and any type not listed
            ' leaves the index as it was. The qTrnCode check further down runs later and overrides
            ' this choice.
            Select Case strStockType
                Case "RPC", "RPI"
                    CmdTranCode.SelectedIndex = 0
                Case "FDC"
                    CmdTranCode.SelectedIndex = 1
                Case "RST", "RSI"
                    CmdTranCode.SelectedIndex = 0
                Case "RDR"
                    CmdTranCode.SelectedIndex = 3
                Case "BAC", "BAI"
                    CmdTranCode.SelectedIndex = 2
            End Select

            CmbFI.SetMyValue(DTGrid(0)("qCPCode").ToString)
            cmbFundCode.SetMyValue(DTGrid(0)("qFundCode").ToString)
            txtAmount.Text = CDbl(DTGrid(0)("UnitFaceValue"))
            cmbSourceBankAcc.SetMyValue(DTGrid(0)("qBankAccNo").ToString)
            txtCustodianCode.Text = DTGrid(0)("CustodianCode")
            txtCustodianFee.Text = DTGrid(0)("CustodianFeeFC")
            cmbSettCur.SetMyValue(ClassCommonLib.GetParam(CStr(DTGrid(0)("qStockcode")), "*", 2).ToString) 'we assume remain same
            calcIntRate.Value = CDbl(DTGrid(0)("TranYTM"))
            rtbRemarks.Text = DTGrid(0)("Remarks").ToString
            txtTrnID.Text = DTGrid(0)("qEventTrxID").ToString
            ' The stored valuation value is used directly as the combo index. UpdateCashDeal and
            ' SaveBA read it back the same way through SelectedIndex.
            cmbCshAccruedValuation.SelectedIndex = CInt(DTGrid(0)("CshTrnAccruedValuation"))
            ' Once a deal is loaded, editing another is blocked, reversal becomes available and
            ' the save button shows the update caption.
            btnEdit.Enabled = False
            btnReverse.Enabled = True
            btnSave.Text = StrModeUpdate
            dtMaturityDate.DateTime = CDate(DTGrid(0)("MaturityDate"))
            dtTradeDate.DateTime = CDate(DTGrid(0)("TradeDate"))

            ' The stored transaction code decides the final index: "RP" gives 0, and "HP" gives 2
            ' and also restores the parcel ID into teBACode. Any other code gives 1.
            If DTGrid(0)("qTrnCode").ToString = "RP" Then
                CmdTranCode.SelectedIndex = 0
            ElseIf DTGrid(0)("qTrnCode").ToString = "HP" Then
                CmdTranCode.SelectedIndex = 2
                teBACode.Text = DTGrid(0)("ParcelID").ToString
                ' Re-run explicitly after the parcel ID is set, so the dependent handling sees the
                ' loaded values.
                Call MaturityInterestAutoSettleEventHandles()
            Else
                CmdTranCode.SelectedIndex = 1
            End If

            Cursor = Cursors.Default
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Leaves only the transaction code and valuation method editable and disables every other deal
    ''' field.
    ''' </summary>
    Private Sub lockFields()
        Try
            CmdTranCode.Enabled = True
            cmbCshAccruedValuation.Enabled = True
            CmbFI.Enabled = False 'we assume remain same
            cmbFundCode.Enabled = False 'no selection needed-lock
            dtMaturityDate.Enabled = False 'lock
            dtTradeDate.Enabled = False 'lock
            txtAmount.Enabled = False 'we assume remain same
            cmbSourceBankAcc.Enabled = False 'no selection needed-lock
            txtCustodianCode.Enabled = False 'no changes here
            txtCustodianFee.Enabled = False 'we assume remain same 
            cmbSettCur.Enabled = False 'we assume remain same
            calcIntRate.Enabled = False
            rtbRemarks.Enabled = False 'extra info not important for update  
            cmbMMType.Enabled = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Re-enables every control that lockFields disables.
    ''' </summary>
    Private Sub unLockFields()
        Try
            CmdTranCode.Enabled = True
            cmbCshAccruedValuation.Enabled = True
            CmbFI.Enabled = True
            cmbFundCode.Enabled = True
            dtMaturityDate.Enabled = True
            dtTradeDate.Enabled = True
            txtAmount.Enabled = True
            cmbSourceBankAcc.Enabled = True
            txtCustodianCode.Enabled = True
            txtCustodianFee.Enabled = True
            cmbSettCur.Enabled = True
            calcIntRate.Enabled = True
            rtbRemarks.Enabled = True
            cmbMMType.Enabled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Reverses the deal loaded by btnEdit_Click, since the ID is read from DTGrid row 0. That is
    ''' also why the button is enabled only after a deal is loaded. The user must pass
    ''' ValidateControl and confirm before anything is posted.
    ''' </summary>
    Private Sub btnReverse_Click(sender As Object, e As EventArgs) Handles btnReverse.Click
        Try
            If ValidateControl() = False Then
                Exit Sub
            End If
            Dim strTrxId As String = ""
            strTrxId = DTGrid(0)("qEventTrxID").ToString
            If MessageBox.Show("Are you sure to reverse?", "Are you sure?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            ShowWaitForm(True)
            ' The overwrite-accounting-date checkbox supplies both flags. A False result hides the
            ' wait form and reports failure without resetting the form.
            If FendarenServiceRef.FendarenServices.CashService.ReverseCashMultipleEvent(strTrxId, CBool(chkOverWriteAccDate.EditValue), CBool(chkOverWriteAccDate.EditValue)) = False Then
                ShowWaitForm(False)
                MessageBox.Show("Reversal Failed.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ShowWaitForm(False)
            MessageBox.Show(strTrxId & " is reversed", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Only after a successful reversal is the form reset through Init.
            Init()
        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The type, counterparty and settlement currency are the three segments of the composite stock
    ''' code, so a change to any of them re-runs the same dependent handling.
    ''' </summary>
    Private Sub cmbMMType_EditValueChanged(sender As Object, e As EventArgs) Handles cmbMMType.EditValueChanged
        Try
            Call MaturityInterestAutoSettleEventHandles()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbFI_EditValueChanged(sender As Object, e As EventArgs) Handles CmbFI.EditValueChanged
        Try
            Call MaturityInterestAutoSettleEventHandles()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same handling as the other two segment controls, here for a change of settlement currency.
    ''' </summary>
    Private Sub cmbSettCur_EditValueChanged(sender As Object, e As EventArgs) Handles cmbSettCur.EditValueChanged
        Try
            Call MaturityInterestAutoSettleEventHandles()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


End Class
