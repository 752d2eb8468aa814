' Uploads staged equity deal rows from the grid to the transaction service, maps the
' transaction-type combo between captions and two-letter codes, and fills localized captions.
' Finalise walks the grid's DataTable in row order and writes each row's outcome back into its
' Status column. It stops at the first failed upload. GetTrnCode and SetTrnCode are inverse
' mappings over the same four caption/code pairs. The combo's change handler uses GetTrnCode to
' colour the combo, gate the short-sell checkbox and clear the fund and stock pickers. ApplyUIText
' pulls all label, column, button, tooltip and message text from MYLanguage.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data
Imports DevExpress.XtraSplashScreen
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Imports FendarenMultilingual.ClsMultilingual
Imports FendarenEnum
Imports FendarenServiceRef


Partial Public Class UcRPEQTDealEntryScr
    Inherits XtraUserControl


#Region "Finalise"

    ''' <summary>
    ''' The table is the grid's own DataSource, so every Status write here changes the same rows the
    ''' grid is bound to.
    ''' </summary>
    Private Sub Finalise()
        Try
            Dim dTable As DataTable = GridMst.DataSource
            Dim sKey As String = ""
            Dim i As Integer = 0
            Dim xCount As Integer = 0

            ' Closing with False does not throw when no splash is open, so any earlier splash is
            ' dismissed before the processing form is shown.
            SplashScreenManager.CloseForm(False)
            'Begin Processing
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False)

            ' When the loop exits early on a failure, later rows keep whatever status they had.
            For i = 0 To dTable.Rows.Count - 1
                ' sKey is reset for each row because it is passed into EqtDeal and, after a failed
                ' call, is shown as the error text.
                sKey = ""

                ' Event IDs beginning with "TID" are blanked before the checks below. For example,
                ' "TID7" becomes "", so that row counts as having no event transaction ID.
                If dTable(i)("qEventTrxID").ToString Like "TID*" Then dTable(i)("qEventTrxID") = ""

                ' Rows already Skipped or Uploaded are left alone, so running Finalise again does
                ' not resend them.
                If dTable(i)("Status").ToString = "Skipped" Or dTable(i)("Status").ToString = "Uploaded" Then

                ElseIf CInt(dTable(i)("Delete")) = 0 And dTable(i)("qEventTrxID").ToString.Length > 0 Then
                    ' A row with Delete = 0 that already carries an event transaction ID is marked
                    ' Skipped without calling the service. Delete rows, and rows with an empty ID,
                    ' fall through to EqtDeal.
                    dTable(i)("Status") = "Skipped"
                Else
                    ' Every column goes through CInt/CStr/CDbl/CDate, so a DBNull or
                    ' non-convertible cell throws into the Catch. Rows handled before it keep the
                    ' statuses already written. The row's current Status is also sent to the
                    ' service.
                    If FendarenServices.TransactionService.EqtDeal(CInt(dTable(i)("Delete")), CStr(dTable(i)("qTrnCode")), CStr(dTable(i)("qEventTrxID")), CStr(dTable(i)("qFundCode")), CStr(dTable(i)("qStockCode")), CStr(dTable(i)("qCPCode")), CStr(dTable(i)("CustodianCode")), CDbl(dTable(i)("UnitFaceValue")),
                                                 CDbl(dTable(i)("TranPrice")), CDbl(dTable(i)("WSPrice")), CDbl(dTable(i)("WSProfit")), CDbl(dTable(i)("WSSettledValue")), CDbl(dTable(i)("SCGrossProceed")), CDbl(dTable(i)("SCNetProceed")), CStr(dTable(i)("MarriedDeal")), CDate(dTable(i)("TradeDate")), CDate(dTable(i)("PayDate")), CDate(dTable(i)("AccDate")),
                                                 CDbl(dTable(i)("BrokerageFee")), CDbl(dTable(i)("ClearingFee")), CDbl(dTable(i)("StampDuty")), CDbl(dTable(i)("OtherFee")), CDbl(dTable(i)("VAT")), CDbl(dTable(i)("VATF")), CDbl(dTable(i)("SalesTax")), CDbl(dTable(i)("TransactionLevy")), CDbl(dTable(i)("GSTRevCharge")), CDbl(dTable(i)("CustodianFeeCC")),
                                                 CStr(dTable(i)("SettCurrency")), CDbl(dTable(i)("ExchgRateSF")), CStr(dTable(i)("Status")), sKey, CStr(dTable(i)("qMasterID"))) = True Then

                        ' xCount counts only rows the service accepted. Skipped rows are not
                        ' included.
                        dTable(i)("Status") = "Uploaded"
                        xCount = xCount + 1
                    Else
                        ' The row number is 1-based, so the third row (i = 2) is reported as "Row
                        ' : 3".
                        MessageBox.Show(sKey & " at Row : " & i + 1, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Only the first 37 characters are checked, which is exactly the length of
                        ' "Backdated Transaction on Closed Fund.". The phrase must therefore open
                        ' the message for the row to be marked BackDatedBlocked.
                        If Strings.Left(sKey, 37).Contains("Backdated Transaction on Closed Fund.") Then
                            dTable(i)("Status") = "BackDatedBlocked"
                        End If
                        ' Processing stops at the first failure, whatever the reason, so at most
                        ' one error box is shown per run.
                        Exit For

                    End If
                End If
            Next
            ' The summary also appears after an early exit, so its count covers only the rows
            ' uploaded before the failure.
            SplashScreenManager.CloseForm(False)
            'End Processing
            MessageBox.Show((xCount & " Transaction(s) Uploaded. Please roll EQT Transaction for any backdated transaction(s)."), "Transaction Uploaded", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' The splash is closed first so it does not stay on screen while the exception policy
            ' runs or the exception propagates.
            SplashScreenManager.CloseForm(False)
            ' The exception is rethrown only when the PresentationPolicy handler returns True;
            ' otherwise it is swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

    Private Sub UcRPEQTDealEntryScr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each load starts with bEditOn cleared.
        bEditOn = False

    End Sub

#Region "TranCode Handling"

    ''' <summary>
    ''' Maps the combo caption to its two-letter code: "Purchase" to SP, "Sale" to SS, "Short Sell"
    ''' to SY and "Buy Back" to SZ. Any other or empty text yields "", which callers treat as no
    ''' selection.
    ''' </summary>
    Private Function GetTrnCode() As String
        Dim ssTrnCode As String

        Select Case CmbTranCode.Text
            Case "Purchase"
                ssTrnCode = "SP"

            Case "Sale"
                ssTrnCode = "SS"

            Case "Short Sell"
                ssTrnCode = "SY"

            Case "Buy Back"
                ssTrnCode = "SZ"

            Case Else
                ssTrnCode = ""

        End Select
        Return ssTrnCode

    End Function

    ''' <summary>
    ''' Inverse of GetTrnCode. EditValue is cleared first so an unrecognised code leaves the combo
    ''' blank instead of holding the previous choice. The Object parameter is compared against
    ''' string cases.
    ''' </summary>
    Private Sub SetTrnCode(v_sTrnCode As Object)
        CmbTranCode.EditValue = ""
        Select Case v_sTrnCode
            Case "SP"
                CmbTranCode.SelectedItem = "Purchase"

            Case "SS"
                CmbTranCode.SelectedItem = "Sale"

            Case "SY"
                CmbTranCode.SelectedItem = "Short Sell"

            Case "SZ"
                CmbTranCode.SelectedItem = "Buy Back"

            Case Else
                CmbTranCode.SelectedItem = ""

        End Select

    End Sub

#End Region

#Region "UI Setting"

    ''' <summary>
    ''' Besides setting visible captions, this stores localized message and header strings in fields
    ''' that later prompts read. Those prompts show whatever these fields hold until this method has
    ''' run.
    ''' </summary>
    Private Sub ApplyUIText()

        LblTradeDate.Text = MYLanguage.Lbl_TradeDate
        LblSettDate.Text = MYLanguage.Lbl_SettlementDate
        LblAccDate.Text = MYLanguage.Lbl_AccountingDate
        LblTranType.Text = MYLanguage.Lbl_TransactionType

        LblFundCode.Text = MYLanguage.Lbl_FundCode
        LblBrokerCode.Text = MYLanguage.Lbl_Broker
        LblCustodian.Text = MYLanguage.Lbl_Custodian
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblTranID.Text = MYLanguage.Lbl_TransactionID
        ChkShortSell.Text = MYLanguage.Str_ShortSell

        LblBrokerageFee.Text = MYLanguage.Lbl_BrokerageFee
        LblClearingFee.Text = MYLanguage.Lbl_ClearingFee
        LblStampDuty.Text = MYLanguage.Lbl_StampDuty
        LblCustodianFee.Text = MYLanguage.Lbl_CustodianFee

        LblQuantity.Text = MYLanguage.Lbl_Quantity
        LblPrice.Text = MYLanguage.Lbl_Price
        LblSettCurrency.Text = MYLanguage.Lbl_SettlementCurrency
        LblExchgRate.Text = MYLanguage.Lbl_ExchangeRate
        LblGrossProceed.Text = MYLanguage.Lbl_GrossProceed
        LblNetProceed.Text = MYLanguage.Lbl_NetProceed
        ChkSkipLimit.Text = MYLanguage.Str_SkipLimit

        LblBMargin.Text = MYLanguage.Lbl_BasisMargin
        LblWSProfit.Text = MYLanguage.Lbl_WholeSaleProfit
        LblWSSettledValue.Text = MYLanguage.Lbl_WSSettledValue

        ' The GST label takes the SST amount text, and the VAT grid column below does the same.
        LblGST.Text = MYLanguage.Lbl_SSTAmt
        LblGSTReverseCharge.Text = MYLanguage.Lbl_GSTReverseCharge
        LblOtherFee.Text = MYLanguage.Lbl_OtherFee
        LblVATF.Text = MYLanguage.Lbl_VATF
        LblSalesTax.Text = MYLanguage.Lbl_SalesTax
        LblTransactionLevy.Text = MYLanguage.Lbl_TransactionLevy

        'Grid 
        GvColDelete.Caption = MYLanguage.Col_Delete
        GvColFundCode.Caption = MYLanguage.Col_FundCode
        GvColStockCode.Caption = MYLanguage.Col_StockCode
        GvColEvtTrxID.Caption = MYLanguage.Col_TransactionID
        GvColTranCode.Caption = MYLanguage.Col_TranCode
        GvColUFV.Caption = MYLanguage.Col_UnitFaceValue
        GvColTranPrice.Caption = MYLanguage.Col_Price
        GvColExchgRate.Caption = MYLanguage.Col_ExchangeRate

        GvColBrokerFee.Caption = MYLanguage.Col_Brokerage
        GvColClearingFee.Caption = MYLanguage.Col_ClearingFee
        GvColStampDuty.Caption = MYLanguage.Col_StampDuty
        GvColCustFee.Caption = MYLanguage.Col_CustodianFee

        GvColSCGrossProceed.Caption = MYLanguage.Col_SCGrossProceed
        GvColSCNetProceed.Caption = MYLanguage.Col_SCNetProceed
        GvColMarriedDeal.Caption = MYLanguage.Col_MarriedDeal

        GvColCustCode.Caption = MYLanguage.Col_CustodianCode
        GvColCPCode.Caption = MYLanguage.Col_CounterPartyCode
        GvColSettCurr.Caption = MYLanguage.Col_CurrencyCode

        GvColTradeDate.Caption = MYLanguage.Col_TradeDate
        GvColPayDate.Caption = MYLanguage.Col_PayDate
        GvColAccDate.Caption = MYLanguage.Col_AccDate
        GvColStatus.Caption = MYLanguage.Col_Status

        GvColBMargin.Caption = MYLanguage.Col_BMargin
        GvColWSProfit.Caption = MYLanguage.Col_WSProfit
        GvColWSSettledValue.Caption = MYLanguage.Col_WSSettledValue

        GvColOtherFee.Caption = MYLanguage.Col_OtherFees

        GvColVAT.Caption = MYLanguage.Col_SSTAmt
        GvColGSTRevCharge.Caption = MYLanguage.Col_GSTRevCharge
        GvColVATF.Caption = MYLanguage.Col_FVAT
        GvColSalesTax.Caption = MYLanguage.Col_FSalesTax
        GvColTransactionLevy.Caption = MYLanguage.Col_FTransactionLevy

        'Button 
        BtnSearch.Text = MYLanguage.Btn_Search
        BtnSaveToGrid.Text = MYLanguage.Btn_SaveToGrid
        BtnUpload.Text = MYLanguage.Btn_UploadTransaction
        BtnReset.Text = MYLanguage.Btn_Reset
        BtnBatchUpload.Text = MYLanguage.Btn_BatchUpload
        BtnEntry.Text = MYLanguage.Btn_NormalEntry

        'Header 
        GrpTradeInformation.Text = MYLanguage.Hdr_TradeInformation

        'Caption 
        strFundNotSetShortSell = MYLanguage.Str_FundNotSetShortSell
        ' Each hdr field is the caption paired with the str field set just before it.
        hdrShortSell = MYLanguage.Hdr_ShortSell

        strSureSkipLimitCheck = MYLanguage.Str_SureSkipLimitCheck
        hdrSkipLimitCheck = MYLanguage.Hdr_SureSkipLimitCheck

        strLoadingTradeLimit = MYLanguage.Str_LoadingTradeLimit
        strReady = MYLanguage.Str_Ready

        strCannotUploadTran = MYLanguage.Str_CannotUploadTrn
        hdrPleaseRefresh = MYLanguage.Hdr_PleaseRefresh
        strScreenCleared = MYLanguage.Str_ScreenCleared
        hdrDone = MYLanguage.Hdr_Done
        strNotDateSaved = MYLanguage.Str_NotDateSaved
        hdrFailed = MYLanguage.Hdr_Failed
        strConfirmSaveTrade = MYLanguage.Str_ConfirmSaveTrade
        hdrSaveConfirmation = MYLanguage.Hdr_SaveConfirmation
        strTrnBreachGetAppr = MYLanguage.Str_TrnBreachGetAppr
        hdrBreachTran = MYLanguage.Hdr_BreachTran

        'Super Tips
        BtnEntry.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_NormalEntry, MYLanguage.Stc_NormalEntry)
        BtnBatchUpload.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_BatchUpload, MYLanguage.Stc_BatchUpload)
        BtnSaveToGrid.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_AddTransaction, MYLanguage.Stc_AddTransaction)
        BtnUpload.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_ClickToSave)
        BtnReset.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Reset, MYLanguage.Stc_Reset)

        CalcBMargin.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_BasisMargin, MYLanguage.Stc_BasisMargin)
        CalcWSProfit.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_WSProfit, MYLanguage.Stc_WSProfit)
        CalcWSSettledValue.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_WSSettledValue, MYLanguage.Stc_WSSettledValue)

        TxtGST.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SSTAmt, MYLanguage.Stc_SSTAmt)

        TxtGSTReverseCharge.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_GSTReverseCharge, MYLanguage.Stc_GSTReverseCharge)

        TxtOtherFee.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_OtherFee, MYLanguage.Stc_OtherFee)
        TxtVATF.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_VATF, MYLanguage.Stc_VATFAmount)
        TxtSalesTax.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SalesTax, MYLanguage.Stc_SalesTaxAmount)
        TxtTransactionLevy.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TransactionLevy, MYLanguage.Stc_TransactionLevyAmount)

    End Sub

    ''' <summary>
    ''' Chosen codes are upper-cased before the checks, so lower-case codes would match too. An
    ''' empty code leaves the neutral colour and changes nothing else.
    ''' </summary>
    Private Sub CmbTranCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTranCode.SelectedIndexChanged
        Try
            Dim ssTranCode As String = GetTrnCode()

            ' The neutral colour is set first, so the colour of a previous selection never carries
            ' over.
            CmbTranCode.BackColor = System.Drawing.Color.LightGoldenrodYellow

            If Len(ssTranCode) > 0 Then

                If UCase(ssTranCode) = "SP" Or UCase(ssTranCode) = "SZ" Then
                    CmbTranCode.BackColor = System.Drawing.Color.LightGreen

                    ' The box is unchecked before it is disabled, so a short-sell tick from an
                    ' earlier Sale is not left set on a Purchase or Buy Back.
                    ChkShortSell.Checked = False
                    ChkShortSell.Enabled = False

                ElseIf UCase(ssTranCode) = "SS" Or UCase(ssTranCode) = "SY" Then
                    CmbTranCode.BackColor = System.Drawing.Color.LightPink
                    ' For Sale or Short Sell the checkbox is enabled but keeps its current state.
                    ChkShortSell.Enabled = True

                End If

                ' Any recognised code change clears the fund and stock selections, so they must be
                ' picked again for the new transaction type.
                CmbFundCode.SetMyValue("")
                CmbStockCode.SetMyValue("")

            End If

        Catch ex As Exception
            ' Same rethrow rule as in Finalise: the exception is rethrown only when the policy
            ' returns True.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

End Class
