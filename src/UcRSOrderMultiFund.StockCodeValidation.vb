' Validates the chosen exchange and security and, when the stock service returns details, fills
' the order form from them. It sets price fields, trade and settlement dates, the price chart,
' exchange rate and per-fund grid rows from one stock lookup. Trade date must be set before the
' settlement date, because the settlement date is computed from it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing
Imports FendarenControls
Imports ObreRo.MainMdl
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_SDFRateRef
Imports System.Net.Http
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports Newtonsoft.Json

Partial Public Class UcRSOrderMultiFund
    Inherits DevExpress.XtraEditors.XtraUserControl


#Region "--Validation--"
    Private Sub ValidateStockCode()
        Try
            ' Without an exchange the settlement leg lookup below has no key, so the user is
            ' warned and sent back to that field.
            If CmbExchange.Text.Length = 0 Then
                XtraMessageBox.Show(MYLanguage.Str_SelectExchange, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                CmbExchange.Focus()
                Return
            End If

            ' A missing security just returns focus to the box, with no message.
            If CmbSec.Text.Length = 0 Then
                CmbSec.Focus()
                Return
            End If

            Dim dtStock As DataTable
            dtStock = FendarenServices.RadarStockService.GetStockDetails(CmbSec.EditValue.ToString, CmbBuySell.EditValue.ToString)
            ' An empty result leaves every field untouched, so the previous stock's values stay on
            ' screen.
            If dtStock.Rows.Count > 0 Then
                LblSecName.Text = dtStock(0).Item("StockName").ToString.ToUpper
                TxtLastPrice.Text = FormatNumber(dtStock(0).Item("PriceClose").ToString, 6, TriState.False, TriState.UseDefault, TriState.True)
                TxtPrice.Enabled = True
                ' Price keeps 8 decimals, rounded half away from zero; for example, 1.234567895
                ' becomes 1.23456790.
                TxtPrice.Text = FormatNumber(Math.Round(CDec(dtStock(0).Item("PriceClose")), 8, MidpointRounding.AwayFromZero), 8, TriState.True, TriState.UseDefault, TriState.True)
                TxtCurrency.Text = dtStock(0).Item("Currency")

                ' Only the exact text "True" selects the back-office business date; any other
                ' value uses the stock's own business date.
                If FendarenServices.UtilityService.GetCompanySetting("RSFutureTrade") = "True" Then
                    DtTradeDate.DateTime = dtBoBizDate
                    DtTradeDate.Properties.MinValue = dtBoBizDate
                    DtSettleDate.Properties.MinValue = dtBoBizDate
                Else
                    DtTradeDate.DateTime = dtStock(0).Item("StockBizDate")
                    DtTradeDate.Properties.MinValue = dtStock(0).Item("StockBizDate")
                    DtSettleDate.Properties.MinValue = dtStock(0).Item("StockBizDate")
                End If

                Dim iSettleLeg As Integer = 0
                ' The exchange's settlement leg and the company's country are passed with the
                ' trade date to GetWorkDay to derive the settlement date.
                iSettleLeg = FendarenServices.UtilityService.GetDesc("SettlementLeg", "aaAAAExchangeSdf", "qExchgCode", CmbExchange.Text, "")
                DtSettleDate.DateTime = FendarenServices.UtilityService.GetWorkDay(DtTradeDate.DateTime, iSettleLeg, FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", MdlGlobalVariable.g_CurrentCompanyID, ""))

                DtTradeDate.Enabled = True
                DtSettleDate.Enabled = True

                ' The chart covers the ten calendar days up to the trade date.
                Dim dtFromDate As Date = DtTradeDate.DateTime.AddDays(-10)
                Dim dtstockCurrentPrice As New dsSDFRateRef.aaAAAPriceSdfDataTable
                dtstockCurrentPrice = FendarenServices.SDFRateRefService.GetPriceChartDataByStockDateRange(CmbSec.Text, 1, dtFromDate, DtTradeDate.DateTime)
                ChartPrice.DataSource = dtstockCurrentPrice
                RefreshVeto()
                RefreshExchangeRate()
                ' Every fund row is reset for the new stock: quantities and brokers go to zero,
                ' and the target percent is set to the current percent.
                For ii As Integer = 0 To DT.Rows.Count - 1
                    DT(ii)("Quantity") = 0
                    DT(ii)("TPercent") = DT(ii)("CPercent")
                    DT(ii)("BuySell") = 0
                    DT(ii)("Broker1") = 0
                    DT(ii)("Broker2") = 0
                    DT(ii)("Broker3") = 0
                    DT(ii)("Broker4") = 0
                    DT(ii)("Broker5") = 0

                Next


                ' Holdings are reloaded per fund only in the "By Strategy" mode.
                If CmbTradingMode.Text = "By Strategy" Then
                    For i As Integer = 0 To DT.Rows.Count - 1
                        DT(i)("CurrentHolding") = FendarenServices.RadarStockService.GetPoolRTCCurrentHolding(DT(i)("qFundCode"), CmbSec.Text)
                    Next
                End If
                BtnMoreDetails.Enabled = True
                ValidateTranPrice()
                GridStockMain.Focus()
                GridView.BestFitColumns()
            End If

        Catch ex As Exception
            ' The policy decides whether the exception is rethrown or absorbed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


#End Region


End Class
