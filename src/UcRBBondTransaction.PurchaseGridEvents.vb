' Drives the purchase side of a bond transaction screen: it fills captions from the language
' resources, wires shared handlers for the purchase, sell and edit grids, and reacts to user
' edits. Edits in the purchase grid total the allocated units and proceeds across all rows and
' compare them with the dealer limits fetched for the focused row. If either total breaches its
' limit, the edited allocation is reset. Focus changes on the trade fields recompute the accrued
' interest from the value date, coupon dates and face value. Company settings are read once per
' instance into fields and reused by these handlers.
Imports System.Data.SqlTypes
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports FendarenServiceRef
Imports FendarenCommonLib.ClassCommonLib

Imports System.Windows.Forms
Imports ObreRo.MainMdl
Imports System.Data.SqlClient
Imports FendarenMultilingual.SharedFunctions
Imports ObreRo.FrmMainFuncs
Imports ObreRo.FormLimitControl
Imports ObreRo.FormPreTradeValidation
Imports FendarenControls.ControlHelper
Partial Public Class UcRBBondTransaction
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim DTgrid As New System.Data.DataTable
    Dim bLimitCheck As Boolean = True
    Dim bThreshold As Boolean = True
    Dim bVeto As Boolean = True
    Dim m_bFlag As Boolean = False
    Dim iStockCycle As Integer = 0
    Dim sInsID As String = ""

    Dim sPriceType As String = "N/A"
    Dim dPriceMax As Double = 0.0
    ''' <summary>
    ''' Set back to True by every purchase-grid cell edit.
    ''' </summary>
    Dim bRefreshIvType As Boolean = True
    ''' <summary>
    ''' Read once per instance when the fields initialize, before the constructor body runs; CDbl
    ''' throws there if the company setting is not numeric, so the control cannot be built.
    ''' </summary>
    Dim sGlobalLimit As Double = CDbl(FendarenServices.UtilityService.GetCompanySetting("SIGlobalLimit"))
    Dim sGlobalLimitFlag As String = FendarenServices.UtilityService.GetCompanySetting("SIGlobalLimitFlag")

    Public Sub set_Flag(v_bFlag As Boolean)
        m_bFlag = v_bFlag
    End Sub
    ''' <summary>
    ''' Assigns every label, button, tooltip and grid caption from MYLanguage; most grid columns
    ''' come in triples (purchase, sell, edit) that share one caption.
    ''' </summary>
    Private Sub ApplyUIText()
        'Header Text and Caption--------------------------------------------------------------------
        Dim isIslamic As Boolean = CBool(FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag"))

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
        ' Islamic mode only swaps the interest wording to profit wording; the same switch is
        ' applied to the three accrued-interest grid columns further down.
        If isIslamic = True Then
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
        ' Sets the transaction-mode combo's initial display text to the localized Buy caption.
        CmbBndTranMode.Text = MYLanguage.Str_Buy
        btnListHolding.Text = MYLanguage.Btn_Holding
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

        'Grid Column Caption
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
        If isIslamic = True Then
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
        ' The uploaded-flag column exists only on the purchase and sell grids, so no edit-grid
        ' caption is set here.
        gccLimitChk.Caption = MYLanguage.Col_UploadedFlag
        gccSellLimitChk.Caption = MYLanguage.Col_UploadedFlag
        gccExchgRate.Caption = MYLanguage.Col_ExchangeRate
        gccSellExchgRate.Caption = MYLanguage.Col_ExchangeRate
        gcEditExchgRate.Caption = MYLanguage.Col_ExchangeRate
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

        gcSellPurchaseYield.Caption = MYLanguage.Col_PurchaseYield
        gccInvType.Caption = MYLanguage.Col_AccountType
        gccSellInvtType.Caption = MYLanguage.Col_AccountType
        gcEditInvType.Caption = MYLanguage.Col_AccountType
    End Sub

    ''' <summary>
    ''' Order matters: the controls exist only after InitializeComponent, so the captions and
    ''' handler wiring must follow it.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ApplyUIText()

        ' One row-style handler serves all three views, so a change to ChgRowColor affects
        ' purchase, sell and edit rows alike.
        AddHandler gcBondPurchaseView.RowStyle, AddressOf ChgRowColor
        AddHandler gcBondSellView.RowStyle, AddressOf ChgRowColor
        AddHandler gcBondEditView.RowStyle, AddressOf ChgRowColor


        ' Add any initialization after the InitializeComponent() call.
        'For all lookup control, assign the ProcessNewValue and ButtonPressed event handlers
        AddHandler cmbBndStock.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        ' The three lookup combos share the same new-value and button handlers, so any change
        ' there applies to stock, counterparty and account type together.
        AddHandler cmbCounterParty.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbInvType.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbBndStock.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbCounterParty.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler cmbInvType.ButtonPressed, AddressOf comboControl_ButtonPressed
    End Sub

    ''' <summary>
    ''' On leaving the stock lookup, a non-empty code is loaded; only a successful load goes on to
    ''' recompute price and yield and reset the grid, so allocations typed for the previous stock
    ''' are dropped. calcTtlFaceValue_LostFocus also handles this same event.
    ''' </summary>
    Private Sub cmbBndStock_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBndStock.LostFocus
        Try
            If cmbBndStock.Text = "" Then Exit Sub
            Dim bValid As Boolean = LoadStockDetails(False)
            If bValid = False Then Exit Sub

            RecalcPriceYield()
            'RID779 Reset grid when change stock
            InitGrid()
        Catch ex As Exception
            ' Throughout this class, the exception policy decides whether the error is rethrown;
            ' when it returns False, the exception is swallowed after handling.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' After each purchase-grid edit, totals every row's AllocateUnit and Proceed, then checks the
    ''' dealer transaction limit against those totals.
    ''' </summary>
    Private Sub gcBondPurchaseView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gcBondPurchaseView.CellValueChanged
        Try
            ViewCellValue(gcBondPurchaseView, e)
            gcBondPurchaseView.BestFitColumns()
            bRefreshIvType = True
            Dim gView As DevExpress.XtraGrid.Views.Grid.GridView = gcBondPurchase.MainView
            Dim dKeyInAllocatedUnit = 0.0
            Dim dKeyInTransUnit = 0.0

            ' RowCount covers the rows the view currently shows, so rows hidden by a filter do not
            ' count toward the totals.
            For I As Integer = 0 To gView.RowCount - 1 'gridview rowcount start at index 0.
                dKeyInAllocatedUnit += gView.GetRowCellValue(I, "AllocateUnit")
                dKeyInTransUnit += gView.GetRowCellValue(I, "Proceed")

            Next

            Dim bBreach As Boolean = False


            If dtpAccDate.DateTime >= dtSysDate.DateTime Then
                'Checking for Dealer Transaction Limit Breach
                'Hold checking if accounting date is backdated
                Dim dLimit As Double = 0
                Dim dLimitByValue As Double = 0

                ' The limits are looked up for the focused row's fund code and exchange rate,
                ' although the totals span all rows. The exchange rate comes from display text, so
                ' CDbl throws if that cell is empty. dLimit and dLimitByValue start at 0 and are
                ' compared afterward as the unit and value limits.
                RefreshDealerLimit_SingleRow(CType(gcBondPurchaseView, ColumnView).GetRowCellDisplayText(CType(gcBondPurchaseView, ColumnView).FocusedRowHandle, "qFundCode"),
                                             cmbCounterParty.Text, cmbBndStock.Text, "O",
                                             CDbl(CType(gcBondPurchaseView, ColumnView).GetRowCellDisplayText(CType(gcBondPurchaseView, ColumnView).FocusedRowHandle, "ExchangeRate")),
                                             dLimit, dLimitByValue)
                Dim dTransLimitUnit As Double = dKeyInAllocatedUnit
                Dim dTransLimitValue As Double = dKeyInTransUnit
                ' Example: a unit limit of 1,000,000 with rows allocating 600,000 and 500,000
                ' gives 1,100,000, which is a unit breach, so the edited row's allocation is set
                ' to 0.
                If dTransLimitUnit > dLimit Then
                    MessageBox.Show("Dealer Transaction Limit (UNIT) Breached." & vbCrLf & "Limit Available: " & FormatNumber(dLimit.ToString, 2, TriState.False, , TriState.True) & vbCrLf &
                                 "Total Transaction UnitFaceValue: " & FormatNumber(dTransLimitUnit, 2, TriState.False, , TriState.True).ToString & vbCrLf & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    'Default AllocatedUnit(X), if Breach
                    CType(gcBondPurchaseView, ColumnView).SetRowCellValue(e.RowHandle, "AllocateUnit", 0)
                    ' The increase-limit button is revealed on a breach; nothing in this handler
                    ' hides it again once the totals fall back within the limit.
                    BtnIncreaseLimit.Visible = True
                    BtnIncreaseLimit.Enabled = True
                    bBreach = True
                ElseIf dTransLimitValue > dLimitByValue Then
                    If bBreach = False Then
                        MessageBox.Show("Dealer Transaction Limit (VALUE) Breached." & vbCrLf & "Limit Available: " & FormatNumber(dLimitByValue.ToString, 2, TriState.False, , TriState.True) & vbCrLf &
                                      "Total Transaction Proceeds: " & FormatNumber(dTransLimitValue, 2, TriState.False, , TriState.True).ToString & vbCrLf & "To proceed, please Request for Additional Limit or Reduce Total Transaction Amount.", MYLanguage.Str_BreachDetected, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        'Default AllocatedUnit(X), if Breach
                        CType(gcBondPurchaseView, ColumnView).SetRowCellValue(e.RowHandle, "AllocateUnit", 0)
                        BtnIncreaseLimit.Visible = True
                        BtnIncreaseLimit.Enabled = True
                    End If
                End If
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shared by all three views: a click re-validates the mandatory header fields and locks the
    ''' clicked grid against editing until they pass. sender is late-bound, so it must be a view
    ''' exposing OptionsBehavior.
    ''' </summary>
    Private Sub gcBondPurchaseView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gcBondPurchaseView.Click, gcBondSellView.Click, gcBondEditView.Click
        Try
            Dim sErrorMsg As String = ""
            If ValidateMandatoryField(sErrorMsg) = False Then
                MessageBox.Show(sErrorMsg, MYLanguage.Str_MandotoryRequire, MessageBoxButtons.OK, MessageBoxIcon.Error)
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
    ''' Paints a red background on negative WSProfit cells in all three grids; the comparison is
    ''' late-bound on the cell value.
    ''' </summary>
    Private Sub gcBondPurchaseView_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles gcBondPurchaseView.CustomDrawCell, gcBondEditView.CustomDrawCell, gcBondSellView.CustomDrawCell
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

    ' Show limit details on double click of the limit column
    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcBondPurchaseView.DoubleClick, gcBondSellView.DoubleClick, gcBondEditView.DoubleClick
        Try
            ' Only the MaxLimitAdj column opens the details form. It receives the focused row's
            ' fund code, the selected stock and the current transaction mode.
            If sender.FocusedColumn.FieldName = "MaxLimitAdj" Then
                Dim objfrm As New FormLimitDetails
                objfrm.Set_Parameters(sender.GetFocusedRowCellValue("qFundCode").ToString, CStr(Me.cmbBndStock.EditValue), sTrnMode, "A",
                                      0, 1, 0)
                objfrm.ShowDialog()
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' explicitly here.
                objfrm.Dispose()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gcBondPurchaseView_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles gcBondPurchaseView.InvalidRowException
        ' Suppresses the grid's default invalid-row error handling for the purchase grid.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Delete removes the focused row through DeleteGridRow; marking the key handled stops the
    ''' grid's own Delete processing.
    ''' </summary>
    Private Sub gcBondPurchaseView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcBondPurchaseView.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                Dim iFocusedRow As Integer = gcBondPurchaseView.FocusedRowHandle
                DeleteGridRow(iFocusedRow)
                e.Handled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gcBondPurchaseView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcBondPurchaseView.KeyUp
        Try
            ' Index of the last row; it is -1 when the grid is empty.
            Dim iRow As Integer = gcBondPurchaseView.RowCount - 1
            'RID940 Disable Insert if in Edit Mode
            If btnBondSave.Text = "U&pdate" Then
                Exit Sub
            End If

            ' Insert adds a row only when the last row already has a non-zero allocation or the
            ' grid is empty. For example, if the last row's AllocateUnit is 0, Insert is ignored,
            ' so blank rows cannot pile up. Or (not OrElse) evaluates both sides, so the cell read
            ' also runs when iRow is -1.
            If e.KeyCode = Keys.Insert AndAlso (Not gcBondPurchaseView.GetRowCellValue(iRow, "AllocateUnit") = 0 Or iRow < 0) Then
                AddNewGridRow()
                e.Handled = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gcBondPurchaseView_ShownEditor(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gcBondPurchaseView.ShownEditor
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Opening the fund-code editor drops its list down at once; the cast assumes that
            ' column's editor is a LookUpEdit and throws otherwise.
            If View.FocusedColumn Is gccFundCode Then
                CType(View.ActiveEditor, LookUpEdit).ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub calcPriceCalc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calcPriceCalc.LostFocus
        Try
            ' Recomputes price and yield when the price calculator loses focus, then moves focus
            ' to CalcPrice.
            RecalcPriceYield()
            CalcPrice.Focus()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shared by many inputs, including a value-changed event on txtFrequency. It recomputes
    ''' accrued interest whenever a stock is chosen, and does nothing while the stock code is empty.
    ''' </summary>
    Private Sub calcTtlFaceValue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles calcTtlFaceValue.LostFocus, cmbBndStock.LostFocus, dtpDealDate.LostFocus, _
                                     dtpValueDate.LostFocus, dtpNCD.LostFocus, dtpLCD.LostFocus, txtFrequency.EditValueChanged, TxtTotalFaceValue.LostFocus

        Try
            If cmbBndStock.Text = "" Then Exit Sub
            ' A new deal date also becomes the accounting date, and the value date is set by
            ' GetWorkDay with an offset of 2 from the deal date. This runs before the interest is
            ' computed, so the new value date is used.
            If sender.name = "dtpDealDate" Then
                dtpAccDate.DateTime = dtpDealDate.DateTime
                dtpValueDate.DateTime = FendarenServices.UtilityService.GetWorkDay(dtpDealDate.DateTime, 2)
            End If
            ' With zero face value the accrued interest is left as it was. Otherwise the service
            ' result is multiplied by face value divided by 100 and rounded in the settlement
            ' currency: a result of 1.25 with face value 1,000,000 gives 12,500 before rounding.
            ' CInt throws on an empty frequency or basis text, and the exception policy then
            ' handles the error.
            If calcTtlFaceValue.Value <> 0 Then
                calcAccInt.Value = FendarenServices.UtilityService.CurrencyRound(FendarenServices.RadarBondService.GetBndAccrInterest(dtpValueDate.DateTime, dtpLCD.DateTime, dtpNCD.DateTime, CalcCoupon.Value, CInt(txtFrequency.Text), CInt(txtExcelBasis.Text), 0, 0, dtpMaturityDt.DateTime, ConvertStrToDate(StrNull2EmptyDate), dtIssueDate) * System.Convert.ToDouble(calcTtlFaceValue.Value) / 100, txtSettCurr.Text)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
