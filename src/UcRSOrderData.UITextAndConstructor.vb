' Sets up the order-data control's captions, tooltips and grid column behaviour from language
' strings and company settings. ApplyUIText localises the labels, grid captions and buttons, and
' chooses the Bloomberg button's mode. The constructor runs it right after InitializeComponent,
' wires the stock combo's spin handlers, and then switches the grid between an editable dashboard
' layout and a read-only layout. It also stores the chosen mode in sBloombergMode.
Imports FendarenServiceRef.FendarenServices.ServiceClient
Imports System.Transactions
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports FendarenServiceRef

Partial Public Class UcRSOrderData
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Holds "UPLOAD" or "EXPORT" for the Bloomberg button, or stays empty when neither company
    ''' setting is true, in which case the button's visibility is left unchanged.
    ''' </summary>
    Private sBloombergMode As String = ""

    Private Sub ApplyUIText()
        LblStockName.Text = MYLanguage.Lbl_StockName
        LblCPL.Text = MYLanguage.Lbl_CurrentPurchaseLevel
        LblNPT.Text = MYLanguage.Lbl_NettPurchaseThreshold
        GvColDealer.Caption = MYLanguage.Col_Dealer
        GvColFundCode.Caption = MYLanguage.Col_FundCode
        GvColStockCode.Caption = MYLanguage.Col_StockCode
        GvColStockName.Caption = MYLanguage.Col_StockName
        GvColBroker.Caption = MYLanguage.Col_Brokers
        GvColTrnCode.Caption = MYLanguage.Col_TranCode
        ' Buy/sell shares the transaction-code caption with GvColTrnCode; in the read-only layout
        ' only the buy/sell column is shown.
        GvColBuySell.Caption = MYLanguage.Col_TranCode
        GvColTradeDate.Caption = MYLanguage.Col_TradeDate
        GvColSettleDate.Caption = MYLanguage.Col_SettleDate
        GvColFundName.Caption = MYLanguage.Col_FundName
        GvColOrderPrice.Caption = MYLanguage.Col_PriceOrder
        GvColOrderQty.Caption = MYLanguage.Col_QuantityOrder
        ' The display quantity columns reuse the quantity captions because each layout shows
        ' either the display column or the raw column.
        GvColOrderQtyDisplay.Caption = MYLanguage.Col_QuantityOrder
        GvColAlloPrice.Caption = MYLanguage.Col_PriceAllo
        GvColAlloQty.Caption = MYLanguage.Col_QuantityAllo
        GvColAlloQtyDisplay.Caption = MYLanguage.Col_QuantityAllo
        GvColRemark.Caption = MYLanguage.Col_Remarks
        GvColStatus.Caption = MYLanguage.Col_Status
        GvColUpdatedBy.Caption = MYLanguage.Col_UpdatedBy
        GvColNetProceed.Caption = MYLanguage.Col_NetProceed
        GrpStock.Text = MYLanguage.Hdr_StockInformation
        BtnExcel.Text = MYLanguage.Btn_ExportToExcel
        BtnIncreaseLimit.Text = MYLanguage.Btn_IncreaseLimit

        'Bloomberg Upload
        If CBool(FendarenServices.UtilityService.GetCompanySetting("BloombergAIMUpload")) Then
            ' CBool on the setting value raises InvalidCastException if the text is not a Boolean
            ' form such as "True" or "False".
            BtnToBloomberg.Visible = True
            BtnToBloomberg.Text = "Import Trade"
            BtnToBloomberg.SuperTip = GetSuperTips(MYLanguage.Stt_Browse, MYLanguage.Stc_BrowseForUploadFile)
            sBloombergMode = "UPLOAD"
        End If

        ' This check runs after the upload check, so when both settings are true the export text,
        ' tooltip and mode overwrite the upload ones and sBloombergMode ends as "EXPORT".
        If CBool(FendarenServices.UtilityService.GetCompanySetting("BloombergExport")) Then
            BtnToBloomberg.Visible = True
            BtnToBloomberg.Text = MYLanguage.Btn_ToBloomBerg
            BtnToBloomberg.SuperTip = GetSuperTips(MYLanguage.Stt_GenerateExcel, MYLanguage.Stc_GenerateExcelBloomberg)
            sBloombergMode = "EXPORT"
        End If

        'Add tool tips
        CmbStock.SuperTip = GetSuperTips(MYLanguage.Stt_Stock, MYLanguage.Stc_Stock)
        BtnExcel.SuperTip = GetSuperTips(MYLanguage.Stt_Export, MYLanguage.Stc_ExportToExcel)
        BtnIncreaseLimit.SuperTip = GetSuperTips(MYLanguage.Stt_IncreaseLimit, MYLanguage.Stc_IncreaseDealerLimit)
    End Sub

    Sub New()

        InitializeComponent()

        ' Must follow InitializeComponent, since it sets text on controls that only exist after
        ' that call.
        ApplyUIText()

        'Spin on search control
        AddHandler CmbStock.ButtonPressed, AddressOf CmbControl_ButtonPressed
        ' The handlers are attached once here; attaching them again elsewhere would make each
        ' press or spin fire them twice.
        AddHandler CmbStock.Spin, AddressOf CmbControl_Spin

        'Backdate updating of data
        If CBool(FendarenServices.UtilityService.GetCompanySetting("OrderDataAsDashboard")) Then

            ' Dashboard mode allows editing of order and allocation quantity and price and the
            ' remark.
            GvColOrderQty.OptionsColumn.AllowEdit = True
            GvColOrderPrice.OptionsColumn.AllowEdit = True
            GvColAlloQty.OptionsColumn.AllowEdit = True
            GvColAlloPrice.OptionsColumn.AllowEdit = True
            GvColRemark.OptionsColumn.AllowEdit = True

            'Highlight column cell color to yellow if it is editable
            GvColOrderQty.AppearanceCell.BackColor = Color.LightGoldenrodYellow
            GvColOrderPrice.AppearanceCell.BackColor = Color.LightGoldenrodYellow
            GvColAlloQty.AppearanceCell.BackColor = Color.LightGoldenrodYellow
            GvColAlloPrice.AppearanceCell.BackColor = Color.LightGoldenrodYellow
            GvColRemark.AppearanceCell.BackColor = Color.LightGoldenrodYellow

            ' These columns are hidden in dashboard mode. GvColTrnCode and the raw quantity
            ' columns keep the visibility they were given at design time.
            GvColFundName.Visible = False
            GvColBuySell.Visible = False
            GvColOrderQtyDisplay.Visible = False
            GvColAlloQtyDisplay.Visible = False

            ' After removing table SDFDealer, need to change how to retrieve the limit increase button
            If FendarenServices.SDFComplianceService.CheckDealerLimitByUser(SecurityManager.CurrentUser.U_ID) Then
                ' The button is shown only when the compliance service confirms a dealer limit for
                ' the current user's ID.
                BtnIncreaseLimit.Visible = True 'show/hide Limit Increase button upon permission
            Else
                BtnIncreaseLimit.Visible = False
            End If

        Else
            ' Each flag is set explicitly to False, so the read-only layout does not depend on
            ' designer defaults.
            GvColOrderQty.OptionsColumn.AllowEdit = False
            GvColOrderPrice.OptionsColumn.AllowEdit = False
            GvColAlloQty.OptionsColumn.AllowEdit = False
            GvColAlloPrice.OptionsColumn.AllowEdit = False
            GvColRemark.OptionsColumn.AllowEdit = False

            GvColOrderQty.AppearanceCell.BackColor = Color.White
            GvColOrderPrice.AppearanceCell.BackColor = Color.White
            GvColAlloQty.AppearanceCell.BackColor = Color.White
            GvColAlloPrice.AppearanceCell.BackColor = Color.White
            GvColRemark.AppearanceCell.BackColor = Color.White

            ' This swaps transaction code for buy/sell and raw quantities for display quantities,
            ' the reverse of the dashboard layout.
            GvColBuySell.Visible = True
            GvColTrnCode.Visible = False
            GvColOrderQtyDisplay.Visible = True
            GvColOrderQty.Visible = False
            GvColAlloQtyDisplay.Visible = True
            GvColAlloQty.Visible = False
            GvColFundName.Visible = True

            ' Outside dashboard mode the limit button is hidden whatever the user's permission.
            BtnIncreaseLimit.Visible = False

        End If

    End Sub

End Class 'UcRSOrderData
'ObreRo
