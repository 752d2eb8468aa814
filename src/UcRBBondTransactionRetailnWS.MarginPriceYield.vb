' Recomputes the buy yield from the entered price, using a short-term or a coupon-bond yield
' calculation from the bond service depending on the term choice and the coupon frequency.
Imports FendarenServiceRef

Partial Public Class UcRBBondTransactionRetailnWS
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub CalcPrice_LostFocus(sender As Object, e As System.EventArgs) Handles CalcPrice.LostFocus
    End Sub

    Private Sub RecalcMarginPriceYield()
        If dvpBond.Validate() Then
            ' A zero or blank price leaves the yield untouched.
            If Not (CalcPrice.Value = 0 Or CalcPrice.Text = "") Then
                Dim estMatMktYield As Double = 0
                ' The price is rounded to 8 places and written back, so the yield matches the
                ' price shown; for example, 99.123456789 becomes 99.12345679.
                Dim dblPrice As Double = CDbl(Math.Round(CalcPrice.Value, 8, MidpointRounding.AwayFromZero))
                CalcPrice.Value = dblPrice
                If cmbLongTerm.SelectedIndex = 0 Then  'Short Term
                    estMatMktYield = FendarenServices.RadarBondService.GetShortTermBndYield(dtpValueDate.DateTime, dtpMaturityDt.DateTime, CInt(txtExcelBasis.Text), dblPrice)
                ElseIf CDbl(txtFrequency.Text) = 0 Then
                Else
                    estMatMktYield = FendarenServices.RadarBondService.GetBondYield(dtpValueDate.DateTime, dtpMaturityDt.DateTime, CInt(txtFrequency.Text), CInt(txtExcelBasis.Text), CDbl(CalcCoupon.Value), dblPrice, False)
                End If
                ' With a zero coupon frequency no service call is made, so estMatMktYield stays 0
                ' and 0 is written.
                CalcBuyYield.Value = Math.Round(estMatMktYield, 8, MidpointRounding.AwayFromZero)
            End If
        End If
    End Sub

End Class
