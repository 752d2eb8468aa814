' Sets up the reallocation user control: it localises captions and tooltips, wires the broker
' lookup to fill its list on demand, and colours grid cells to flag allocations against compliance
' limits. Construction runs InitializeComponent, then ApplyUIText, then Initial, and only then
' attaches the broker handlers. A broker button press or typed text goes through LoadCMB to
' ModClientUtility.QuickCMBLoad, and the popup is then reopened. The married-deal checkbox and the
' special-rate box both end in ValidateTranPrice. The cell-drawing handler reads
' bPoolFundAllocation, and every handler here passes its exceptions to the "PresentationPolicy"
' exception policy.
Imports System.Text.RegularExpressions
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports FendarenServiceRef

Partial Public Class UcRSReAllocation
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private DT As New DataTable, DTOri As New DataTable
    Private bFormLoaded As Boolean = False
    ''' <summary>
    ''' This runs once per instance as a field initializer, so a service call to fetch the date
    ''' happens every time the control is constructed, before the constructor's own statements.
    ''' </summary>
    Private dtBoBizDate As DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private m_dOriNetProceed As Double = 0

    Private bDailyThresholdBreach As Boolean = False
    ''' <summary>
    ''' When True, the Quantity column skips its over-maximum check in GridView_CustomDrawCell and
    ''' always draws with the input colour.
    ''' </summary>
    Private bPoolFundAllocation As Boolean = False
    'RQ20260126-014 || ADD || To group orders and allocations of poolfund
    Private strOrderGrpID As String = ""

    ''' <summary>
    ''' Every label, button, grid column caption and super tip takes its text from
    ''' MainMdl.MYLanguage. The controls must already exist, so this can only run after
    ''' InitializeComponent.
    ''' </summary>
    Private Sub ApplyUIText()
        GrpReallocationPanel.Text = MainMdl.MYLanguage.Hdr_OrderInformation
        GrpAllocationRelatedInfo.Text = MainMdl.MYLanguage.Hdr_StockInformation

        LblSecCode.Text = MainMdl.MYLanguage.Lbl_SecurityCode
        LblTotalUnitDone.Text = MainMdl.MYLanguage.Lbl_TotalUnitDone
        LblPrice.Text = MainMdl.MYLanguage.Lbl_FinalPrice_VWAP
        LblTradeDate.Text = MainMdl.MYLanguage.Lbl_TradeDate
        LblSettlementDate.Text = MainMdl.MYLanguage.Lbl_SettlementDate
        LblSpecialRate.Text = MainMdl.MYLanguage.Lbl_SpecialRate
        ChkMarriedDeal.Text = MainMdl.MYLanguage.Str_MarriedDeal
        LblCPL.Text = MainMdl.MYLanguage.Lbl_CurrentPurchaseLevel
        LblNPT.Text = MainMdl.MYLanguage.Lbl_NettPurchaseThreshold
        LblCurrency.Text = MainMdl.MYLanguage.Lbl_Currency
        LblTotalOrder.Text = MainMdl.MYLanguage.Lbl_TotalOrder
        LblCP.Text = MainMdl.MYLanguage.Lbl_Broker
        LblTransactionType.Text = MainMdl.MYLanguage.Lbl_TransactionType

        BtnPrint.Text = MainMdl.MYLanguage.Btn_Print
        BtnMoreDetails.Text = MainMdl.MYLanguage.Btn_MoreDetails
        BtnSave.Text = MainMdl.MYLanguage.Btn_Save
        BtnProrate.Text = MainMdl.MYLanguage.Btn_Prorate
        BtnFX.Text = MainMdl.MYLanguage.Btn_FXSpot


        GvColManager.Caption = MainMdl.MYLanguage.Col_Manager
        GvColqFundCode.Caption = MainMdl.MYLanguage.Col_FundCode
        GvColFundName.Caption = MainMdl.MYLanguage.Col_FundName
        GvColFundValue.Caption = MainMdl.MYLanguage.Col_FundValue
        GvColFundCurrency.Caption = MainMdl.MYLanguage.Col_CurrencyCode
        GvColERate.Caption = MainMdl.MYLanguage.Col_ExchangeRate
        GvColAlloPrice.Caption = MainMdl.MYLanguage.Col_PriceAllo
        GvColCHolding.Caption = MainMdl.MYLanguage.Col_CurrentHolding
        GvColRuleMax.Caption = MainMdl.MYLanguage.Col_ComplianceMaxAllowed
        GvColRuleMax.ToolTip = MainMdl.MYLanguage.Str_DoubleClickViewDetails
        GvColOriOrder.Caption = MainMdl.MYLanguage.Col_OrderAmount
        GvColAllQty.Caption = MainMdl.MYLanguage.Col_AllocatedQty
        GvColBrokerage.Caption = MainMdl.MYLanguage.Col_Brokerage
        GvColClearingFee.Caption = MainMdl.MYLanguage.Col_ClearingFee
        GvColStampDuty.Caption = MainMdl.MYLanguage.Col_StampDuty
        GvColOtherFee.Caption = MainMdl.MYLanguage.Col_OtherFees
        GvColGST.Caption = MainMdl.MYLanguage.Col_SSTAmt
        GvColGrossProceed.Caption = MainMdl.MYLanguage.Col_GrossProceed
        GvColNetProceed.Caption = MainMdl.MYLanguage.Col_NetProceed
        GvColNetProceedFC.Caption = MainMdl.MYLanguage.Col_NetProceedFC
        GvColRemark.Caption = MainMdl.MYLanguage.Col_Remarks


        GvColVATF.Caption = MainMdl.MYLanguage.Col_FVAT
        GvColSalesTax.Caption = MainMdl.MYLanguage.Col_FSalesTax
        GvColTranLevy.Caption = MainMdl.MYLanguage.Col_FTransactionLevy


        GvColFXCurrency.Caption = MainMdl.MYLanguage.Col_FXCurrency
        GvColFXRate.Caption = MainMdl.MYLanguage.Col_FXRate
        GvColFXNetProceed.Caption = MainMdl.MYLanguage.Col_FXNetProceed

        'ToolTip Clm
        CmbStock.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Stock, MainMdl.MYLanguage.Stc_StockSelectAllocation)
        ' Each super tip is built from a title and content pair of language strings through
        ' ModClientUtility.GetSuperTips.
        BtnListOrder.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_List, MainMdl.MYLanguage.Stc_BrowseOrder)
        TxtTotalUnitDone.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_TotalUnitDone, MainMdl.MYLanguage.Stc_TotalUnitDone)
        TxtFinalPrice.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Price, MainMdl.MYLanguage.Stc_Price)
        DtTradeDate.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_TradeDate, MainMdl.MYLanguage.Stc_TradeDate)
        DtSettleDate.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_SettlementDate, MainMdl.MYLanguage.Stc_SettlementDate)
        TxtSpecRate.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_SpecialRate, MainMdl.MYLanguage.Stc_SpecialRate)
        ChkMarriedDeal.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_MarriedDeal, MainMdl.MYLanguage.Stc_MarriedDeal)
        BtnPrint.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Print, MainMdl.MYLanguage.Stc_PrintAI)
        BtnSave.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Save, MainMdl.MYLanguage.Stc_SaveAllocation)
        BtnMoreDetails.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_MoreDetails, MainMdl.MYLanguage.Stc_MoreDetails)
        BtnProrate.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Prorate, MainMdl.MYLanguage.Stc_Prorate)

        CmbBroker.SuperTip = ModClientUtility.GetSuperTips(MainMdl.MYLanguage.Stt_Broker, MainMdl.MYLanguage.Stc_Broker)

    End Sub

    ''' <summary>
    ''' The order matters: the controls are created first, then their text is set, then Initial
    ''' runs. The broker handlers are attached last, so they only react once that setup has
    ''' finished.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        Initial()
        AddHandler CmbBroker.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbBroker.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
    End Sub

    ''' <summary>
    ''' sender is typed as Object, so ShowPopup and EditValue are late-bound calls, and sender is
    ''' passed to LoadCMB's LookUpEdit parameter by implicit conversion.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' One button kind reloads the broker list without a filter and opens it. The other
            ' kind, tested on the next branch, blanks the value. Presses of any other kind do
            ' nothing.
            If e.Button.Kind = CType(1, DevExpress.XtraEditors.Controls.ButtonPredefines) Then
                LoadCMB(sender)
                sender.ShowPopup()
            ElseIf e.Button.Kind = -10 Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the policy's result asks for it. Otherwise the
            ' policy handles it and the UI keeps running.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' In Visual Basic an empty string compares equal to Nothing, so blank text skips the
            ' reload. Any typed text reloads the list filtered by that text and reopens it.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Try
            ' The match uses the control's upper-cased name, so only a control named CmbBroker in
            ' any letter case loads data. Any other control passes through without effect.
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBBROKER"
                    ' v_sKey is Nothing when the call comes from a button press, giving the
                    ' unfiltered list. When it comes from ProcessNewValue, it carries the typed
                    ' text.
                    ModClientUtility.QuickCMBLoad("EQTBROKERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnListOrder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnListOrder.Click
        Try
            ' Orders can only be listed for a chosen stock. With an empty stock box, the stock
            ' list is loaded and dropped down so that one can be picked first.
            If CmbStock.Text.Length > 0 Then
                LoadTransactionList()
            Else
                CmbStockLoad()
                CmbStock.ShowPopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub ChkMarriedDeal_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkMarriedDeal.CheckStateChanged
        Try
            ' Both branches reset the special rate to "0", so toggling the checkbox never carries
            ' an old rate over. Only a married deal makes the box editable, and it then takes the
            ' same input colour the grid uses.
            If ChkMarriedDeal.Checked Then
                TxtSpecRate.Enabled = True
                TxtSpecRate.BackColor = Color.LightGoldenrodYellow
                TxtSpecRate.Text = "0"
            Else
                TxtSpecRate.Enabled = False
                TxtSpecRate.BackColor = Control.DefaultBackColor
                TxtSpecRate.Text = "0"
            End If
            ' The price is revalidated after every toggle because the special rate has just
            ' changed.
            ValidateTranPrice(False, "")
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub TxtSpecRate_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles TxtSpecRate.Validated
        Try
            ' This reruns the same price validation after the user leaves the special-rate box
            ' with an accepted value.
            ValidateTranPrice(False, "")
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView_CustomDrawCell(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell
        Try
            ' Compliance colouring applies only to rows that have a positive quantity and a
            ' nonzero gross proceed. Other rows keep their default appearance.
            If e.Column.FieldName = "RuleMax" Then
                Dim dQuantity As Double = CDbl(GridView.GetRowCellValue(e.RowHandle, "Quantity"))
                Dim dRuleMax As Double = CDbl(GridView.GetRowCellValue(e.RowHandle, "RuleMax"))
                Dim dThreshold As Double = CDbl(GridView.GetRowCellValue(e.RowHandle, "Threshold"))
                Dim dGrossProceed As Double = CDbl(GridView.GetRowCellValue(e.RowHandle, "GrossProceed"))
                If dQuantity > 0 And Math.Abs(dGrossProceed) > 0 Then
                    ' Example: with RuleMax 1000 and Threshold 800, a quantity of 1200 exceeds the
                    ' maximum and draws orange-red. A quantity of 900 only passes the threshold
                    ' and draws yellow. A quantity of 700 draws plain white.
                    If dQuantity > dRuleMax Then
                        e.Appearance.BackColor = Color.OrangeRed
                        e.Appearance.ForeColor = Color.White
                    ElseIf dQuantity > dThreshold Then
                        e.Appearance.BackColor = Color.Yellow
                        e.Appearance.ForeColor = Color.OrangeRed
                    Else
                        e.Appearance.BackColor = Color.White
                        e.Appearance.ForeColor = Color.Black
                    End If
                End If
            End If

            ' Outside pool-fund allocation, the Quantity cell is flagged while no proceed has been
            ' computed yet.
            If e.Column.FieldName = "Quantity" Then
                If Not bPoolFundAllocation Then
                    Dim dQty As Double = CDbl(GridView.GetRowCellValue(e.RowHandle, "Quantity"))
                    Dim dMax As Double = CDbl(GridView.GetRowCellValue(e.RowHandle, "RuleMax"))
                    Dim dGross As Double = CDbl(GridView.GetRowCellValue(e.RowHandle, "GrossProceed"))
                    ' Example: a quantity of 1500 against RuleMax 1000 with GrossProceed 0 draws
                    ' red. Once the gross proceed is nonzero, the cell returns to the input
                    ' colour, and the RuleMax cell takes over the warning.
                    If dQty > dMax And Math.Abs(dGross) = 0 Then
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

            ' These columns are painted with the input colour whatever their values, matching the
            ' enabled special-rate box.
            If e.Column.FieldName = "ERate" Or e.Column.FieldName = "AlloPrice" Or e.Column.FieldName = "Remark" Or e.Column.FieldName = "BrokerageFee" Or e.Column.FieldName = "ClearingFee" Or e.Column.FieldName = "StampDuty" Or e.Column.FieldName = "OtherFee" Or e.Column.FieldName = "VAT" Or e.Column.FieldName = "VATF" Or e.Column.FieldName = "SalesTax" Or e.Column.FieldName = "TransactionLevy" Or e.Column.FieldName = "FXNetProceed" Then
                e.Appearance.BackColor = Color.LightGoldenrodYellow
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then
                Throw
            End If
        End Try
    End Sub
End Class
