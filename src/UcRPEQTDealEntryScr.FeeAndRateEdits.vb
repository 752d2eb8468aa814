' Recomputes the deal's net amount whenever the other-fee or GST box changes, and reruns the value
' calculation once the exchange rate has been validated. Both fee handlers form the gross as unit
' face value times price, flip its sign for transaction codes SP and SZ, then subtract brokerage,
' clearing, stamp duty and the five text-box fees into CalcNet. With a settlement currency set,
' each term is rounded for that currency before subtracting, and the edited fee box gets its
' rounded value back. Exceptions go to the PresentationPolicy handler, which decides whether to
' rethrow.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef

Partial Public Class UcRPEQTDealEntryScr
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Worked case: face value 1000, price 2.5, code SP gives gross -2500; with brokerage 10,
    ''' clearing 5 and every other fee 0, the net becomes -2515.
    ''' </summary>
    Private Sub TxtOtherFee_EditValueChanged(sender As Object, e As EventArgs) Handles TxtOtherFee.EditValueChanged
        Try
            Dim intTrader As Integer = 1
            Dim dblNet As Double = 0
            ' An empty transaction code skips the whole recalculation, so CalcNet keeps whatever
            ' value it had.
            If GetTrnCode() <> "" Then
                ' SP and SZ make only the gross amount negative. The fees below are still
                ' subtracted, so they lower the net on both sides of the deal.
                If GetTrnCode() = "SP" Or GetTrnCode() = "SZ" Then
                    intTrader = -1
                End If
                ' Without a settlement currency the sum uses raw doubles with no rounding at all.
                If IsNothing(TxtSettCurrency.EditValue) Or TxtSettCurrency.EditValue = "" Then
                    dblNet = CDbl(CalcUnitFaceValue.EditValue) * CDbl(TxtPrice.EditValue) * intTrader
                    ' Fees are read from the boxes' Text through CDbl, so a blank or non-numeric
                    ' box throws, the catch below runs, and CalcNet is not updated.
                    CalcNet.EditValue = (dblNet - CDbl(CalcBrokerageFee.EditValue) - CDbl(CalcClearingFee.EditValue) - CDbl(CalcStampDuty.EditValue) - CDbl(TxtOtherFee.Text) - CDbl(TxtGST.Text) - CDbl(TxtVATF.Text) - CDbl(TxtSalesTax.Text) - CDbl(TxtTransactionLevy.Text))
                Else
                    ' The gross is rounded before its sign is applied, and each fee is rounded on
                    ' its own, so the net is the difference of already rounded figures.
                    dblNet = FendarenServices.UtilityService.CurrencyRound(CDbl(CalcUnitFaceValue.EditValue) * CDbl(TxtPrice.EditValue), CStr(TxtSettCurrency.EditValue)) * intTrader
                    CalcNet.EditValue = (dblNet - FendarenServices.UtilityService.CurrencyRound(CDbl(CalcBrokerageFee.EditValue), CStr(TxtSettCurrency.EditValue)) - FendarenServices.UtilityService.CurrencyRound(CDbl(CalcClearingFee.EditValue), CStr(TxtSettCurrency.EditValue)) - FendarenServices.UtilityService.CurrencyRound(CDbl(CalcStampDuty.EditValue), CStr(TxtSettCurrency.EditValue)) - FendarenServices.UtilityService.CurrencyRound(CDbl(TxtOtherFee.Text), CStr(TxtSettCurrency.EditValue)) - FendarenServices.UtilityService.CurrencyRound(CDbl(TxtGST.Text), CStr(TxtSettCurrency.EditValue)) - FendarenServices.UtilityService.CurrencyRound(CDbl(TxtVATF.Text), CStr(TxtSettCurrency.EditValue)) - FendarenServices.UtilityService.CurrencyRound(CDbl(TxtSalesTax.Text), CStr(TxtSettCurrency.EditValue)) - FendarenServices.UtilityService.CurrencyRound(CDbl(TxtTransactionLevy.Text), CStr(TxtSettCurrency.EditValue)))
                    ' The fee shown is rounded as the net counts it. Writing it re-enters this
                    ' handler, and the repeat stops once rounding leaves the value unchanged.
                    TxtOtherFee.EditValue = FendarenServices.UtilityService.CurrencyRound(CDbl(TxtOtherFee.Text), CStr(TxtSettCurrency.EditValue))
                End If
            End If
        Catch ex As Exception
            ' A True result rethrows the exception; otherwise it is swallowed and the form keeps
            ' its earlier values.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Carries the same formula as the other-fee handler and differs only in which box it rounds
    ''' and writes back, so a change to the net calculation must be made in both.
    ''' </summary>
    Private Sub TxtGST_EditValueChanged(sender As Object, e As EventArgs) Handles TxtGST.EditValueChanged
        Try
            Dim intTrader As Integer = 1
            Dim dblNet As Double = 0
            If GetTrnCode() <> "" Then
                If GetTrnCode() = "SP" Or GetTrnCode() = "SZ" Then
                    intTrader = -1
                End If
                If IsNothing(TxtSettCurrency.EditValue) Or TxtSettCurrency.EditValue = "" Then
                    dblNet = CDbl(CalcUnitFaceValue.EditValue) * CDbl(TxtPrice.EditValue) * intTrader
                    CalcNet.EditValue = (dblNet - CDbl(CalcBrokerageFee.EditValue) - CDbl(CalcClearingFee.EditValue) - CDbl(CalcStampDuty.EditValue) - CDbl(TxtOtherFee.Text) - CDbl(TxtGST.Text) - CDbl(TxtVATF.Text) - CDbl(TxtSalesTax.Text) - CDbl(TxtTransactionLevy.Text))
                Else
                    dblNet = FendarenServices.UtilityService.CurrencyRound(CDbl(CalcUnitFaceValue.EditValue) * CDbl(TxtPrice.EditValue), CStr(TxtSettCurrency.EditValue)) * intTrader
                    CalcNet.EditValue = (dblNet - FendarenServices.UtilityService.CurrencyRound(CDbl(CalcBrokerageFee.EditValue), CStr(TxtSettCurrency.EditValue)) - FendarenServices.UtilityService.CurrencyRound(CDbl(CalcClearingFee.EditValue), CStr(TxtSettCurrency.EditValue)) - FendarenServices.UtilityService.CurrencyRound(CDbl(CalcStampDuty.EditValue), CStr(TxtSettCurrency.EditValue)) - FendarenServices.UtilityService.CurrencyRound(CDbl(TxtOtherFee.Text), CStr(TxtSettCurrency.EditValue)) - FendarenServices.UtilityService.CurrencyRound(CDbl(TxtGST.Text), CStr(TxtSettCurrency.EditValue)) - FendarenServices.UtilityService.CurrencyRound(CDbl(TxtVATF.Text), CStr(TxtSettCurrency.EditValue)) - FendarenServices.UtilityService.CurrencyRound(CDbl(TxtSalesTax.Text), CStr(TxtSettCurrency.EditValue)) - FendarenServices.UtilityService.CurrencyRound(CDbl(TxtTransactionLevy.Text), CStr(TxtSettCurrency.EditValue)))
                    ' As in the other-fee handler, this write re-enters the handler and recomputes
                    ' the net with the rounded GST.
                    TxtGST.EditValue = FendarenServices.UtilityService.CurrencyRound(CDbl(TxtGST.Text), CStr(TxtSettCurrency.EditValue))
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Runs only after the exchange-rate editor passes validation; the calculation itself happens
    ''' in CalcValue, which gets the sender and the flags False and True.
    ''' </summary>
    Private Sub CalcExRate_Validated(sender As Object, e As EventArgs) Handles CalcExRate.Validated
        Try
            CalcValue(sender, False, True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
