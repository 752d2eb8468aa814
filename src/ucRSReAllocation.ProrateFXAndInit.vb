' Drives the security re-allocation screen: choosing a security loads its details and transaction
' list, the prorate and FX buttons run dialogs over the allocation table, Initial resets every
' control, and CmbStockLoad fills the security lookup. The shared DataTable DT holds the rows that
' the grid shows; the prorate dialog writes fees back into it, and the FX dialog edits it in place
' before the grid columns are adjusted. bFormLoaded gates the security change handler until
' Initial has run. Each method hands exceptions to the presentation exception policy, which
' decides whether to rethrow.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraCharts

Partial Public Class UcRSReAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub CmbStock_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbStock.EditValueChanged
        Try
            ' Initial clears EditValue before it sets bFormLoaded to True, so on a first run that
            ' change falls into this branch and only disables the list button.
            If bFormLoaded = False Then
                BtnListOrder.Enabled = False
            Else
                If CmbStock.Text.Length > 0 Then
                    ' Details are requested for the "BUY" side, and only the first returned row is
                    ' used; with no rows the label, date and button stay unchanged.
                    Dim DTSTOCK As DataTable = FendarenServiceRef.FendarenServices.RadarStockService.GetStockDetails(CmbStock.EditValue.ToString, "BUY")
                    If DTSTOCK.Rows.Count > 0 Then
                        LblSecName.Text = DTSTOCK(0)!StockName
                        DtTradeDate.DateTime = DTSTOCK(0)!StockBizDate
                        BtnListOrder.Enabled = True
                        ' The transaction list is loaded only after the trade date has been taken
                        ' from the security's business date.
                        LoadTransactionList()
                    End If
                End If

            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnProrate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProrate.Click
        Try
            Dim FormRadarStockAlloProrate As New FormRadarStockAlloProrateFees

            ' DT is rebound to the grid's own table, so the dialog and the later validation work
            ' on exactly the rows on screen.
            DT = GridOrderAllocation.DataSource
            ' Each fee column is summed over all rows, and the dialog receives these totals to
            ' spread back across the allocations.
            FormRadarStockAlloProrate.PassFee(DT.Compute("Sum(BrokerageFee)", ""), DT.Compute("Sum(ClearingFee)", ""), DT.Compute("Sum(StampDuty)", ""), DT.Compute("Sum(OtherFee)", ""), DT.Compute("Sum(VAT)", ""), DT.Compute("Sum(VATF)", ""), DT.Compute("Sum(SalesTax)", ""), DT.Compute("Sum(TransactionLevy)", ""))
            FormRadarStockAlloProrate.ShowDialog()
            If Not DT Is Nothing Then
                ' GetDT writes results into DT, and prices are revalidated only when it returns
                ' True.
                If FormRadarStockAlloProrate.GetDT(DT) Then
                    ValidateTranPrice(True, "")
                End If
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnFX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFX.Click
        Try
            ' With no rows the FX dialog is not opened at all.
            If DT.Rows.Count > 0 Then
                Dim FormRadarStockFX As New FormRadarStockFX
                FormRadarStockFX.SetTable(DT, TxtTotalUnitDone.Text)
                FormRadarStockFX.ShowDialog()
                ' The first row's FXRate decides for the whole grid: any value other than 1 shows
                ' the three FX columns at positions 19, 20 and 21, while exactly 1 hides them.
                If DT(0)!FXRate <> 1 Then
                    GvColFXCurrency.Visible = True
                    GvColFXRate.Visible = True
                    GvColFXNetProceed.Visible = True
                    GvColFXCurrency.VisibleIndex = 19
                    GvColFXRate.VisibleIndex = 20
                    GvColFXNetProceed.VisibleIndex = 21
                Else
                    GvColFXCurrency.Visible = False
                    GvColFXRate.Visible = False
                    GvColFXNetProceed.Visible = False
                End If
                ' Column widths are refitted after visibility changes so that newly shown columns
                ' are sized to their content.
                GridView.BestFitColumns()

            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the screen to its starting state: the grid, the chart and the fields are cleared,
    ''' only security selection and listing stay enabled, and the allowed dates are reset.
    ''' </summary>
    Public Sub Initial()
        Try
            ' Clears the stored original net proceed so that values from a previous allocation are
            ' not carried over.
            m_dOriNetProceed = 0
            GridOrderAllocation.DataSource = Nothing
            ChartPrice.DataSource = Nothing

            CmbStock.Enabled = True
            BtnListOrder.Enabled = True


            ' These inputs and the action buttons stay disabled until a security's orders are
            ' listed.
            TxtTotalUnitDone.Enabled = False
            TxtVWAP.Enabled = False
            TxtFinalPrice.Enabled = False
            DtTradeDate.Enabled = False
            CmbBroker.Enabled = False
            DtSettleDate.Enabled = False
            ChkMarriedDeal.Enabled = False
            TxtSpecRate.Enabled = False

            BtnSave.Enabled = False
            BtnPrint.Enabled = False
            BtnProrate.Enabled = False
            BtnFX.Enabled = False

            TxtTotalUnitDone.Text = ""
            TxtFinalPrice.Text = ""


            DtTradeDate.DateTime = dtBoBizDate
            DtSettleDate.DateTime = dtBoBizDate
            ChkMarriedDeal.CheckState = CheckState.Unchecked
            TxtSpecRate.Text = "0"
            LblSecName.Text = ""

            TxtCurrency.Text = ""
            TxtTotalOrder.Text = ""
            CmbBroker.SetMyValue("")
            TxtCPName.Text = ""
            CmbTranType.SelectedIndex = -1
            CmbTranType.ResetBackColor()
            ' CBool throws if the company setting is not convertible to Boolean, and the policy
            ' then handles it.
            BtnPrint.Visible = CBool(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("RSPrintDealingSheet"))

            GvColManager.Visible = True
            GvColqFundCode.Visible = True
            GvColFundName.Visible = True
            GvColFundValue.Visible = True
            GvColFundCurrency.Visible = True
            GvColERate.Visible = True
            GvColAlloPrice.Visible = True
            GvColCHolding.Visible = True
            GvColRuleMax.Visible = True
            GvColOriOrder.Visible = True
            GvColAllQty.Visible = True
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

            ' Visibility is restored first so that SetGridColumnVisibleIndex orders the full
            ' column set.
            SetGridColumnVisibleIndex()

            CmbStock.EditValue = ""
            bFormLoaded = True

            BtnPrint.Visible = CBool(FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("RSPrintDealingSheet"))

            ' When EODFlagDC1 is the exact string "True", trade and settle dates may start at the
            ' current business date; otherwise the earliest allowed date is the one returned by
            ' GetBoBizDate(1, 0).
            If FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("EODFlagDC1") = "True" Then
                DtTradeDate.Properties.MinValue = dtBoBizDate
                DtSettleDate.Properties.MinValue = dtBoBizDate
            Else
                Dim dtAddTDay As DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(1, 0)
                DtTradeDate.Properties.MinValue = dtAddTDay
                DtSettleDate.Properties.MinValue = dtAddTDay
            End If

            ' Clear removes the rows but keeps the columns, so BtnFX sees a row count of zero
            ' until new data is loaded.
            DT.Clear()
            Call RefreshDailyThreshold()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbStockLoad()
        Try

            ' The data source is dropped first, so an empty stock list leaves the lookup empty
            ' instead of showing the previous list.
            CmbStock.Properties.DataSource = Nothing

            Dim tblStock As FendarenServiceRef.RS_RadarStock.DsProEqtFo.pv_FoEqtPositionTrnSecuritySdfSelectDataTable
            tblStock = FendarenServiceRef.FendarenServices.RadarStockService.GetFoEqtReAllocationStockList_CD()
            If tblStock.Rows.Count > 0 Then

                ' Columns are rebuilt on every load so repeated calls do not add duplicate
                ' columns.
                CmbStock.Properties.Columns.Clear()

                CmbStock.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qStockCode", 100, MYLanguage.Col_Security))

                CmbStock.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StockName", 250, MYLanguage.Col_SecurityName))

                ' The stock code serves as both display and value member, so EditValue is the code
                ' passed to GetStockDetails.
                CmbStock.Properties.DisplayMember = "qStockCode"
                CmbStock.Properties.ValueMember = "qStockCode"
                CmbStock.Properties.DataSource = tblStock
            End If


        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

End Class
