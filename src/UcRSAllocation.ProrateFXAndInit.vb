' Runs three steps of a stock allocation screen: splitting summed fees through a prorate dialog,
' applying FX rates through an FX dialog, and resetting the screen, plus refreshing limits from a
' service. The shared table DT links them. The prorate and FX handlers hand DT to dialogs, Initial
' empties it, and RefreshLimit replaces it with the service's returned table. After prorating,
' prices are revalidated, and after the FX dialog the first row's rate decides whether the FX
' columns show. Every handler sends exceptions to the "PresentationPolicy" exception policy, which
' decides whether to rethrow.
Imports System.Data.SqlClient
Imports Newtonsoft.Json.Linq
Imports System.Threading
Imports System.Threading.Thread
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports FendarenServiceRef

Partial Public Class UcRSAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub BtnProrate_Click(sender As Object, e As EventArgs) Handles BtnProrate.Click
        Try
            Dim prorate As New FormRadarStockAlloProrateFees
            ' DT is rebound to the grid's current data source, so the totals below reflect the
            ' rows the user sees.
            DT = GridOrderAllocation.DataSource
            ' Each fee column is totalled with DataTable.Compute over all rows (empty filter), and
            ' the eight totals are passed to the dialog as the amounts to prorate.
            prorate.PassFee(DT.Compute("Sum(BrokerageFee)", ""),
                            DT.Compute("Sum(ClearingFee)", ""),
                            DT.Compute("Sum(StampDuty)", ""),
                            DT.Compute("Sum(OtherFee)", ""),
                            DT.Compute("Sum(VAT)", ""),
                            DT.Compute("Sum(VATF)", ""),
                            DT.Compute("Sum(SalesTax)", ""),
                            DT.Compute("Sum(TransactionLevy)", ""))
            prorate.ShowDialog()
            If Not DT Is Nothing Then
                ' ValidateTranPrice runs only when GetDT returns True for the table.
                If prorate.GetDT(DT) Then
                    ValidateTranPrice(True, "")
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnFX_Click(sender As Object, e As EventArgs) Handles BtnFX.Click
        Try
            ' An empty table skips the dialog, so DT(0) below is never read when there are no
            ' rows.
            If DT.Rows.Count > 0 Then
                Dim FXapplied As New FormRadarStockFX
                FXapplied.SetTable(DT, TxtTotalUnitDone.Text)
                FXapplied.ShowDialog()
                ' Only the first row's FXRate is checked; a rate of exactly 1 hides the FX columns
                ' and any other rate shows them.
                If DT(0)("FXRate") <> 1 Then
                    GvColFXCurrency.Visible = True
                    GvColFXRate.Visible = True
                    GvColFXNetProceed.Visible = True

                    ' Fixed positions 18, 19 and 20 keep the three FX columns next to each other
                    ' in the grid.
                    GvColFXCurrency.VisibleIndex = 18
                    GvColFXRate.VisibleIndex = 19
                    GvColFXNetProceed.VisibleIndex = 20

                Else
                    GvColFXCurrency.Visible = False
                    GvColFXRate.Visible = False
                    GvColFXNetProceed.Visible = False
                End If
                GridView.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the screen to its starting state: clears prices and the grid, enables only stock
    ''' selection and order listing, restores column visibility and order, reloads stocks, and sets
    ''' the date minimums.
    ''' </summary>
    Private Sub Initial()
        Try
            dPriceClose = 0
            dOrderPrice = 0
            CmbTranType.SelectedIndex = -1
            CmbTranType.ResetBackColor()
            GridOrderAllocation.DataSource = Nothing
            CmbStock.Enabled = True
            BtnListOrder.Enabled = True
            TxtTotalUnitDone.Enabled = False
            TxtFinalPrice.Enabled = False
            DtTradeDate.Enabled = False
            CmbBroker.Enabled = False
            DtSettleDate.Enabled = False
            ChkMarriedDeal.Enabled = False
            TxtSpecRate.Enabled = False
            BtnViewBreaches.Enabled = False
            BtnRsAlloSave.Enabled = False
            BtnPrint.Enabled = False
            BtnMoreDetails.Enabled = False
            BtnProrate.Enabled = False
            TxtVWAP.Enabled = False
            TxtTotalUnitDone.Text = ""
            TxtFinalPrice.Text = ""
            DtTradeDate.DateTime = dtBoBizDate
            DtSettleDate.DateTime = dtBoBizDate
            ChkMarriedDeal.CheckState = CheckState.Unchecked
            TxtSpecRate.Text = "0"
            LblSecurityName.Text = ""
            TxtCurrency.Text = ""
            TxtTotalOrder.Text = ""
            CmbBroker.SetMyValue("")
            TxtCPName.Text = ""
            TxtVWAP.Text = ""

            ' The company setting's value is assigned straight to Visible, relying on Visual
            ' Basic's conversion to Boolean.
            BtnPrint.Visible = FendarenServices.UtilityService.GetCompanySetting("RSPrintDealingSheet")
            GvColManager.Visible = True
            GvColFundCode.Visible = True
            GvColFundName.Visible = True
            GvColFundValue.Visible = True
            GvColFundCurrency.Visible = True
            GvColERate.Visible = True
            GvColAlloPrice.Visible = True
            GvColCHolding.Visible = True
            GvColRuleMax.Visible = True

            GvColOriOrder.Visible = True
            GvColQuantity.Visible = True
            GvColBrokerage.Visible = True
            GvColClearingFee.Visible = True
            GvColStampDuty.Visible = True
            GvColOtherFee.Visible = True
            GvColGST.Visible = True
            GvColVATF.Visible = True
            GvColSalesTax.Visible = True
            GvColTranLevy.Visible = True

            GvColGrossProceed.Visible = True
            GvColNetProceed.Visible = True
            GvColRemark.Visible = True
            SetGridColumnVisibleIndex()
            CmbStockLoad()

            ' When the "EODFlagDC1" setting is "True", the earliest allowed trade and settle date
            ' is the current business date; otherwise it is the date returned by GetBoBizDate(1,
            ' 0).
            If FendarenServices.UtilityService.GetCompanySetting("EODFlagDC1") = "True" Then
                DtTradeDate.Properties.MinValue = dtBoBizDate
                DtSettleDate.Properties.MinValue = dtBoBizDate
            Else
                Dim DtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(1, 0)
                DtTradeDate.Properties.MinValue = DtBizDate
                DtSettleDate.Properties.MinValue = DtBizDate
            End If
            ' Clear removes the rows but keeps the table's columns, so DT can still be reused.
            DT.Clear()
            RefreshDailyThreshold()
            ' The breach flag is reset after the threshold refresh, so the fresh screen starts
            ' with no breach recorded.
            bDailyThresholdBreach = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub RefreshLimit()
        Try
            If CmbStock.Text.Length > 0 Then
                Dim OrderPrice As Double
                ' Blank price text sends 0 as the order price.
                If TxtFinalPrice.Text.Length = 0 Then OrderPrice = 0 Else OrderPrice = TxtFinalPrice.Text
                Dim BS As String = ""
                ' Any value other than "BUY" (case-insensitive) is sent as "S".
                If m_sBuySell.ToUpper = "BUY" Then BS = "B" Else BS = "S"

                ' An already open splash form is closed before the processing form is shown.
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False)
                Threading.Thread.Sleep(300)
                ' DT is passed in, and the service's returned table replaces it.
                DT = FendarenServices.RadarStockService.GetLatestLimitEngine(BS, "A", OrderPrice, CmbStock.Text, DT, False, False)
                SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            ' The splash form is also closed on failure, so it does not stay on screen after an
            ' error.
            SplashScreenManager.CloseForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
