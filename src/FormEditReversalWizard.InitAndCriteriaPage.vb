' Sets up the criteria side of a wizard that edits or reverses bond transactions and settlements.
' The constructor builds the controls, applies language-specific captions to every wizard page and
' grid column, and wires shared combo handlers for the fund, stock and transaction-mode selectors.
' Init then sets starting defaults. Choosing a criteria option switches which step-5 selector is
' active, and leaving the criteria page records whether Edit or Reverse was chosen. On Finish,
' when the status grid shows settlement rows, each row is reversed through the portfolio service.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraNavBar
Imports DevExpress.Utils

Imports FendarenServiceRef.FendarenServices
Partial Public Class FormEditReversalWizard
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Overwrites design-time text with the current language strings, page by page: start,
    ''' criteria, transaction selection, related transactions, processing status and completion.
    ''' </summary>
    Private Sub ApplyUIText()

        Me.Text = MYLanguage.Hdr_BndEditReverse

        Me.WizardStartPage.Text = MYLanguage.Hdr_EditReverseWizard
        Me.WizardStartPage.IntroductionText = MYLanguage.Str_EditReverseWizardContent
        Me.WizardStartPage.ProceedText = MYLanguage.Str_NextPage

        Me.PgTrnCriteria.Text = MYLanguage.Str_SelectTrnCriteria
        Me.PgTrnCriteria.DescriptionText = MYLanguage.Str_SelectTrnCriteriaDesc
        Me.grpTrnCriteria.Text = MYLanguage.Hdr_TransactionDetails

        Me.lblStep1.Text = MYLanguage.Str_Step1ProductType
        Me.lblStep2.Text = MYLanguage.Str_Step2Action
        Me.lblStep3.Text = MYLanguage.Str_Step3AccDate
        Me.LblStep4.Text = MYLanguage.Str_Step4Options
        Me.lblStep5.Text = MYLanguage.Str_Step5Please

        ' Items are replaced by index, so the designer lists must already hold at least this many
        ' entries. This order also fixes what other handlers read back: action 0 is Edit and 1 is
        ' Reverse; option 0 is by fund, 1 by stock and 2 by transaction code.
        Me.CmbStep2Action.Properties.Items(0) = MYLanguage.Str_Edit
        Me.CmbStep2Action.Properties.Items(1) = MYLanguage.Stt_Reverse
        Me.cmbOptions.Properties.Items(0) = MYLanguage.Str_ByFund
        Me.cmbOptions.Properties.Items(1) = MYLanguage.Str_ByStock
        Me.cmbOptions.Properties.Items(2) = MYLanguage.Str_ByTranCode
        Me.chkSettOnly.Text = MYLanguage.Str_SettlementOnly

        ' The settlement-only checkbox gets a tooltip built from a title string and a content
        ' string.
        Me.chkSettOnly.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Str_SettlementOnly, MYLanguage.Stc_ReverseSettOnly)

        Me.PgTrnSelection.Text = MYLanguage.Hdr_TransactionSelection
        Me.PgTrnSelection.DescriptionText = MYLanguage.Hdr_TransactionSelectionDesc
        ' Captions both the transaction columns and the settlement columns, from settle ID through
        ' remarks, on the selection page.
        Me.gvColEventTrnID.Caption = MYLanguage.Col_TranID
        Me.gvColTranCode.Caption = MYLanguage.Col_TranCode
        Me.gvColProductType.Caption = MYLanguage.Col_ProductType
        Me.gvColMstBuyID.Caption = MYLanguage.Col_MstBuyID
        Me.gvColFundCode.Caption = MYLanguage.Col_FundCode
        Me.gvColStockCode.Caption = MYLanguage.Col_StockCode
        Me.gvColTradeDate.Caption = MYLanguage.Col_TradeDate
        Me.gvColAccDate.Caption = MYLanguage.Col_AccDate
        Me.gvColValueDate.Caption = MYLanguage.Col_ValueDate
        Me.gvColMaturityDate.Caption = MYLanguage.Col_MaturityDate
        Me.gvColCounterParty.Caption = MYLanguage.Col_CounterPartyCode
        Me.gvColPrice.Caption = MYLanguage.Col_Price
        Me.gvColYield.Caption = MYLanguage.Col_Yield
        Me.gvColUnitFaceValue.Caption = MYLanguage.Col_UnitFaceValue
        Me.gvColProceed.Caption = MYLanguage.Col_Proceed
        Me.gvColAccruedInterest.Caption = MYLanguage.Col_AccruedInterest
        Me.gvColAmortAccre.Caption = MYLanguage.Col_AmortAccre
        Me.gvColLCD.Caption = MYLanguage.Col_LCD
        Me.gvColNCD.Caption = MYLanguage.Col_NCD
        Me.gvColMstTrnID.Caption = MYLanguage.Col_MasterID
        ' This caption is a fixed literal, so it reads the same in every language.
        Me.gvColSellYTM.Caption = "Sell YTM"
        Me.gvColSelect.Caption = MYLanguage.Col_Select
        Me.gvColSettleID.Caption = MYLanguage.Col_SettleID
        Me.gvColTransactionID.Caption = MYLanguage.Col_TransactionID
        Me.gvColFund.Caption = MYLanguage.Col_FundCode
        Me.gvColAccDt.Caption = MYLanguage.Col_AccDate
        Me.gvColCurrencyCode.Caption = MYLanguage.Col_SettleCurrency
        Me.gvColSettleAmt.Caption = MYLanguage.Col_SettleAmount
        Me.gvColFXGainsAmt.Caption = MYLanguage.Col_FXGainsAmt
        Me.gvColSettleBankAcc.Caption = MYLanguage.Col_SettleBankAcc
        Me.gvColRemarks.Caption = MYLanguage.Col_Remarks

        Me.PgRelatedTrn.Text = MYLanguage.Hdr_EditTransaction
        Me.PgRelatedTrn.DescriptionText = MYLanguage.Str_EditTransactionDesc
        Me.GcRelatedTrans.Text = MYLanguage.Hdr_RelatedTransactions
        Me.lblRelatedTrn.Text = MYLanguage.Str_RelatedTransContent
        ' Radio item 0 applies the edit to all related transactions; item 1 applies it only to the
        ' selected one.
        Me.rgpSelection.Properties.Items(0).Description = MYLanguage.Str_RelatedTrnsEditAll
        Me.rgpSelection.Properties.Items(1).Description = MYLanguage.Str_OnlySeletedTrn
        Me.colSelect.Caption = MYLanguage.Col_Select
        Me.gvColEventID.Caption = MYLanguage.Col_TranID
        Me.gvColTrnCode.Caption = MYLanguage.Col_TranCode
        Me.gvColProdType.Caption = MYLanguage.Col_ProductType
        Me.gvColMasterBuyID.Caption = MYLanguage.Col_MstBuyID
        Me.gvColFundC.Caption = MYLanguage.Col_FundCode
        Me.gvColStockC.Caption = MYLanguage.Col_StockCode
        Me.gvColTradeD.Caption = MYLanguage.Col_TradeDate
        Me.gvColValueD.Caption = MYLanguage.Col_ValueDate
        Me.gccAccDate.Caption = MYLanguage.Col_AccDate
        Me.gvColMaturityD.Caption = MYLanguage.Col_MaturityDate
        Me.gvColCParty.Caption = MYLanguage.Col_CounterPartyCode
        Me.gccPrice.Caption = MYLanguage.Col_Price
        Me.gccWSPrice.Caption = MYLanguage.Col_WSPrice
        Me.gccYield.Caption = MYLanguage.Col_Yield
        Me.gvColUFV.Caption = MYLanguage.Col_UnitFaceValue
        Me.gccCostSC.Caption = MYLanguage.Col_CostSC
        Me.gccProceed.Caption = MYLanguage.Col_Proceed
        Me.gccAccInt.Caption = MYLanguage.Col_AccruedInterest
        Me.gccLCD.Caption = MYLanguage.Col_LCD
        Me.gccNCD.Caption = MYLanguage.Col_NCD
        Me.gccOtherFees.Caption = MYLanguage.Col_OtherFees
        Me.gccInvType.Caption = MYLanguage.Str_InvestmentType

        Me.PgStatus.Text = MYLanguage.Hdr_ProcessingStatus
        Me.PgStatus.DescriptionText = MYLanguage.Str_ProcessingStatusDesc
        Me.GcProcessStatus.Text = MYLanguage.Hdr_ProcessingStatus

        Me.btnRun.Text = MYLanguage.Btn_Run
        Me.btnRun.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Process, MYLanguage.Stc_ProcessEditReversal)

        ' Status grid columns, including the reversal date that the Finish handler reads per row.
        Me.gvColEventTrxID.Caption = MYLanguage.Col_TranID
        Me.gvColTran.Caption = MYLanguage.Col_TranCode
        Me.gvColProdTypeS.Caption = MYLanguage.Col_ProductType
        Me.gvColFundCodeS.Caption = MYLanguage.Col_FundCode
        Me.gvColStockCodeS.Caption = MYLanguage.Col_StockCode
        Me.gvColAccDateS.Caption = MYLanguage.Col_AccDate
        Me.gvColReversalDate.Caption = MYLanguage.Col_ReversalDate
        Me.gvColVDate.Caption = MYLanguage.Col_ValueDate
        Me.gvColStatus.Caption = MYLanguage.Col_Status


        Me.CompletionWizardPage.Text = MYLanguage.Str_CompletingTheWizard
        Me.CompletionWizardPage.FinishText = MYLanguage.Str_BndEditReverseCompleted
        Me.CompletionWizardPage.ProceedText = MYLanguage.Str_Tosavethechangesclickfinish

    End Sub

    ''' <summary>
    ''' Typed tables from the bond service dataset, created empty with each form instance.
    ''' </summary>
    Private DTTran As New FendarenServiceRef.RS_RadarBond.DsProGenBo.pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDDataTable
    Private DTSett As New FendarenServiceRef.RS_RadarBond.DsProGenBo.BoAAASettlementTrnDataTable
    Private DTRelatedTrn As New FendarenServiceRef.RS_RadarBond.DsProGenBo.BoAAAPositionTrnDataTable
    Dim bValidated As Boolean = True
    ''' <summary>
    ''' ApplyUIText must follow InitializeComponent because it writes to designer-created controls,
    ''' which are Nothing before that call.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.ApplyUIText()

        '>> Populate Combo Boxes on Keydown & Paste Events
        AddHandler (CmbStep3Fund).ProcessNewValue, AddressOf comboControl_ProcessNewValue
        ' All three selectors share one ProcessNewValue handler, so typed or pasted values are
        ' treated the same way in each.
        AddHandler (CmbStep3Stock).ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler (cmbTrnMode).ProcessNewValue, AddressOf comboControl_ProcessNewValue

        ' ButtonPressed is reached through a ButtonEdit cast; this throws if a control does not
        ' derive from ButtonEdit.
        AddHandler CType(CmbStep3Fund, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf Me.comboControl_ButtonPressed
        AddHandler CType(CmbStep3Stock, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf Me.comboControl_ButtonPressed
        AddHandler CType(cmbTrnMode, DevExpress.XtraEditors.ButtonEdit).ButtonPressed, AddressOf Me.comboControl_ButtonPressed
    End Sub

    Private g_bSettOnly As Boolean = False
    ''' <summary>
    ''' Field initializers run once, when the form is created. These dates are fetched then and are
    ''' not refreshed by Init. A service failure here escapes the constructor instead of reaching
    ''' the PresentationPolicy handlers.
    ''' </summary>
    Private dtRollCheckDate As Date = UtilityService.getRollCheckDate()
    Private dtBizDate As Date = UtilityService.GetBoBizDate(0, 0)
    Public Sub Init()
        Try
            ' ObjVisibility gets the criteria controls first and the step-5 selectors second. This
            ' matches the (arOn, arOff) order in the options handler, so the selectors start in
            ' the off position until an option is picked.
            ObjVisibility(New Object() {CmbProduct, cmbOptions, CmbStep2Action, dtpTradeDate, lblStep1, _
                                          lblStep2, lblStep3, chkSettOnly}, New Object() {CmbStep3Fund, CmbStep3Stock, cmbTrnMode, lblStep5})
            ' The product is fixed to bond ("BND").
            CmbProduct.EditValue = "BND"

            ' The settlement-only checkbox starts disabled; nothing in these handlers enables it.
            chkSettOnly.Enabled = False

            Me.gccWSYield.Visible = False
            Me.gccWSProfit.Visible = False

            ' The minimum is set to the roll-check date so the picker cannot go earlier. The
            ' default is the current business date.
            Me.dtpTradeDate.Properties.MinValue = dtRollCheckDate
            Me.dtpTradeDate.EditValue = dtBizDate

            ' Loads the counterparty lookup into the RcmbCPCode repository combo, with every
            ' filter argument Nothing or zero.
            ModClientUtility.QuickCMBLoad("COUNTERPARTYSDF_FULL", Me.RcmbCPCode, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0)

        Catch ex As Exception
            ' HandleException decides by policy; the error is rethrown only when it returns True,
            ' otherwise it is absorbed and the method returns.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    ' Edit Reversal Stock Txn
    Private Sub cmbOptions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOptions.SelectedIndexChanged

        ' First re-enables whatever arObjLock_All lists, so controls locked by an earlier choice
        ' come back before the new option is applied.
        Try
            If Not IsNothing(arObjLock_All) Then
                EnableCtl(Nothing, arObjLock_All)
            End If
            ' SelectedIndex -1 (no option) matches no Case, which leaves the controls as reset
            ' above.
            Select Case cmbOptions.SelectedIndex
                Case 0 'By Fund
                    ' By fund: the stock and transaction-mode selectors go off; the fund selector
                    ' and the step-5 label come on.
                    Dim arOff As Object() = New Object() {CmbStep3Stock, cmbTrnMode}
                    Dim arOn As Object() = New Object() {CmbStep3Fund, lblStep5}
                    EnableCtl(arOff, arOn)
                    ObjVisibility(arOn, arOff)
                    lblStep5.Text = MYLanguage.Str_Step5byFund
                Case 1 'By Stock
                    Dim arOff As Object() = New Object() {CmbStep3Fund, CmbStep3Stock, cmbTrnMode}
                    Dim arOn As Object() = New Object() {CmbStep3Stock, lblStep5}
                    EnableCtl(arOff, arOn)
                    ObjVisibility(arOn, arOff)
                    lblStep5.Text = MYLanguage.Str_Step5byStock
                ' Transaction-code option (item 2): the fund and stock selectors go off; the
                ' transaction-mode selector comes on.
                Case 2
                    Dim arOff As Object() = New Object() {CmbStep3Fund, CmbStep3Stock}
                    Dim arOn As Object() = New Object() {cmbTrnMode, lblStep5}
                    EnableCtl(arOff, arOn)
                    ObjVisibility(arOn, arOff)
                    lblStep5.Text = MYLanguage.Str_Step5byTrnCode
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub PgTrnCriteria_PageValidating(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles PgTrnCriteria.PageValidating
        Try

            ' Maps the action index to the text read later: 0 gives "Edit" and 1 gives "Reverse".
            ' With no action chosen (-1), sSelection keeps its previous value.
            Select Case CmbStep2Action.SelectedIndex
                Case 0
                    sSelection = "Edit"
                Case 1
                    sSelection = "Reverse"
            End Select

            ' When no criteria option is chosen, all four validation providers run so their error
            ' marks show on the criteria editors.
            If cmbOptions.SelectedIndex < 0 Then
                dvpByFund.Validate()
                dvpByStock.Validate()
                dvpByTradeDt.Validate()
                dvpbyTrnMethod.Validate()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Finish does work here only when the status grid is showing the settlement view; for any
    ''' other view it does nothing.
    ''' </summary>
    Private Sub WizardEditReversalTran_FinishClick(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardEditReversalTran.FinishClick
        Try
            If gcStatus.MainView Is gvSettStatus Then
                ' The grid's data source is converted to a table through a late-bound ToTable call
                ' before the rows are walked.
                Dim Data As DataTable = gvSettStatus.DataSource.totable
                For Cnt As Integer = 0 To Data.Rows.Count - 1
                    ' Each row is reversed by its qSettleID on its RevDate, with Date.MinValue and
                    ' an empty string as the other arguments. If one call fails, the loop stops:
                    ' earlier rows stay reversed and the done message is skipped.
                    RadarPortFolioService.SettReverse(Data(Cnt).Item("qSettleID"), Date.MinValue, Data(Cnt).Item("RevDate"), "")
                Next Cnt

                ' Shown only after every row has been sent without an exception.
                MsgBox(MYLanguage.Str_SettReverseDone, MsgBoxStyle.Information, MYLanguage.Str_Done)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub
End Class
