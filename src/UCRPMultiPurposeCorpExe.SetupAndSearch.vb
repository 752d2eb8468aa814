' Drives the setup and search side of a multi-purpose corporate event screen for equity holdings.
' The constructor applies localized captions, wires the two stock lookup editors to load active
' equity securities on demand, and resets all inputs through Initialize. Search asks the portfolio
' service for holdings of the chosen stock, holding basis, value date and accounting date. It then
' adds NewTotalHolding and NewTotalCost columns, seeds them from the current values and binds the
' grid. Picking an input stock re-initializes everything except the stock selections and copies
' the chosen code into the output stock, while Clear also empties both stock selections.
Imports FendarenServiceRef
Imports FendarenMultilingual
Imports Newtonsoft.Json

Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports FendarenControls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class UCRPMultiPurposeCorpExe
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Initialize always resets this back to False.
    ''' </summary>
    Dim bExcel As Boolean = False

    Dim FundCode1 As New RepositoryItemLookUpEdit
    Dim StockCode1 As New RepositoryItemLookUpEdit
    Dim Currency1 As New RepositoryItemLookUpEdit
    Dim AssetClass1 As New RepositoryItemLookUpEdit
    Dim sCalcBasis As String = "TotalHolding"
    ''' <summary>
    ''' Field initializers run before the constructor body, so Initialize already sees this date; it
    ''' is read once per control instance, so every later reset reuses the same business date.
    ''' </summary>
    Dim dtBizDate As DateTime = FendarenServices.UtilityService.GetBoBizDate(0, 0)

    Sub New()
        InitializeComponent()
        ' Must come after InitializeComponent, because it writes to controls that
        ' InitializeComponent creates.
        ApplyUIText()

        AddHandler OutputStockCode.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler CmbStock.ButtonPressed, AddressOf comboControl_ButtonPressed
        AddHandler OutputStockCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler CmbStock.ProcessNewValue, AddressOf comboControl_ProcessNewValue

        Initialize()

    End Sub

    ''' <summary>
    ''' Only assigns text and tooltips, so calling it again simply re-reads the current MYLanguage
    ''' values; a few labels and captions are fixed English strings that ignore the language
    ''' setting.
    ''' </summary>
    Public Sub ApplyUIText()
        With MYLanguage

            lblHoldingBasis.Text = .Lbl_HoldingBasis
            lblValueDate.Text = .Lbl_ValueDate
            lblStockCode.Text = .Lbl_StockCode
            lblOutputStockCode.Text = .Lbl_OutputStockCode
            lblSettleDate.Text = .Lbl_SettlementDate
            lblAccountingDate.Text = .Lbl_AccountingDate
            lblUnitsRatioNumerator.Text = .Lbl_UnitsRatioNumerator
            lblUnitsRatioDenominator.Text = .Lbl_UnitsRatioDenominator
            lblCostRatio.Text = .Lbl_CostRatio
            lblGain.Text = "Gains/Losses Ratio:"
            lblTaxFree.Text = .Lbl_TaxFreeIncomeRatio
            lblExpenses.Text = "Expenses Ratio:"
            lblRemarks.Text = MYLanguage.Lbl_Remarks
            lblCalcBasis.Text = "Calculation Basis:"
            lblRoundingDecPoint.Text = .Lbl_RoundDecPoint
            lblRoundingOption.Text = .Lbl_RoundOption

            gcCorpEvtDetail.Text = .Hdr_CorpEvtDetail
            gcOutputDetails.Text = .Hdr_OutputDetails
            gcCalculationRatio.Text = .Hdr_CalculationRatio

            btnSearch.Text = .Btn_Search
            btnSave.Text = .Btn_Save
            btnClear.Text = .Btn_Clear
            btnImport.Text = .Btn_Import

            FundCode.Caption = .Col_FundCode
            gvTotalHolding.Caption = .Col_TotalHolding
            gvTotalCost.Caption = .col_TotalCost
            TranUnitFaceValue.Caption = .Col_TranUFV
            TranCostSC.Caption = "Tran Cost SC"
            TranCostFC.Caption = "Tran Cost FC"
            Proceed.Caption = .Col_Proceed
            ExchangeRate.Caption = .Col_ExchangeRate
            Gains.Caption = "Gains/Losses"
            TaxFreeIncome.Caption = "Tax Free Income"
            AssetClass.Caption = .Col_AssetClass
            Currency.Caption = .Col_CurrencyCode
            StockCode.Caption = .Col_StockCode
            Remark.Caption = .Col_Remarks
            TradeDate.Caption = .Col_TradeDate
            PayDate.Caption = .Col_PayDate

            gccNewTotHolding.Caption = "New Total Holding"
            gccNewTotCost.Caption = "New Total Cost"

            ' Addressed by index, so the radio group needs at least two items, with units first
            ' and cost second.
            rgCalcBasis.Properties.Items(0).Description = MYLanguage.Str_Units
            rgCalcBasis.Properties.Items(1).Description = MYLanguage.Col_Cost

            chkTransferCost.Text = "Transfer Unit and Cost"

            cboHoldBasis.SuperTip = GetSuperTips(.Stt_HoldingBasis, .Stc_HoldingBasis)
            CmbStock.SuperTip = GetSuperTips(.Stt_StockCode, .Stc_StockCode)
            dtValueDate.SuperTip = GetSuperTips(.Stt_ValueDate, .Stc_ValueDate)
            btnSearch.SuperTip = GetSuperTips(.Stt_Search, .Stc_Search)
            dtAccDate.SuperTip = GetSuperTips(.Stt_AccountDate, .Stc_AccountDate)
            dtSettleDate.SuperTip = GetSuperTips(.Stt_SettDate, .Stc_SettDate)
            OutputStockCode.SuperTip = GetSuperTips(.Stt_OutputStockCode, .Stc_OutputStockCode)
            ' Numerator and denominator share one tooltip formula, e.g. holding 1000 with ratio
            ' 3/2 gives 1500 new units.
            txtUnitNumerator.SuperTip = GetSuperTips(.Stt_UnitNumerator, "New Unit = Total Holding * Unit Numerator / Unit Denominator")
            txtUnitDenominator.SuperTip = GetSuperTips(.Stt_UnitDenominator, "New Unit = Total Holding * Unit Numerator / Unit Denominator")
            TxtCostRatio.SuperTip = GetSuperTips(.Stt_CostRatio, "Cost Amount = Costs Ratio * Calculation Basis Value")
            TxtGain.SuperTip = GetSuperTips("Gains/Losses Ratio", "Gains/Losses Amount = Gains/Losses Ratio * Calculation Basis Value")
            TxtTaxFree.SuperTip = GetSuperTips(.Stt_TaxFree, "Tax Free Income Amount = Tax Free Income Ratio * Calculation Basis Value")
            TxtExpenses.SuperTip = GetSuperTips("Expenses Ratio", "Expenses Amount = Expenses Ratio * Calculation Basis Value")
            MemoEditRemarks.SuperTip = GetSuperTips(MYLanguage.Stt_Remarks, MYLanguage.Stc_Remarks)
            rgCalcBasis.SuperTip = GetSuperTips("Calculation Basis", "Please Select Calculation Basis")
            cboRoundingOpt.SuperTip = GetSuperTips(MYLanguage.Stt_RoundOption, MYLanguage.Stc_RoundOption)
            cboRoundingDecPoint.SuperTip = GetSuperTips(MYLanguage.Stt_RoundingDecimals, MYLanguage.Stc_RoundingDecimals)
        End With
    End Sub

    ''' <summary>
    ''' Passing True keeps both stock selections, which lets CmbStock_EditValueChanged reset the
    ''' form without wiping the stock the user just picked.
    ''' </summary>
    Sub Initialize(Optional bReInit As Boolean = False)
        If bReInit = False Then
            OutputStockCode.SetMyValue("")
            CmbStock.SetMyValue("")
        End If
        ' Integers are assigned to Text and converted to strings; 0 over 1 gives a neutral ratio
        ' with a non-zero denominator.
        txtUnitNumerator.Text = 0
        txtUnitDenominator.Text = 1
        TxtCostRatio.Text = 0
        TxtGain.Text = 0
        TxtTaxFree.Text = 0
        TxtExpenses.Text = 0
        dtValueDate.DateTime = dtBizDate
        dtSettleDate.DateTime = dtBizDate
        dtAccDate.DateTime = dtBizDate
        rgCalcBasis.SelectedIndex = 0
        cboRoundingOpt.SelectedIndex = 0
        ' Picks the third entry of the rounding decimals list, so that list must have at least
        ' three items.
        cboRoundingDecPoint.SelectedIndex = 2
        MemoEditRemarks.Text = ""
        chkTransferCost.Checked = False
        gcMPCorpEvt.DataSource = Nothing
        bExcel = False
        ClearExcelImportScreen()
        ' Columns are looked up by field name, so they must be defined on the view even while
        ' DataSource is Nothing.
        ArrangeColumnOrder()
        gvMPCorpEvt.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Fires when typed text matches no list entry; sender is late-bound, so .text and .showpopup
    ''' are resolved at run time.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' VB treats Nothing as an empty string here, so empty text skips the reload and typed
            ' text like "AB" becomes the lookup filter key.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise it is handled
            ' and the event returns quietly.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub comboControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The ellipsis button loads the list with no search key, so the whole filtered
            ' security list is fetched.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If
            ' The close button clears the selection by setting the edit value to an empty string.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then
                sender.editvalue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Dispatches on the control's Name; any name other than CmbStock or OutputStockCode leaves the
    ''' editor unchanged.
    ''' </summary>
    Private Sub LoadCmbCtrl(v_ObjCtrl As LookUpEdit, Optional v_skey As String = Nothing)
        Dim objCmbProps = v_ObjCtrl.Properties
        Dim dt As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Try
            Select Case v_ObjCtrl.Name
                Case "CmbStock"
                    Dim sFields As String = "qStockCode|StockName"
                    Dim sHeaders As String = "Stock Code|Stock Name"
                    Dim sColumnsWidth As String = "100|250"
                    ' The subquery keeps distinct, active, equity-type securities, and the extra
                    ' filter passed below repeats the EQT condition.
                    Dim sTables As String = "(Select Distinct qStockCode,StockName, qProductType From aaAAASecuritySdf where qProductType ='EQT' and Inactive = 0) as EqtTrnSec"

                    dt = FendarenServices.UtilityService.GetLookUpData(sFields, sTables, v_skey, "qProductType = 'EQT'", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, dt, sFields, sHeaders, sColumnsWidth, 0, 0)
                Case "OutputStockCode"
                    Dim sFields As String = "qStockCode|StockName"
                    Dim sHeaders As String = "Stock Code|Stock Name"
                    Dim sColumnsWidth As String = "100|250"
                    Dim sTables As String = "(Select Distinct qStockCode,StockName, qProductType From aaAAASecuritySdf where qProductType ='EQT' and Inactive = 0) as EqtTrnSec"

                    ' Output stock uses the same query as the input stock, so both editors offer
                    ' the same choices.
                    dt = FendarenServices.UtilityService.GetLookUpData(sFields, sTables, v_skey, "qProductType = 'EQT'", Nothing, Nothing)
                    SetCMB(v_ObjCtrl, dt, sFields, sHeaders, sColumnsWidth, 0, 0)
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbStock_EditValueChanged(sender As Object, e As EventArgs) Handles CmbStock.EditValueChanged
        Try
            ' Resets ratios, dates, rounding, remarks and the grid, because a new input stock
            ' makes earlier results and inputs stale.
            Initialize(True)
            If CmbStock.Text <> "" Then
                ' Reads qStockCode from the row at ItemIndex in the loaded lookup table, so by
                ' default the output stock matches the input stock until the user changes it.
                OutputStockCode.SetMyValue(CmbStock.Properties.DataSource(CmbStock.ItemIndex)("qStockCode"))
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Only the listed columns are positioned, from 1 to 13, so each new value sits next to the
    ''' current value it replaces; any other visible column keeps its own index.
    ''' </summary>
    Private Sub ArrangeColumnOrder()
        Try
            With gvMPCorpEvt
                .Columns("FundCode").VisibleIndex = 1
                .Columns("TotalHolding").VisibleIndex = 2
                .Columns("TranUnitFaceValue").VisibleIndex = 3
                .Columns("NewTotalHolding").VisibleIndex = 4
                .Columns("TotalCost").VisibleIndex = 5
                .Columns("TranCostSC").VisibleIndex = 6
                .Columns("NewTotalCost").VisibleIndex = 7
                .Columns("TranCostFC").VisibleIndex = 8
                .Columns("Gains").VisibleIndex = 9
                .Columns("TaxFreeIncomeRatio").VisibleIndex = 10
                .Columns("Expenses").VisibleIndex = 11
                .Columns("Proceed").VisibleIndex = 12
                .Columns("ExchangeRate").VisibleIndex = 13
            End With
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            ' GridBinding and BestFitColumns below run even when validation fails, so the grid is
            ' refreshed either way.
            If dvpMultiPurpCorpExe.Validate = True Then
                Dim dtMultiPurposeCorpEvtHolding As New DataTable
                gcMPCorpEvt.DataSource = Nothing
                ' The holding basis is sent as the combo's selected index rather than its text, so
                ' the item order in cboHoldBasis must match what the service expects.
                dtMultiPurposeCorpEvtHolding = FendarenServices.RadarPortFolioService.GetMultiPurposeCorpEvtHolding(CmbStock.EditValue, cboHoldBasis.SelectedIndex, dtValueDate.EditValue, dtAccDate.EditValue)
                ' Columns are added only when the service result lacks them; DefaultValue 0
                ' affects only rows added later, not the rows already loaded.
                If Not dtMultiPurposeCorpEvtHolding.Columns.Contains("NewTotalHolding") Then
                    dtMultiPurposeCorpEvtHolding.Columns.Add("NewTotalHolding", GetType(System.Double))
                    dtMultiPurposeCorpEvtHolding.Columns("NewTotalHolding").DefaultValue = 0
                End If
                If Not dtMultiPurposeCorpEvtHolding.Columns.Contains("NewTotalCost") Then
                    dtMultiPurposeCorpEvtHolding.Columns.Add("NewTotalCost", GetType(System.Double))
                    dtMultiPurposeCorpEvtHolding.Columns("NewTotalCost").DefaultValue = 0
                End If
                ' Seeds each new value from the current one, so before any ratio is applied a row
                ' with TotalHolding 1000 shows NewTotalHolding 1000.
                For i = 0 To dtMultiPurposeCorpEvtHolding.Rows.Count - 1
                    dtMultiPurposeCorpEvtHolding(i)("NewTotalCost") = dtMultiPurposeCorpEvtHolding(i)("TotalCost")
                    dtMultiPurposeCorpEvtHolding(i)("NewTotalHolding") = dtMultiPurposeCorpEvtHolding(i)("TotalHolding")
                Next
                ' Binding happens only after the columns exist and are filled, so the grid never
                ' shows empty new-value columns.
                gcMPCorpEvt.DataSource = dtMultiPurposeCorpEvtHolding
            End If
            GridBinding()
            gvMPCorpEvt.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            gcMPCorpEvt.DataSource = Nothing
            ' Called without an argument, so both stock selections are cleared as well.
            Initialize()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
