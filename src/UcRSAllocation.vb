' Runs a stock allocation panel in which a stock order's done units are spread across funds in a
' grid. At construction the control captions every label, grid column and tooltip from MYLanguage,
' then wires the broker lookup's button and new-value events. Picking a stock pulls its details
' from the stock service, sets the trade and settlement date limits, and reloads the order list;
' committing a final price pushes it into the grid rows and revalidates. Cell drawing colours
' quantity and compliance columns by comparing each row's quantity with its RuleMax and Threshold
' values. The private fields below hold state that these handlers share, such as the pool-fund
' flag and the stock's close price.
Imports Microsoft.VisualBasic
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports FendarenServiceRef

Partial Public Class UcRSAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' These columns and controls are declared WithEvents, so Handles clauses can bind to them;
    ''' ApplyUIText gives the grid columns and buttons their captions.
    ''' </summary>
    Friend WithEvents GvColVATF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColSalesTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColTranLevy As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnProrate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnFX As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GvColFXCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFXRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColFXNetProceed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbBroker As FendarenControls.FendarenLookUpEdit
    Friend WithEvents GvColQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GvColNetProceedFC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LblSecurityName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChartPrice As DevExpress.XtraCharts.ChartControl

    ''' <summary>
    ''' Sets every visible caption, column header and tooltip from MYLanguage, so the panel follows
    ''' the active language; it needs the controls that InitializeComponent creates.
    ''' </summary>
    Private Sub ApplyUIText()
        GrpAllocationInfo.Text = MYLanguage.Hdr_AllocationPanel 'Allocation Panel
        GrpOrderRelatedInformation.Text = MYLanguage.Hdr_StockInformation 'Stock Information:
        LblSecCode.Text = MYLanguage.Lbl_SecurityCode 'Stock Code
        LblTotalUnitDone.Text = MYLanguage.Lbl_TotalUnitDone 'Total Unit Done
        LblPrice.Text = MYLanguage.Lbl_FinalPrice_VWAP 'Final Price (VWAP)
        LblTradeDate.Text = MYLanguage.Lbl_TradeDate 'Trade Date
        LblSettlementDate.Text = MYLanguage.Lbl_SettlementDate 'Settlement Date
        LblSpecialRate.Text = MYLanguage.Lbl_SpecialRate 'Special Rate
        ChkMarriedDeal.Text = MYLanguage.Str_MarriedDeal
        ChkOddLot.Text = MYLanguage.Str_OddLot
        LblCPL.Text = MYLanguage.Lbl_CurrentPurchaseLevel
        LblNPT.Text = MYLanguage.Lbl_NettPurchaseThreshold
        LblCurrency.Text = MYLanguage.Lbl_Currency
        LblTotalOrder.Text = MYLanguage.Lbl_TotalOrder
        LblCP.Text = MYLanguage.Lbl_CounterParty
        LblTransactionType.Text = MYLanguage.Lbl_TransactionType
        BtnMoreDetails.Text = MYLanguage.Btn_MoreDetails
        BtnPrint.Text = MYLanguage.Btn_Print
        BtnViewBreaches.Text = MYLanguage.Btn_Breach
        BtnRsAlloSave.Text = MYLanguage.Btn_Save
        BtnProrate.Text = MYLanguage.Btn_Prorate
        BtnFX.Text = MYLanguage.Btn_FXSpot
        GvColManager.Caption = MYLanguage.Col_Manager
        GvColFundCode.Caption = MYLanguage.Col_FundCode
        GvColFundName.Caption = MYLanguage.Col_FundName
        GvColFundValue.Caption = MYLanguage.Col_FundValue
        GvColFundCurrency.Caption = MYLanguage.Col_CurrencyCode
        GvColERate.Caption = MYLanguage.Col_ExchangeRate
        GvColAlloPrice.Caption = MYLanguage.Col_PriceAllo
        GvColCHolding.Caption = MYLanguage.Col_CurrentHolding
        GvColRuleMax.Caption = MYLanguage.Col_ComplianceMaxAllowed
        GvColRuleMax.ToolTip = MYLanguage.Str_RuleMax
        GvColOriOrder.Caption = MYLanguage.Col_OrderAmount
        GvColQuantity.Caption = MYLanguage.Col_Quantity
        GvColBrokerage.Caption = MYLanguage.Col_Brokerage
        GvColClearingFee.Caption = MYLanguage.Col_ClearingFee
        GvColStampDuty.Caption = MYLanguage.Col_StampDuty
        GvColOtherFee.Caption = MYLanguage.Col_OtherFees
        GvColGST.Caption = MYLanguage.Col_SSTAmt
        GvColGrossProceed.Caption = MYLanguage.Col_GrossProceed
        GvColNetProceed.Caption = MYLanguage.Col_NetProceed
        GvColRemark.Caption = MYLanguage.Col_Remarks
        GvColVATF.Caption = MYLanguage.Col_FVAT
        GvColSalesTax.Caption = MYLanguage.Col_FSalesTax
        GvColTranLevy.Caption = MYLanguage.Col_FTransactionLevy
        GvColFXCurrency.Caption = MYLanguage.Col_FXCurrency
        GvColFXRate.Caption = MYLanguage.Col_FXRate
        GvColFXNetProceed.Caption = MYLanguage.Col_FXNetProceed
        GvColNetProceedFC.Caption = MYLanguage.Col_NetProceedFC

        ' Each SuperTip is built from a title string and a content string through GetSuperTips.
        CmbStock.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Stock, MYLanguage.Stc_StockSelectAllocation)
        BtnListOrder.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_List, MYLanguage.Stc_BrowseOrder)
        TxtTotalUnitDone.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TotalUnitDone, MYLanguage.Stc_TotalUnitDone)
        TxtFinalPrice.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Price, MYLanguage.Stc_Price)
        DtTradeDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)
        DtSettleDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SettlementDate)
        TxtSpecRate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SpecialRate, MYLanguage.Stc_SpecialRate)
        ChkMarriedDeal.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_MarriedDeal, MYLanguage.Stc_MarriedDeal)

        BtnPrint.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_PrintAI)
        BtnViewBreaches.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ViewBreaches, MYLanguage.Stc_ViewBreaches)
        BtnRsAlloSave.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveAllocation)
        BtnMoreDetails.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_MoreDetails, MYLanguage.Stc_MoreDetails)
        BtnProrate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Prorate, MYLanguage.Stc_Prorate)

        CmbBroker.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Broker, MYLanguage.Stc_Broker)
    End Sub
    ''' <summary>
    ''' The order matters: controls must exist before ApplyUIText touches them, and Initial runs
    ''' before the broker handlers are attached, so nothing it does to CmbBroker raises those
    ''' handlers.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ApplyUIText()

        Initial()

        ' These two handlers are attached at runtime instead of through Handles clauses.
        AddHandler CmbBroker.ButtonPressed, AddressOf CmbControl_ButtonPressed 'ED clicking event
        AddHandler CmbBroker.ProcessNewValue, AddressOf CmbControl_ProcessNewValue 'Form on enter press event and add new item 2nd process
        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "!Pool Fund Enhancement 2024!"

    ''' <summary>
    ''' These field initializers run as part of construction, before InitializeComponent.
    ''' </summary>
    Private m_bPartiallyDone As Boolean = False
    ''' <summary>
    ''' The business date comes from a service call made when the control is created, so a failing
    ''' service call makes construction throw.
    ''' </summary>
    Private dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0) 'To reset value when refresh and delete / added new item to grid -  20231127
    ''' <summary>
    ''' A DataTable shared across the class; only its creation appears here.
    ''' </summary>
    Private DT As New DataTable 'To store Original Order into DT -  20231127
    Private dOriginalTotalUnit As Double = 0 'To store original TotalUnitDone
    ''' <summary>
    ''' A typed breach approval table from the limit engine dataset, created empty with the control.
    ''' </summary>
    Private DTBreachAprTrn As New RS_LimitEngine.DsProRskMo._FoAAABreachAprTrnDataTable
    Private bDailyThresholdBreach As Boolean = False
    ''' <summary>
    ''' Checked in CustomDrawCell: when True, the Quantity column keeps its plain input colour and
    ''' skips the RuleMax warning.
    ''' </summary>
    Private bPoolFundAllocation As Boolean = False
    Private strOrderGrpID As String = ""
    ''' <summary>
    ''' Filled from the PriceClose column of the stock details each time a stock is picked.
    ''' </summary>
    Private dPriceClose As Double = 0
    Private dOrderPrice As Double = 0

    ''' <summary>
    ''' The Combo button reloads the broker list and then opens it. The Delete button clears the
    ''' value to an empty string. sender is typed Object, so these calls are late-bound.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.EditValue = ""
            End If

        Catch ex As Exception
            ' HandleException returns True when the PresentationPolicy requires the exception to
            ' be rethrown; otherwise the error is absorbed and the control carries on.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
    ''' <summary>
    ''' When the user types text that is not in the list, the typed text becomes the search key for
    ''' reloading the lookup, and the popup opens on the filtered results.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Empty text skips the reload, so clearing the box does not trigger a lookup.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Chooses a data source by the control's name and forwards the optional search key to
    ''' QuickCMBLoad; a name with no matching Case does nothing.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try

            ' Both sides are upper-cased, so the match ignores case; for example, a control named
            ' "cmbbroker" still maps to the "EQTBROKERSDF" source.
            Select Case UCase(v_ObjCmb.Name)
                Case UCase("CmbBroker")
                    ModClientUtility.QuickCMBLoad("EQTBROKERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub
#End Region

#Region " CmbStock_EditValueChanged to list out AIP Order -20210420 "

    ''' <summary>
    ''' When a stock is chosen, its BUY-side details fill the name, currency and close price, set
    ''' the trade date to the stock's business date, enable order listing, and reload the orders for
    ''' that stock.
    ''' </summary>
    Private Sub CmbStock_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbStock.EditValueChanged
        Try
            If CmbStock.EditValue <> Nothing Then
                Dim dtStockMaster As DataTable
                ' Reads the first row of the returned table only; if the table is empty, the
                ' indexing throws and the exception policy handles it.
                dtStockMaster = FendarenServices.RadarStockService.GetStockDetails(CmbStock.EditValue.ToString, "BUY")

                LblSecurityName.Text = dtStockMaster(0)("StockName")
                TxtCurrency.Text = dtStockMaster(0)("Currency")
                dPriceClose = dtStockMaster(0)("PriceClose")
                DtTradeDate.DateTime = dtStockMaster(0)("StockBizDate")
                ' Using the stock's business date as the minimum on both date editors stops the
                ' user from picking a trade or settlement date earlier than that date.
                DtTradeDate.Properties.MinValue = dtStockMaster(0)("StockBizDate")
                DtSettleDate.Properties.MinValue = dtStockMaster(0)("StockBizDate")
                BtnListOrder.Enabled = True
                LoadTransactionList() 'to reload all order for selected specific Stock

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' With a stock already entered, this reloads its orders; with the box empty, it loads the
    ''' stock list and opens it so that a stock gets picked first.
    ''' </summary>
    Private Sub BtnListOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnListOrder.Click
        Try
            If CmbStock.Text.Length > 0 Then
                Call LoadTransactionList()
            Else
                Call CmbStockLoad()
                CmbStock.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

