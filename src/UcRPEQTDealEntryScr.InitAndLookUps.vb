Imports FendarenControls

Partial Public Class UcRPEQTDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Puts the screen in its starting state, where only BtnEntry and BtnBatchUpload end up
    ''' enabled. CalcNet, CalcGross, TxtSettCurrency, CalcWSSettledValue, CalcWSProfit, CalcBMargin
    ''' and ChkSkipLimit are not touched here, so they keep whatever Enabled state they already had.
    ''' </summary>
    Private Sub ResetControls()
        Try
            Me.BtnEntry.Enabled = True
            Me.BtnBatchUpload.Enabled = True
            Me.CmbTranCode.Enabled = False
            Me.CmbFundCode.Enabled = False
            Me.DtpTradeDate.Enabled = False
            Me.DtpSettDate.Enabled = False
            Me.DtpAccDate.Enabled = False
            Me.CmbBrokerCode.Enabled = False
            Me.CmbCustodian.Enabled = False
            Me.CmbStockCode.Enabled = False
            Me.CalcUnitFaceValue.Enabled = False
            Me.TxtPrice.Enabled = False
            Me.CalcExRate.Enabled = False
            Me.CalcBrokerageFee.Enabled = False
            Me.CalcClearingFee.Enabled = False
            Me.CalcStampDuty.Enabled = False
            Me.CalcCustodianFee.Enabled = False
            Me.BtnSaveToGrid.Enabled = False
            Me.BtnSearch.Enabled = False
            ' The reset button is locked as well, so a reset cannot be started again from the
            ' starting state.
            Me.BtnReset.Enabled = False
            ' These fee and tax boxes are locked along with the other inputs, so any new input of
            ' this kind needs its own line here to start out disabled.
            Me.TxtOtherFee.Enabled = False
            Me.TxtGST.Enabled = False
            Me.TxtGSTReverseCharge.Enabled = False
            Me.TxtVATF.Enabled = False
            Me.TxtSalesTax.Enabled = False
            Me.TxtTransactionLevy.Enabled = False
        Catch ex As Exception
            ' If an assignment above throws, every control after it keeps its previous state. When
            ' the policy does not ask for a rethrow, the error is swallowed and the screen stays
            ' only partly reset.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                ' Throw with no argument rethrows the same exception and keeps its original stack
                ' trace.
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Clears the entry fields for a new deal: the look-ups lose their lists (they are loaded when
    ''' their buttons are pressed) and the dates start at the back-office business date, within
    ''' dtRollCheckDate and dtBoBizDate.
    ''' </summary>
    Private Sub Init()
        CmbFundCode.Properties.DataSource = Nothing
        CmbStockCode.Properties.DataSource = Nothing
        CmbBrokerCode.Properties.DataSource = Nothing
        CmbCustodian.Properties.DataSource = Nothing
        CmbFundCode.EditValue = Nothing
        CmbStockCode.EditValue = Nothing
        CmbBrokerCode.EditValue = Nothing
        CmbCustodian.EditValue = Nothing
        TxtTranID.EditValue = ""
        SetTrnCode("")

        DtpTradeDate.Properties.MinValue = dtRollCheckDate
        DtpAccDate.Properties.MinValue = dtRollCheckDate
        DtpSettDate.Properties.MinValue = dtRollCheckDate
        DtpTradeDate.Properties.MaxValue = dtBoBizDate
        DtpAccDate.Properties.MaxValue = dtBoBizDate
        DtpTradeDate.EditValue = dtBoBizDate
        DtpAccDate.EditValue = dtBoBizDate
        DtpSettDate.EditValue = dtBoBizDate

        CalcUnitFaceValue.EditValue = 0
        TxtPrice.EditValue = 0
        CalcExRate.EditValue = 1
        CalcBrokerageFee.EditValue = 0
        CalcClearingFee.EditValue = 0
        CalcStampDuty.EditValue = 0
        CalcCustodianFee.EditValue = 0
        TxtSettCurrency.EditValue = ""
        sStockCurrency = ""
        sExchgCode = ""
        sExchgCountry = ""
        iSettLeg = 0
        dSellHolding = 0
        sSellMasterID = ""
    End Sub

    ''' <summary>
    ''' Loads the list of a look-up from its code table: v_sKey is the text typed, ov_sCriteria a
    ''' condition on the table (for the broker list, as QuickCMBLoad takes it). Stocks read the
    ''' fields the validation handlers use (currency, exchange, unit and master ID).
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing, Optional ByVal ov_sCriteria As String = Nothing)
        Dim qCMBName As String = UCase(v_ObjCmb.Name)
        Select Case qCMBName
            Case "CMBFUNDCODE"
                QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, ov_sCriteria, "qFundCode|FundName|FundCurrency|qCPCode", "Fund Code|Name", Nothing, 0, 0)
            Case "CMBSTOCKCODE"
                Dim sLookupCol As String
                Dim sTable As String
                Dim strCri As String = "qProductType='EQT'"
                If GetTrnCode() = "SS" Or GetTrnCode() = "SY" Then
                    ' Sales and short sells take the master ID of a position, so the list is read from the master positions.
                    sLookupCol = "qStockCode|StockName|UnitFaceValue|StockCurrency|Exchange|qMasterID"
                    sTable = "v_MasterSecurity"
                    strCri &= " And qMasterFlag='1'"
                Else
                    sLookupCol = "qStockCode|StockName|StockCurrency|Exchange"
                    sTable = "v_SecurityAll"
                    strCri &= " And Inactive = 0"
                End If
                If ov_sCriteria IsNot Nothing Then strCri &= " And " & ov_sCriteria
                Dim dtCurr As DataTable = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(sLookupCol, sTable, v_sKey, strCri, Nothing, Nothing)
                SetCMB(v_ObjCmb, dtCurr, sLookupCol, "Stock Code|Stock Name", "100|100", 0, 0)
            Case "CMBBROKERCODE"
                QuickCMBLoad("EQTBROKERSDF", v_ObjCmb, v_sKey, ov_sCriteria, Nothing, Nothing, Nothing, 0, 0)
            Case "CMBCUSTODIAN"
                QuickCMBLoad("CUSTODIANSDF", v_ObjCmb, v_sKey, ov_sCriteria, Nothing, Nothing, Nothing, 0, 0)
        End Select
    End Sub

End Class
