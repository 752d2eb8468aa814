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


End Class