#End Region

#Region "Prop control"

    ''' <summary>
    ''' Runs after the price editor loses focus with a valid value. It repeats the EditValueChanged
    ''' logic, copies the price into every grid allocation price, and then validates the transaction
    ''' price, so the validation sees the grid after the update.
    ''' </summary>
    Private Sub TxtFinalPrice_Validated(sender As Object, e As System.EventArgs) Handles TxtFinalPrice.Validated
        Try
            TxtFinalPrice_EditValueChanged(sender, e)
            UpdateTxtAlloPriceToGridAlloPrice()

            ValidateTranPrice(False, "")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

#Region "FX Spot"
    ''' <summary>
    ''' Checking Married Deal unlocks and highlights the special-rate box. Both branches reset the
    ''' rate to "0", so no rate from an earlier state carries over. The price is revalidated
    ''' afterwards.
    ''' </summary>
    Private Sub ChkMarriedDeal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMarriedDeal.CheckedChanged
        Try
            If ChkMarriedDeal.CheckState = CheckState.Checked Then
                TxtSpecRate.Enabled = True
                TxtSpecRate.BackColor = Color.LightGoldenrodYellow
                TxtSpecRate.Text = "0"
            Else
                TxtSpecRate.Enabled = False
                TxtSpecRate.BackColor = DefaultBackColor
                TxtSpecRate.Text = "0"
            End If

            ValidateTranPrice(False, "")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Colours cells as they are drawn; the colours come from the row's current values rather than
    ''' being stored, so they update whenever the grid repaints.
    ''' </summary>
    Private Sub GridView_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell
        Try

            ' RuleMax cells are colour-coded only when the row has a positive quantity and a
            ' nonzero gross proceed. For example, with RuleMax 1000 and Threshold 500, a quantity
            ' of 1500 shows OrangeRed, 800 shows Yellow, and 400 shows White.
            If e.Column.FieldName = "RuleMax" Then
                ' GetRowCellValue returns Object, and the value is converted to Double implicitly;
                ' a DBNull cell makes this conversion throw, and the exception policy handles it.
                Dim dQty As Double = GridView.GetRowCellValue(e.RowHandle, "Quantity")
                Dim dRuleMax As Double = GridView.GetRowCellValue(e.RowHandle, "RuleMax")
                Dim dThreshold As Double = GridView.GetRowCellValue(e.RowHandle, "Threshold")
                Dim dGrossProceed As Double = GridView.GetRowCellValue(e.RowHandle, "GrossProceed")

                ' Math.Abs means a negative gross proceed also counts as filled in. Because And
                ' evaluates both sides, each row reads its values even when the first test fails.
                If dQty > 0 And Math.Abs(dGrossProceed) > 0 Then
                    If dQty > dRuleMax Then
                        e.Appearance.BackColor = Color.OrangeRed
                        e.Appearance.ForeColor = Color.White
                    ElseIf dQty > dThreshold Then
                        e.Appearance.BackColor = Color.Yellow
                        e.Appearance.ForeColor = Color.OrangeRed
                    Else
                        e.Appearance.BackColor = Color.White
                        e.Appearance.ForeColor = Color.Black
                    End If
                Else
                    ' Outside the coloured case only the fore colour is reset, so the back colour
                    ' is left as it is.
                    e.Appearance.ForeColor = DefaultForeColor
                End If

            End If

            ' The Quantity column is an input column. In normal allocation it turns OrangeRed with
            ' white text when the quantity exceeds RuleMax and there is a gross proceed; pool-fund
            ' allocation always shows the plain input colour.
            If e.Column.FieldName = "Quantity" Then
                If bPoolFundAllocation = False Then
                    Dim dQty As Double = GridView.GetRowCellValue(e.RowHandle, "Quantity")
                    Dim dRuleMax As Double = GridView.GetRowCellValue(e.RowHandle, "RuleMax")
                    Dim dGrossProceed As Double = GridView.GetRowCellValue(e.RowHandle, "GrossProceed")

                    If dQty > dRuleMax And Math.Abs(dGrossProceed) > 0 Then
                        e.Appearance.BackColor = Color.OrangeRed
                        e.Appearance.ForeColor = Color.White
                    Else
                        e.Appearance.BackColor = Color.LightGoldenrodYellow
                        e.Appearance.ForeColor = Color.Black
                    End If
                Else
                    e.Appearance.BackColor = Color.LightGoldenrodYellow
                    e.Appearance.ForeColor = Color.Black
                End If

            End If

            ' Marks the remaining user-editable columns with the same LightGoldenrodYellow used
            ' for input fields, so editable cells stand apart from computed ones.
            If e.Column.FieldName = "ERate" Or e.Column.FieldName = "AlloPrice" Or e.Column.FieldName = "Remark" _
                Or e.Column.FieldName = "BrokerageFee" Or e.Column.FieldName = "ClearingFee" Or e.Column.FieldName = "StampDuty" _
                Or e.Column.FieldName = "OtherFee" Or e.Column.FieldName = "VAT" Or e.Column.FieldName = "VATF" _
                Or e.Column.FieldName = "SalesTax" _
                Or e.Column.FieldName = "TransactionLevy" _
                Or e.Column.FieldName = "FXNetProceed" Then
                e.Appearance.BackColor = Color.LightGoldenrodYellow
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
