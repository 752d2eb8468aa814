' Drives a contra-trade tagging screen where the user picks a fund, stock, counterparty and trade
' date, searches for sale transactions and ticks one sale to list the purchases it can be matched
' against. The filter lookups share one set of handlers that fill each list on demand.
' BtnSearch_Click fills DTSale, and GridViewSale_CellValueChanging then reads the ticked row,
' derives a purchase window and fills DTPurchase. The fields below carry that state between the
' two steps, so a search must run before any sale can be ticked.
Imports FendarenServiceRef

Partial Public Class UcRPEQTContraTrade
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Purchase candidates for the currently ticked sale; replaced on every tick and bound to
    ''' GridTrnPurchase.
    ''' </summary>
    Private DTPurchase As New FendarenServiceRef.RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
    ''' <summary>
    ''' Result of the last search plus a client-side Select checkbox column, bound to GridTrnSale.
    ''' </summary>
    Private DTSale As New FendarenServiceRef.RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
    ''' <summary>
    ''' Transaction ID of the ticked sale row, taken from its display text.
    ''' </summary>
    Private sSaleID As String = ""
    ''' <summary>
    ''' Unit of the ticked sale made positive, so a sale showing -1000 is stored as 1000.
    ''' </summary>
    Private dSaleUnit As Double = 0
    ''' <summary>
    ''' Data-source index of the ticked sale row, used to untick it when another row is ticked; -1
    ''' until the first tick.
    ''' </summary>
    Private iCheckedRowIndex As Integer = -1
    Private DTContra As New FendarenServiceRef.RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
    Private DTTemp As New DataTable
    ''' <summary>
    ''' Reset to False by every search and every checkbox change in the sale grid.
    ''' </summary>
    Private bNoUnitLeft As Boolean = False
    ''' <summary>
    ''' Fills every label, grid column caption, group header, button text and super tip from
    ''' MYLanguage. It must run after InitializeComponent so the controls exist. Both transaction ID
    ''' columns of the contra grid get the same caption.
    ''' </summary>
    Private Sub ApplyUIText()
        lblFundCode.Text = MYLanguage.Lbl_FundCode
        lblStockCode.Text = MYLanguage.Lbl_StockCode
        lblCpCode.Text = MYLanguage.Lbl_CounterPartyCode
        lblTradeDate.Text = MYLanguage.Lbl_TradeDate & "(>)"

        gvColTrnID_Sell.Caption = MYLanguage.Col_TransactionID
        gvColTrnCode_Sell.Caption = MYLanguage.Col_TranCode
        gvColTradeDate_Sell.Caption = MYLanguage.Col_TradeDate
        gvColUFV_Sell.Caption = MYLanguage.Col_Unit
        gvColPrice_Sell.Caption = MYLanguage.Col_Price
        gvColCostFC_Sell.Caption = MYLanguage.Col_Cost
        gvColDealer_Sell.Caption = MYLanguage.Col_PortFolioManager

        gvColTranID_Purchase.Caption = MYLanguage.Col_TransactionID
        gvColTrnCode_Purchase.Caption = MYLanguage.Col_TranCode
        gvColTradeDate_Purchase.Caption = MYLanguage.Col_PurchaseDate
        gvColUFV_Purchase.Caption = MYLanguage.Col_Unit
        gvColPrice_Purchase.Caption = MYLanguage.Col_Price
        gvColCostFC_Purchase.Caption = MYLanguage.Col_Cost
        gvColDealer_Purchase.Caption = MYLanguage.Col_PortFolioManager


        gvTranCode.Caption = MYLanguage.Col_TranCode
        gvPurchaseDate.Caption = MYLanguage.Col_TradeDate
        gvUnit.Caption = MYLanguage.Col_Unit
        gvPrice.Caption = MYLanguage.Col_Price
        gvCostFC.Caption = MYLanguage.Col_Cost
        gvBrokerage.Caption = MYLanguage.Col_BrokerageFee
        gvClearingFee.Caption = MYLanguage.Col_ClearingFee
        gvStampDuty.Caption = MYLanguage.Col_StampDuty
        gvGST.Caption = MYLanguage.Col_SSTAmt
        GvColVATF.Caption = MYLanguage.Col_FVAT
        GvColSalesTax.Caption = MYLanguage.Col_FSalesTax
        GvColTransactionLevy.Caption = MYLanguage.Col_FTransactionLevy
        gvPortFolioM.Caption = MYLanguage.Col_PortFolioManager
        gvEventID.Caption = MYLanguage.Col_TransactionID
        gvOriEventID.Caption = MYLanguage.Col_TransactionID
        gvNetProceed.Caption = MYLanguage.Col_NetProceed

        ''Groupcontrol heading
        GrpHeader.Text = MYLanguage.Hdr_ContraTag
        GrpSaleTran.Text = MYLanguage.Hdr_TransactionDetails
        GrpPurchaseTran.Text = MYLanguage.Hdr_TransactionDetails
        GrpContraTrn.Text = MYLanguage.Hdr_ContraDetails

        ' Each super tip is built from a title and content pair through GetSuperTips.
        CmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        CmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        CmbCpCode.SuperTip = GetSuperTips(MYLanguage.Stt_CounterPartyCode, MYLanguage.Stc_CounterPartyCode)
        DtpTradeDate.SuperTip = GetSuperTips(MYLanguage.Stt_TradeDate, MYLanguage.Stc_TradeDate)

        BtnSearch.Text = MYLanguage.Btn_Search
        BtnSearch.SuperTip = GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        BtnSave.Text = MYLanguage.Btn_Save
        BtnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        BtnReset.Text = MYLanguage.Btn_Reset
        BtnReset.SuperTip = GetSuperTips(MYLanguage.Stt_Reset, MYLanguage.Stc_Reset)

    End Sub
    ''' <summary>
    ''' Calls InitializeComponent first, then ApplyUIText. The three lookup combos share one handler
    ''' per event, and each handler decides what to load from the sender's name. Initial is called
    ''' last, once the handlers and the validation list are in place.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
        ApplyUIText()
        'Add any initialization after the InitializeComponent() call.
        AddHandler CmbFundCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler CmbCpCode.ButtonPressed, AddressOf CmbControl_ButtonPressed

        AddHandler CmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler CmbCpCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        AddHandler CmbFundCode.Spin, AddressOf CmbControl_Spin
        AddHandler CmbStockCode.Spin, AddressOf CmbControl_Spin
        AddHandler CmbCpCode.Spin, AddressOf CmbControl_Spin

        ' The four filter editors, used for validation.
        objValidate = {CmbFundCode, CmbStockCode, CmbCpCode, DtpTradeDate}
        Call Initial()


    End Sub
    ''' <summary>
    ''' Picks the lookup source from the upper-cased control name, so a renamed combo matches no
    ''' case and nothing is loaded. The optional key is passed through to QuickCMBLoad as filter
    ''' text.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = Nothing)
        Try
            Select Case UCase(v_ObjCmb.Name)
                Case "CMBFUNDCODE"
                    QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBSTOCKCODE"
                    QuickCMBLoad("EQTSECURITYPDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
                Case "CMBCPCODE"
                    QuickCMBLoad("EQTBROKERSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            End Select
        Catch ex As Exception
            ' Errors go to ExceptionPolicy under "PresentationPolicy" and are rethrown only when
            ' the policy returns True; otherwise they are swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub CmbControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' The list is reloaded on every press of the dropdown button rather than once, and the
            ' Delete button clears the value to an empty string.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
                LoadCMB(sender)
                sender.ShowPopup()

            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.EditValue = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''comment 9 Aug This function to enable enter new value in the ComboBox.
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Text typed into a combo is reused as the load key, and the popup is reopened showing
            ' the filtered list; empty text is skipped.
            If sender.Text <> Nothing Then
                LoadCMB(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub CmbControl_Spin(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.SpinEventArgs)
        ' Marking the event handled stops the mouse wheel and arrow keys from stepping through the
        ' lookup values.
        e.Handled = True
    End Sub


    ''Purpose: To set the query with parameters 
    ''comment 3 Aug
    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Try
            ''Check for all mandatory fields are entered
            If DvpSearch.Validate Then
                bNoUnitLeft = False
                DTSale = Nothing : DTPurchase = Nothing
                '' if the quantity is less from the transaction quantity. if it is less. the sell quantity should be less
                DTSale = FendarenServices.TransactionService.GetTransactionDataByFund_Stock_CP_TradeDate_TrnCode(CmbFundCode.Text, _
                                                                                                CmbStockCode.Text, _
                                                                                                CmbCpCode.Text, _
                                                                                                CDate(DtpTradeDate.DateTime.Date), _
                                                                                                "SS")
                ' The service table has no Select column, so one is added here and each row is set
                ' to False so the checkbox starts unticked.
                Dim DtCol As New DataColumn("Select", GetType(Boolean))

                DTSale.Columns.Add(DtCol)
                For iIndex As Integer = 0 To DTSale.Rows.Count - 1
                    DTSale(iIndex)("Select") = False
                Next
                ' The purchase and contra grids are cleared so rows from an earlier sale are not
                ' left on screen. The sale grid is unbound and then bound to the new table.
                GridTrnPurchase.DataSource = Nothing
                GridTrnContra.DataSource = Nothing
                GridTrnSale.DataSource = Nothing
                GridTrnSale.DataSource = DTSale
                GridViewSale.BestFitColumns()
            End If
            Exit Sub
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' CellValueChanging fires while the checkbox is being edited, before the value is committed,
    ''' and e.Value carries the new value.
    ''' </summary>
    Private Sub GridViewSale_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewSale.CellValueChanging
        Try
            Dim Gv As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim iIndex As Integer
            bNoUnitLeft = False

            ' Keeps only one sale ticked: the row ticked before is found by converting its stored
            ' data-source index back to a row handle and is unticked first.
            If e.Column.FieldName = "Select" And e.Value = True Then
                iIndex = Gv.GetRowHandle(iCheckedRowIndex)
                Gv.SetRowCellValue(iIndex, "Select", False)
                ' A data-source index is stored rather than a row handle, because row handles
                ' change when the grid is sorted or grouped.
                iCheckedRowIndex = Gv.GetDataSourceRowIndex(e.RowHandle)
                ''To make the transaction selected as a baseline row i.e. supposed to held the Fund, StockCode and PortFolio Manager
                sSaleID = GridViewSale.GetRowCellDisplayText(e.RowHandle, "qEventTrxID")
                ' The unit is read from display text and converted, so it depends on the grid's
                ' number format.
                dSaleUnit = Math.Abs(CDbl(GridViewSale.GetRowCellDisplayText(e.RowHandle, "UnitFaceValue")))
                ''Purchase Why we are calculate backward is no need , Rule based.
                Dim dTradeDate As Date = GridViewSale.GetRowCellDisplayText(e.RowHandle, "TradeDate")
                ' The start of the purchase window is the trade date moved back by the settlement
                ' leg in working days. The stock's exchange comes from aaEqtSecurityPdf, that
                ' exchange's SettlementLeg from aaAAAExchangeSdf, and the negation turns a leg of
                ' 3 into an offset of -3. The current company's country is passed as well.
                Dim dPurchaseDate As Date = FendarenServices.UtilityService.GetWorkDay(dTradeDate, (CInt(FendarenServices.UtilityService.GetDesc("SettlementLeg", "aaAAAExchangeSdf", _
                                                                                               "qExchgCode", FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", CmbStockCode.Text, ""), "")) * -1), _
                                                                                               FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACompanySdf", "qCompanyID", g_CurrentCompanyID, ""))
                DTPurchase = Nothing
                ' Fetches purchases for the same fund, stock and counterparty between the derived
                ' purchase date and the sale's trade date.
                DTPurchase = FendarenServices.TransactionService.GetTransactionDataByPurchaseDate_ContraTrade(CmbFundCode.Text, CmbStockCode.Text, CmbCpCode.Text, _
                                                                                             dPurchaseDate, dTradeDate)
                ' Adds the same client-side Select column as the sale table, with each row
                ' unticked.
                Dim DtCol1 As New DataColumn("Select", GetType(Boolean))
                DTPurchase.Columns.Add(DtCol1)
                For iIndex = 0 To DTPurchase.Rows.Count - 1
                    DTPurchase(iIndex)("Select") = False
                Next

                GridTrnPurchase.DataSource = Nothing
                GridTrnContra.DataSource = Nothing
                GridTrnPurchase.DataSource = DTPurchase
                GridViewPurchase.BestFitColumns()
                ' The filters are locked so the purchase list stays consistent with the ticked
                ' sale; nothing here unlocks them again.
                CmbFundCode.Enabled = False
                CmbStockCode.Enabled = False
                CmbCpCode.Enabled = False
                DtpTradeDate.Enabled = False

            ElseIf e.Column.FieldName = "Select" And e.Value = False Then
                GridTrnPurchase.DataSource = Nothing
                GridTrnContra.DataSource = Nothing
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
