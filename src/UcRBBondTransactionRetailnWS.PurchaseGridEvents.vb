' Sets localized captions for a bond transaction control, wires its grid and combo events, and
' enforces dealer limits while purchase allocations are edited. The constructor builds the
' designer controls, applies the captions, then attaches shared row-style and combo handlers.
' Leaving the stock combo loads stock details and, only if that load succeeds, recalculates prices
' and yields and rebuilds the grid. Each purchase cell edit totals units and proceeds over the
' whole grid, compares them with the dealer limits for the focused fund row, and zeroes the edited
' allocation on a breach. The purchase, sell and edit views share the click and cell-drawing
' handlers.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.PivotGrid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports ObreRo.CommonUtility
Imports FendarenBusinessObject.AuditTrailListObject
Imports DevExpress.XtraEditors
Imports FendarenServiceRef.FendarenServices
Imports FendarenBusinessObject
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Public Class UcRBBondTransactionRetailnWS
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Reads the company setting once and uses it to pick profit or interest wording for the
    ''' accrued label and all three accrued columns. Every other caption comes from MYLanguage,
    ''' except the auto income withdrawal captions at the end.
    ''' </summary>
    Private Sub ApplyUIText()
        Dim CoIslamicFlag As Boolean
        CoIslamicFlag = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag")

        GcBondDetails.Text = MYLanguage.Hdr_BondDetails
        GcBondTransaction.Text = MYLanguage.Hdr_BondTransaction
        LblTranType.Text = MYLanguage.Lbl_TransactionType
        LblSystemDate.Text = MYLanguage.Lbl_SystemDate
        LblStockCode.Text = MYLanguage.Lbl_SecCode
        LblTtlFaceValue.Text = MYLanguage.Lbl_TotalFaceValue
        LblDealDate.Text = MYLanguage.Lbl_DealDate
        LblAccountingDate.Text = MYLanguage.Lbl_AccountingDate
        LblValueDate.Text = MYLanguage.Lbl_ValueDate
        LblCounterParty.Text = MYLanguage.Lbl_CounterParty
        LblLCD.Text = MYLanguage.Lbl_LCD
        LblNCD.Text = MYLanguage.Lbl_NCD
        LblPrice.Text = MYLanguage.Lbl_Price
        LblYield.Text = MYLanguage.Lbl_Yield
        LblCleanPrice.Text = MYLanguage.Lbl_FinalPrice
        LblFinalYield.Text = MYLanguage.Lbl_FinalYield
        ' The margin labels show the WS price and WS yield captions, so their names do not match
        ' their text.
        LblMargin.Text = MYLanguage.Lbl_WSPrice2
        LblMarginYield.Text = MYLanguage.Lbl_WSYield

        If CoIslamicFlag Then
            LblAccrInterest.Text = MYLanguage.Lbl_AccruedProfit
        Else
            LblAccrInterest.Text = MYLanguage.Lbl_AccruedInterest
        End If
        LblCoupon.Text = MYLanguage.Lbl_Coupon
        LblCapitalValue.Text = MYLanguage.Lbl_CapitalValue
        LblMaturityDate.Text = MYLanguage.Lbl_MaturityDate
        LblExcelBasis.Text = MYLanguage.Lbl_ExcelBasis
        LblFrequency.Text = MYLanguage.Lbl_Frequency
        LblTranMethod.Text = MYLanguage.Lbl_TranMethod
        LblLongTerm.Text = MYLanguage.Lbl_LongTerm
        LblSettCurrency.Text = MYLanguage.Lbl_SettleCurrency
        LblDealerName.Text = MYLanguage.Lbl_Dealer
        LabelControlRemark.Text = MYLanguage.Lbl_Remarks
        LblSpread.Text = MYLanguage.Lbl_Spread
        lbltext.Text = MYLanguage.Str_BndInstruction

        LblBNDType.Text = MYLanguage.Lbl_BondType

        LabelProceed.Text = MYLanguage.Lbl_TotalProceed

        'Wakalh Wa'ad
        LabelWSProfit.Text = MYLanguage.Lbl_WSProfit

        ' The transaction mode combo starts out showing the localized buy text.
        CmbBndTranMode.Text = MYLanguage.Str_Buy

        btnListHolding.Text = MYLanguage.Btn_Holding
        ' Each ribbon button's super tip is built by GetSuperTips from a pair of localized
        ' strings.
        btnListHolding.SuperTip = GetSuperTips(MYLanguage.Stt_HoldingList, MYLanguage.Stc_HoldingList)

        btnUploadedTrn.Text = MYLanguage.Btn_UploadedTrans
        btnUploadedTrn.SuperTip = GetSuperTips(MYLanguage.Stt_UploadedTrn, MYLanguage.Stc_UploadedTrn)

        btnBreachLimit.Text = MYLanguage.Btn_ViewBreaches
        btnBreachLimit.SuperTip = GetSuperTips(MYLanguage.Stt_BreachDetail, MYLanguage.Stc_SeeBreachDetail)

        btnPrint.Text = MYLanguage.Btn_Print
        btnPrint.SuperTip = GetSuperTips(MYLanguage.Stt_Print, MYLanguage.Stc_Print)

        btnBondSave.Text = MYLanguage.Btn_Save
        btnBondSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_SaveBndTrans)
        btnBndOrder.Text = MYLanguage.Btn_BndOrder
        btnBndOrder.SuperTip = GetSuperTips(MYLanguage.Stt_BondOrder, MYLanguage.Stc_BondOrder)
        btnReset.Text = MYLanguage.Btn_Reset
        BtnProRateFill.Text = MYLanguage.BtnProRateFill
        BtnProRateFill.SuperTip = GetSuperTips(MYLanguage.Stt_ProRateFill, MYLanguage.Stc_ProRateFill)
        BtnIncreaseLimit.Text = MYLanguage.Btn_IncreaseLimit
        BtnIncreaseLimit.SuperTip = GetSuperTips(MYLanguage.Stt_IncreaseLimit, MYLanguage.Stc_IncreaseDealerLimit)

        ' Most captions are set three times, once per purchase, sell and edit grid column, so all
        ' three grids read the same. The uploaded-flag column has no edit counterpart.
        gccFundCode.Caption = MYLanguage.Col_FundCode
        gcSellFund.Caption = MYLanguage.Col_FundCode
        gcEditFundCode.Caption = MYLanguage.Col_FundCode
        gccHolding.Caption = MYLanguage.Col_TotalHolding
        gcSellUnit.Caption = MYLanguage.Col_TotalHolding
        gccAllocatedUnit.Caption = MYLanguage.Col_AllocateUnit
        gcSellAlloUnit.Caption = MYLanguage.Col_AllocateUnit
        gcEditUnitFV.Caption = MYLanguage.Col_UnitFaceValue
        gcEditTranMode.Caption = MYLanguage.Col_Description
        gccSCProceed.Caption = MYLanguage.Col_Proceed
        gcSellProceed.Caption = MYLanguage.Col_Proceed
        gcEditProceed.Caption = MYLanguage.Col_Proceed
        gccMarketValue.Caption = MYLanguage.Col_MarketValue
        gcSellMarketValue.Caption = MYLanguage.Col_MarketValue
        gcEditMV.Caption = MYLanguage.Col_MarketValue
        If CoIslamicFlag Then
            gccAccInt.Caption = MYLanguage.Col_AccruedProfit
            gcSellAccInt.Caption = MYLanguage.Col_AccruedProfit
            gcEditAccInt.Caption = MYLanguage.Col_AccruedProfit
        Else
            gccAccInt.Caption = MYLanguage.Col_AccruedInterest
            gcSellAccInt.Caption = MYLanguage.Col_AccruedInterest
            gcEditAccInt.Caption = MYLanguage.Col_AccruedInterest
        End If
        gccAdjustment.Caption = MYLanguage.Col_Adjustment
        gcSellAdj.Caption = MYLanguage.Col_Adjustment
        gccEditAdj.Caption = MYLanguage.Col_Adjustment
        gccNAV.Caption = MYLanguage.Col_FundNAV
        gcSellNAV.Caption = MYLanguage.Col_FundNAV
        gcEditNAV.Caption = MYLanguage.Col_FundNAV
        gccVeto.Caption = MYLanguage.Col_Veto
        gccSellVeto.Caption = MYLanguage.Col_Veto
        gccEditVeto.Caption = MYLanguage.Col_Veto
        gccLimit.Caption = MYLanguage.Col_MaxLimit
        gccSellLimit.Caption = MYLanguage.Col_MaxLimit
        gccEditLimit.Caption = MYLanguage.Col_MaxLimit
        gccLimitChk.Caption = MYLanguage.Col_UploadedFlag
        gccSellLimitChk.Caption = MYLanguage.Col_UploadedFlag
        gccExchgRate.Caption = MYLanguage.Col_ExchangeRate
        gccSellExchgRate.Caption = MYLanguage.Col_ExchangeRate
        gcEditExchgRate.Caption = MYLanguage.Col_ExchangeRate

        'Wakalah wa'ad
        gccColWSProfit.Caption = MYLanguage.Col_WSProfit
        gcSellWSProfit.Caption = MYLanguage.Col_WSProfit
        gcEditWSProfit.Caption = MYLanguage.Col_WSProfit
        gccOtherFees.Caption = MYLanguage.Col_OtherFees
        gcSellOtherFees.Caption = MYLanguage.Col_OtherFees
        gcEditOtherFees.Caption = MYLanguage.Col_OtherFees
        gccPricetoClient.Caption = MYLanguage.Col_PricetoClient
        gcSellPricetoClient.Caption = MYLanguage.Col_PricetoClient
        gcEditPricetoClient.Caption = MYLanguage.Col_PricetoClient
        gccYieldtoClient.Caption = MYLanguage.Col_YieldToClient
        gcSellYieldtoClient.Caption = MYLanguage.Col_YieldToClient
        gcEditYieldtoClient.Caption = MYLanguage.Col_YieldToClient

        PicRefresh.SuperTip = GetSuperTips(MYLanguage.Stt_Refresh, MYLanguage.Stc_RefreshBnd)
        chkCrossTrade.Text = MYLanguage.Str_CrossTrade

        'Sell Tab
        gcSellPurchaseYield.Caption = MYLanguage.Col_PurchaseYield

        gccInvType.Caption = MYLanguage.Col_AccountType
        gccSellInvtType.Caption = MYLanguage.Col_AccountType
        gcEditInvType.Caption = MYLanguage.Col_AccountType

        ' These two captions are fixed literals, so they stay the same in every language.
        gccAutoIncWithdrawal.Caption = "AutoIncomeWithdrawal"
        gcEditAutoIncWithdrawal.Caption = "AutoIncomeWithdrawal"

    End Sub

    ''' <summary>
    ''' Write-only: the value is stored in m_bFlag and can only be read back inside the class.
    ''' </summary>
    Public WriteOnly Property Flag() As Boolean
        Set(ByVal v_bFlag As Boolean)
            m_bFlag = v_bFlag
        End Set
    End Property

    Dim DTgrid As New DataTable
    Dim DTgrid2 As New DataTable
    Dim DTgrid3 As New DataTable
    Dim bLimitCheck As Boolean = True
    Dim bLimitCheck2 As Boolean = True
    Dim bThreshold As Boolean = True
    Dim bThreshold2 As Boolean = True
    Dim bVeto As Boolean = True
    Dim bVeto2 As Boolean = True

    Dim m_bFlag As Boolean = False
    Dim iStockCycle As Integer = 0
    Dim sInsID As String = ""
    Dim sPriceType As String = "N/A" ' string (Price / Yield)
    Dim dPriceMax As Double = 0.0
    ''' <summary>
    ''' Set back to True after every purchase grid cell edit.
    ''' </summary>
    Dim bRefreshIvType As Boolean = True

    ''' <summary>
    ''' Field initializers run before the constructor body, so each new control fetches these four
    ''' company settings before ApplyUIText runs. The limit value is converted to Double at that
    ''' point.
    ''' </summary>
    Dim sGlobalFundCode As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CompanyFundCode")
    Dim sGlobalLimit As Double = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("SIGlobalLimit")
    Dim sGlobalLimitFlag As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("SIGlobalLimitFlag")
    Dim sDupCheckFlag As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("DupCheckFlag")


    ''' <summary>
    ''' InitializeComponent must run first, because ApplyUIText and the AddHandler calls use
    ''' designer-created controls that do not exist until then.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Call InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ApplyUIText()

        ' One ChgRowColor handler styles rows in all three views, so row colouring rules are
        ' shared.
        AddHandler gcBondPurchaseView.RowStyle, AddressOf ChgRowColor
        AddHandler gcBondSellView.RowStyle, AddressOf ChgRowColor
        AddHandler gcBondEditView.RowStyle, AddressOf ChgRowColor

        ' The four combos share the same new-value and button handlers, so typed entries and
        ' button presses behave the same in each.
        AddHandler cmbBndStock.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbCounterParty.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbInvType.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        'Wakalah Wa'ad
        AddHandler cmbAutoIncWithdrawal.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        'End Wakalah wa'ad

        AddHandler cmbBndStock.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCounterParty.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbInvType.ButtonPressed, AddressOf comboControl_ButtonPressed
        'Wakalah Wa'ad
        AddHandler cmbAutoIncWithdrawal.ButtonPressed, AddressOf comboControl_ButtonPressed
        'End Wakalah Wa'ad

    End Sub

    ''' <summary>
    ''' An empty stock text skips everything. If LoadStockDetails returns False, the price/yield
    ''' recalculation and grid rebuild are skipped, so they never run on stock details that failed
    ''' to load.
    ''' </summary>
    Private Sub cmbBndStock_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBndStock.LostFocus
        Try
            If cmbBndStock.Text <> "" Then
                If Not LoadStockDetails(False) Then Exit Sub

                RecalcPriceYield()
                RecalcMarginPriceYield()
                InitGrid()
            End If
        Catch ex As Exception
            ' HandleException applies the named Enterprise Library policy and returns True when
            ' the policy asks for a rethrow. A bare Throw keeps the original stack trace.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Validates the edited cell, refits columns, then checks the dealer limit against totals taken
    ''' across every row the purchase view shows, not just the edited row.
    ''' </summary>
    Private Sub gcBondPurchaseView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gcBondPurchaseView.CellValueChanged
        Try
            ViewCellValue(gcBondPurchaseView, e)
            gcBondPurchaseView.BestFitColumns()

            bRefreshIvType = True

            ' Totals come from the purchase grid's main view, so every row's allocation counts
            ' toward the limit comparison.
            Dim gv As GridView = CType(gcBondPurchase.MainView, GridView)
            Dim TotalUnitAdded As Double = 0
            Dim TotalProceedsAdded As Double = 0

            For iRow As Integer = 0 To gv.RowCount - 1
                TotalUnitAdded += gv.GetRowCellValue(iRow, "AllocateUnit")
                TotalProceedsAdded += gv.GetRowCellValue(iRow, "Proceed")
            Next

            Dim bAnyLimitBreached As Boolean = False

            'If transaction is immediate (same ccy)

            If dtpAccDate.DateTime >= dtSysDate.DateTime Then

                Dim dLimitAvailable As Double
                Dim dLimitValueAvailable As Double

                ' Availability is looked up with the focused row's fund code and exchange rate
                ' plus the counterparty, the stock and the literal "O". Both availability
                ' variables start at 0 before this call.
                RefreshDealerLimit_SingleRow(gcBondPurchaseView.GetRowCellDisplayText(gcBondPurchaseView.FocusedRowHandle, "qFundCode"),
                                    cmbCounterParty.Text, cmbBndStock.Text, "O",
                                    gcBondPurchaseView.GetRowCellDisplayText(gcBondPurchaseView.FocusedRowHandle, "ExchangeRate"), dLimitAvailable, dLimitValueAvailable)

                Dim dCurrentTotalTransaction As Double
                Dim dCurrentTotalTransVal As Double

                dCurrentTotalTransaction = TotalUnitAdded
                dCurrentTotalTransVal = TotalProceedsAdded

                ' Example: rows allocating 100,000 and 50,000 units give a total of 150,000. With
                ' 120,000 available, the unit breach fires, the edited row's allocation is reset
                ' to 0 and the increase-limit button appears.
                If dCurrentTotalTransaction > dLimitAvailable Then

                    MessageBox.Show("Dealer Transaction Limit (UNIT) Breached." _
                            & vbCrLf & "Limit Available: " & FormatNumber(dLimitAvailable.ToString, 2, TriState.False, TriState.UseDefault, TriState.True) _
                            & vbCrLf & "Total Transaction UnitFaceValue: " & FormatNumber(dCurrentTotalTransaction, 2, TriState.False, TriState.UseDefault, TriState.True).ToString _
                            & vbCrLf & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    ' Only the edited row (e.RowHandle) is zeroed, which may differ from the
                    ' focused row whose fund code was used to look up the limit. Other rows keep
                    ' their values.
                    gcBondPurchaseView.SetRowCellValue(e.RowHandle, "AllocateUnit", 0)
                    BtnIncreaseLimit.Visible = True
                    BtnIncreaseLimit.Enabled = True

                    ' Records that the unit limit was breached.
                    bAnyLimitBreached = True


                ElseIf dCurrentTotalTransVal > dLimitValueAvailable AndAlso Not bAnyLimitBreached Then

                    MessageBox.Show("Dealer Transaction Limit (VALUE) Breached." _
                            & vbCrLf & "Limit Available: " & FormatNumber(dLimitValueAvailable.ToString, 2, TriState.False, TriState.UseDefault, TriState.True) _
                            & vbCrLf & "Total Transaction Proceeds: " & FormatNumber(dCurrentTotalTransVal, 2, TriState.False, TriState.UseDefault, TriState.True).ToString _
                            & vbCrLf & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)

                    ' The value breach also zeroes the edited row's units rather than its
                    ' proceeds.
                    gcBondPurchaseView.SetRowCellValue(e.RowHandle, "AllocateUnit", 0)

                    BtnIncreaseLimit.Visible = True
                    BtnIncreaseLimit.Enabled = True
                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shared by all three views. The sender is used late-bound, so only the clicked view is locked
    ''' or unlocked. While mandatory fields are missing, every click shows the message again and
    ''' keeps that view read-only.
    ''' </summary>
    Private Sub gcBondPurchaseView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcBondPurchaseView.Click, gcBondEditView.Click, gcBondSellView.Click
        Try
            Dim sErrMessage As String = ""

            If Not ValidateMandatoryField(sErrMessage) Then
                MessageBox.Show(sErrMessage, MYLanguage.Str_MandotoryRequire, MessageBoxButtons.OK, MessageBoxIcon.Error)
                sender.OptionsBehavior.Editable = False
            Else
                sender.OptionsBehavior.Editable = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' In any of the three views, a WSProfit cell with a negative value is drawn with a red
    ''' background. Other columns and values keep their default look.
    ''' </summary>
    Private Sub gcBondPurchaseView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles gcBondPurchaseView.CustomDrawCell, gcBondEditView.CustomDrawCell, gcBondSellView.CustomDrawCell
        Try
            If e.Column.FieldName = "WSProfit" Then
                If e.CellValue < 0 Then
                    e.Appearance.BackColor = Color.Red
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
