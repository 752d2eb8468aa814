' Builds a currency-hedge order screen. Choosing a fund, or pressing Refresh, loads that fund's
' hedge rows from the derivative service into DTCurHedge. It adds and fills the order columns and
' binds the table to the grid. The user edits target ratios, currency pairs, counterparties and
' prices, then ticks rows. SaveOrder checks the ticked rows and sends only those to the service.
' iRoundValue, set from the rounding combo, controls how every proposed order amount is floored. A
' CrossCur flag, set when the currency pair changes, decides whether the cross-currency cells can
' be edited.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarDerivative.DsProDevFo
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral
Imports riskkweb.FendarenCommonLib.Common
Imports FendarenMultilingual

Public Class UcRDFWDCurHedge
    ''' <summary>
    ''' Table bound to gcCurHedge. GetCurHedgeData replaces it, SaveOrder re-reads it from the grid,
    ''' and CellValueChanged updates it by data-source index.
    ''' </summary>
    Private DTCurHedge As New spFoFWDGetCurHedgeDataDataTable
    ''' <summary>
    ''' Business date used as the trade and maturity date of every loaded row.
    ''' </summary>
    Private dtBizDate As Date
    Public bCycle2nd As Boolean = FendarenServices.UtilityService.GetCompanySetting("Cycle2nd")
    ''' <summary>
    ''' Rounding step for order amounts. It is used as a divisor, so it must stay nonzero; only 1,
    ''' 100 and 1000 are ever assigned.
    ''' </summary>
    Private iRoundValue As Integer = 1

    Public Sub New()
        InitializeComponent()
        ApplyUIText()
        ' The fund combo is filled lazily: its list is loaded only when its button is pressed or
        ' text is typed, never at construction.
        AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
        AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        ' bCycle2nd is a field initializer, so it is already read from company settings when this
        ' line picks which business-date call to use.
        If bCycle2nd = True Then dtBizDate = FendarenServices.UtilityService.GetBoBizDate(1, 0) Else dtBizDate = FendarenServices.UtilityService.GetBoBizDate(0, 0)
        Initialise()
    End Sub
    ''' <summary>
    ''' Resets the screen to its starting state: reloads the counterparty and pair lookups, clears
    ''' the fund and the grid, and sets rounding back to 1. Clear and a successful save both use it.
    ''' </summary>
    Private Sub Initialise()
        LoadCMB(cmbCPCode)
        LoadCMB(cmbCurrPair)
        cmbFundCode.SetMyValue("")
        gcCurHedge.DataSource = Nothing
        gvCurHedge.BestFitColumns()
        dvpCurHedge.RemoveControlError(cmbFundCode)
        cmbRoundOption.SelectedIndex = 0
        iRoundValue = 1
        chkAll.Checked = False
    End Sub
    ''' <summary>
    ''' Captions come partly from the language resource and partly from fixed English text.
    ''' </summary>
    Private Sub ApplyUIText()
        With MainMdl.MYLanguage
            lblFundCode.Text = .Lbl_FundCode
            lblRemarks.Text = "* Negative(-) Order Amount means Short Position"
            lblRoundOption.Text = .Lbl_RoundOption
            grpFilter.Text = .Hdr_FilterInformation
            grpCurHedge.Text = "Currency Hedge Information"

            gbFund.Caption = "Port. Fund Details"
            gbHolData.Caption = "Port. Fund's Holding"
            gbFwdData.Caption = "Currency Forward's Holding"
            gbOrder.Caption = .Hdr_OrderInformation

            gccSelect.Caption = .Col_Select
            gccFundCode.Caption = .Col_FundCode
            gccFundCurrency.Caption = "Portfolio Fund Currency"
            gccFundName.Caption = "Portfolio Fund Name"
            gccHedgeRatio.Caption = "Current %"
            gccStockCurrency.Caption = "Asset Currency"
            gccMVSC.Caption = .Col_MarketValue
            gccHedgeCurrency.Caption = .Col_HedgeCurrency
            gccHedgeCover.Caption = "Hedge Cover (MV)"
            gccTargetRatio.Caption = "Target %"
            gccHedgeNeeded.Caption = "New Hedge Needed"
            gccCurrencyPair.Caption = .Col_CurrencyPair
            gccOrderAmount.Caption = .Col_OrderAmount
            gccFwdRefPrice.Caption = "Ref. Price"
            gccTradeDate.Caption = .Col_TradeDate
            gccMaturityDate.Caption = .Col_MaturityDate
            gccCP.Caption = .Col_CounterParty
            gccCurrencyPair.Caption = .Col_CurrencyPair
            gccCrossCurPair.Caption = "Cross Currency Pair"
            gccMinHedgeRatio.Caption = .Col_Min + " %"
            gccMaxHedgeRatio.Caption = .Col_Max + " %"
            gccCrossFwdRefPrice.Caption = "Cross Ref. Price"

            btnSetTargetRatio.Text = "Target Hedge Ratio"
            btnRefresh.Text = .Btn_Refresh
            btnSaveOrder.Text = .Btn_SaveOrder
            btnClear.Text = .Btn_Clear
            chkAll.Text = .Str_CheckAll

            cmbFundCode.SuperTip = GetSuperTips(.Stt_FundCode, .Stc_FundCode)
            chkAll.SuperTip = GetSuperTips(.Stt_SelectAll, .Stc_SelectAll)
            btnRefresh.SuperTip = GetSuperTips(.Stt_Refresh, .Stc_RefreshtoFilter)
            btnSetTargetRatio.SuperTip = GetSuperTips("Target Hedge Ratio", "Set Default Target Hedge Ratio")
            btnSaveOrder.SuperTip = GetSuperTips("Save Order", "Click to Save Currency Forward Order/Allocation")
            btnClear.SuperTip = GetSuperTips(.Stt_Clear, .Stc_Clear)
            cmbRoundOption.SuperTip = GetSuperTips(.Stt_RoundOption, .Stc_RoundOption)
        End With
    End Sub
    Private Sub GetCurHedgeData()

        ' Nothing loads unless the validation provider accepts the fund combo; otherwise the grid
        ' keeps its current contents.
        If dvpCurHedge.Validate Then
            ' The grid is unbound before the table is replaced and reshaped, and rebound once
            ' every row is filled.
            gcCurHedge.DataSource = Nothing
            DTCurHedge = FendarenServices.RadarDerivativeService.GetCurrencyHedgeData(cmbFundCode.EditValue)
            ' Each column is added only if the service result lacks it. Its DefaultValue is set
            ' after Add, so rows already present get no default, which is why the loop below
            ' writes every field explicitly.
            If Not DTCurHedge.Columns.Contains("Select") Then
                DTCurHedge.Columns.Add("Select", GetType(Boolean))
                DTCurHedge.Columns("Select").DefaultValue = False
            End If
            If Not DTCurHedge.Columns.Contains("MaturityDate") Then
                DTCurHedge.Columns.Add("MaturityDate", GetType(Date))
                DTCurHedge.Columns("MaturityDate").DefaultValue = dtBizDate
            End If
            If Not DTCurHedge.Columns.Contains("TradeDate") Then
                DTCurHedge.Columns.Add("TradeDate", GetType(Date))
                DTCurHedge.Columns("TradeDate").DefaultValue = dtBizDate
            End If
            If Not DTCurHedge.Columns.Contains("FwdRefPrice") Then
                DTCurHedge.Columns.Add("FwdRefPrice", GetType(Double))
                DTCurHedge.Columns("FwdRefPrice").DefaultValue = 0
            End If
            If Not DTCurHedge.Columns.Contains("OrderAmt") Then
                DTCurHedge.Columns.Add("OrderAmt", GetType(Double))
                DTCurHedge.Columns("OrderAmt").DefaultValue = 0
            End If
            If Not DTCurHedge.Columns.Contains("qCPCode") Then
                DTCurHedge.Columns.Add("qCPCode", GetType(String))
                DTCurHedge.Columns("qCPCode").DefaultValue = ""
            End If
            If Not DTCurHedge.Columns.Contains("TargetHedgeRatio") Then
                DTCurHedge.Columns.Add("TargetHedgeRatio", GetType(Double))
                DTCurHedge.Columns("TargetHedgeRatio").DefaultValue = 0
            End If
            If Not DTCurHedge.Columns.Contains("CrossFwdRefPrice") Then
                DTCurHedge.Columns.Add("CrossFwdRefPrice", GetType(Double))
                DTCurHedge.Columns("CrossFwdRefPrice").DefaultValue = 0
            End If

            If Not DTCurHedge.Columns.Contains("ValCode") Then
                DTCurHedge.Columns.Add("ValCode", GetType(String))
                DTCurHedge.Columns("ValCode").DefaultValue = ""
            End If
            If Not DTCurHedge.Columns.Contains("ReferenceNo") Then
                DTCurHedge.Columns.Add("ReferenceNo", GetType(String))
                DTCurHedge.Columns("ReferenceNo").DefaultValue = ""
            End If
            If Not DTCurHedge.Columns.Contains("CloseRefPrice") Then
                DTCurHedge.Columns.Add("CloseRefPrice", GetType(Double))
                DTCurHedge.Columns("CloseRefPrice").DefaultValue = 0
            End If


            ' Every row's order fields are reset, so any earlier edits are discarded on each
            ' reload.
            For i As Integer = 0 To DTCurHedge.Rows.Count - 1
                DTCurHedge(i).Item("Select") = False
                DTCurHedge(i).Item("TradeDate") = dtBizDate
                DTCurHedge(i).Item("MaturityDate") = dtBizDate
                ' The proposed order is the floored hedge need with the sign flipped. With
                ' rounding 100, a need of 12,345 floors to 12,300 and gives an order of -12,300; a
                ' need of -12,345 floors to -12,400 and gives 12,400.
                DTCurHedge(i).Item("OrderAmt") = -RoundOrderAmt(DTCurHedge(i).HedgeNeeded)
                ' The target ratio starts at the row's maximum ratio and can then be edited in the
                ' grid.
                DTCurHedge(i).Item("TargetHedgeRatio") = DTCurHedge(i).MaxHedgeRatio
                DTCurHedge(i).Item("FwdRefPrice") = 0
                DTCurHedge(i).Item("CrossFwdRefPrice") = 0
                DTCurHedge(i).Item("qCPCode") = ""
                DTCurHedge(i).Item("ValCode") = ""
                DTCurHedge(i).Item("ReferenceNo") = ""
                DTCurHedge(i).Item("CloseRefPrice") = 0
                ' "N/A" pairs become empty strings so that SaveOrder's empty-pair check rejects
                ' them.
                If DTCurHedge(i).Item("qCurrencyPair") = "N/A" Then DTCurHedge(i).Item("qCurrencyPair") = ""
                If DTCurHedge(i).Item("CrossCurrencyPair") = "N/A" Then DTCurHedge(i).Item("CrossCurrencyPair") = ""
            Next
            gcCurHedge.DataSource = DTCurHedge
            gvCurHedge.ExpandAllGroups()
            gvCurHedge.BestFitColumns()
        End If
    End Sub


    ''' <summary>
    ''' Returns False only when a ticked row fails a check, leaving r_sErrMsg for the caller. After
    ''' the checks pass it returns True, whether or not any rows were ticked or the service reported
    ''' success.
    ''' </summary>
    Private Function SaveOrder(ByRef r_sErrMsg As String) As Boolean
        Dim bSave As Boolean = False
        DTCurHedge = gcCurHedge.DataSource
        ' AcceptChanges commits grid edits to the rows before they are checked and copied.
        DTCurHedge.AcceptChanges()
        ' Rows are checked in table order and the first failure stops the save. The reported row
        ' number is the table index plus one, which may differ from the grid's grouped order.
        For i As Integer = 0 To DTCurHedge.Rows.Count - 1
            If DTCurHedge(i).Item("Select") = True Then
                If DTCurHedge(i).Item("qCurrencyPair") = "" Then
                    r_sErrMsg = "Please select currency pair at row " & i + 1 & ". If Currency Pair not found a, please create currency pair for " & DTCurHedge(i).Item("FundCurrency") & " and " & DTCurHedge(i).Item("StockCurrency") & "!"
                    ' Exit Function leaves the return value at its default of False.
                    Exit Function
                End If
                If DTCurHedge(i).Item("qCPCode") = "" Then
                    r_sErrMsg = "Please select counter party at row " & i + 1
                    Exit Function
                End If
                If DTCurHedge(i).Item("FWDRefPrice") = 0 Then
                    r_sErrMsg = "Forward reference price is 0 at row " & i + 1
                    Exit Function
                End If

            End If

        Next
        ' The filter is applied only long enough for ToTable to copy the ticked rows, then cleared
        ' so the bound view shows every row again.
        DTCurHedge.DefaultView.RowFilter = "Select = True"
        Dim DTView As New DataTable
        DTView = DTCurHedge.DefaultView.ToTable
        DTCurHedge.DefaultView.RowFilter = ""
        If DTView.Rows.Count > 0 Then
            If FendarenServices.RadarDerivativeService.SaveFOFWDTrn(DTView, True, False) Then
                MessageBox.Show("Order Saved!", "Currency Forward Oder", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' After a successful save the grid is emptied, so the user must reload before
                ' placing more orders.
                Initialise()
            End If

        End If
        bSave = True
        Return bSave
    End Function

    Private Sub CheckSecCodeExist(v_sStockCode As String, v_sSettledCurr As String, v_sHedgeCurr As String, v_sCurrencyPair As String, v_iCalMethod As Integer, v_sCPCode As String)
        Dim iCycle As Integer = 0
        If Not FendarenServices.UtilityService.CheckRecExist("qDerLink", v_sStockCode, "aaDerSecurityPdf", "") Then
            If bCycle2nd Then iCycle = 1
            If Not FendarenServices.UtilityService.AutoCreateSecurity(v_sStockCode, v_sStockCode, "Currency Forward " & v_sHedgeCurr & v_sSettledCurr & " With Bank " & v_sCPCode, "FWD", "DEV", v_sCPCode, v_sSettledCurr, "310", "DEV", "DCF", iCycle, True, v_sSettledCurr, v_sHedgeCurr, v_iCalMethod, v_sCurrencyPair, 0, -1) Then
                MessageBox.Show(MainMdl.MYLanguage.Str_FailToCreateStockSecurity, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Math.Floor rounds toward negative infinity, not toward zero. With step 1000, 2,500 becomes
    ''' 2,000, but -2,500 becomes -3,000.
    ''' </summary>
    Private Function RoundOrderAmt(v_dOrderAmt As Decimal) As Decimal
        v_dOrderAmt = Math.Floor(v_dOrderAmt / iRoundValue) * iRoundValue
        Return v_dOrderAmt
    End Function

    ''' <summary>
    ''' Picks the lookup by the control's upper-cased Name, so a renamed control would fall through
    ''' and load nothing. v_sKey, when given, filters the lookup by typed text.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As Object, Optional ByVal v_sKey As String = Nothing)
        'DO populating Combo Box

        Select Case UCase(v_ObjCmb.Name)

            Case "CMBFUNDCODE"
                ' Single quotes in the company id and user id are doubled before being embedded in
                ' the SQL text. This restricts the list to funds the current user may see,
                ' excluding shadow funds.
                Dim dtView As GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", $"dbo.fn_GetFundListByCompany('{Replace(CStr(MdlGlobalVariable.g_CurrentCompanyID), "'", "''")}')", v_sKey, $" qFundCode IN (SELECT qFundCode  FROM dbo.fn_GetFundListByUser('{Replace(SecurityManager.CurrentUser.U_ID, "'", "''")}') AS Fund) AND ShadowFlag = 0", Nothing, Nothing)
                ' The all-funds entry is added only to the unfiltered list, placed at index 0.
                If v_sKey = Nothing Then
                    Dim dtRow As GeneralLookUpRow = dtView.NewGeneralLookUpRow
                    dtRow("qFundCode") = "%%"
                    dtRow("FundName") = MainMdl.MYLanguage.Str_AllFunds
                    dtView.Rows.InsertAt(dtRow, 0)
                End If
                SetCMB(v_ObjCmb, dtView, "qFundCode|FundName", MainMdl.MYLanguage.Str_FundCode & "|" & MainMdl.MYLanguage.Str_FundName, "100|250", 0, 0)

            Case "CMBCPCODE"
                QuickCMBLoad("COUNTERPARTYSDF_FULL", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)
            Case "CMBCURRPAIR"
                QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCmb, v_sKey, Nothing, Nothing, Nothing, Nothing, 0, 0)


        End Select

    End Sub

    Private Sub cmbControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            LoadCMB(sender)
            ' Reloads the full list each time the button is pressed, so the popup reflects current
            ' data.
            sender.ShowPopup()

        Catch ex As Exception
            ' The same pattern is used in every handler: the exception is rethrown only when the
            ' policy asks for it, otherwise it is swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try
            ' Typed text is used as the lookup key, so the popup shows only matching entries.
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
    ''' <summary>
    ''' Handles both the fund combo's Validated event and the Refresh button, so either one reloads
    ''' the grid and drops unsaved edits.
    ''' </summary>
    Private Sub cmbFundCode_Validated(sender As Object, e As EventArgs) Handles cmbFundCode.Validated, btnRefresh.Click
        Try
            GetCurHedgeData()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub btnSaveOrder_Click(sender As Object, e As EventArgs) Handles btnSaveOrder.Click
        Try
            Dim sErrMsg As String
            ' sErrMsg is only set when SaveOrder returns False.
            If Not SaveOrder(sErrMsg) Then
                MessageBox.Show(sErrMsg, "Validation Fail!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvCurHedge_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gvCurHedge.CellValueChanged
        Try
            ' The grid may be grouped or sorted, so the row handle is mapped to the table index
            ' before DTCurHedge is touched.
            Dim iCurHedgeRN As Integer = gvCurHedge.GetDataSourceRowIndex(e.RowHandle)
            If e.Column.FieldName = "TargetHedgeRatio" Then
                ' Recomputes from cover minus market value times the target ratio, not from
                ' HedgeNeeded. Example: cover 200,000, MVSC 1,000,000, target 0.5 gives -300,000,
                ' so OrderAmt is 300,000. With Round to 1000, -300,500 floors to -301,000, giving
                ' 301,000.
                DTCurHedge(iCurHedgeRN).Item("OrderAmt") = -RoundOrderAmt(DTCurHedge(iCurHedgeRN).Item("HedgeCover") - (DTCurHedge(iCurHedgeRN).Item("MVSC") * DTCurHedge(iCurHedgeRN).Item("TargetHedgeRatio")))
            End If
            If e.Column.FieldName = "qCurrencyPair" Then
                ' CrossCur is 0 when the pair text contains the fund currency, otherwise 1. With
                ' fund currency USD, the pair USDJPY gives 0 and EURJPY gives 1. ShowingEditor
                ' reads this flag.
                If InStr(DTCurHedge(iCurHedgeRN).Item("qCurrencyPair"), DTCurHedge(iCurHedgeRN).Item("FundCurrency")) > 0 Then
                    DTCurHedge(iCurHedgeRN).Item("CrossCur") = 0
                Else
                    DTCurHedge(iCurHedgeRN).Item("CrossCur") = 1
                End If
            End If


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        Try
            ' CheckState converts to Boolean as True for both Checked and Indeterminate.
            Dim blnChecked As Boolean = chkAll.CheckState
            For i As Integer = 0 To gvCurHedge.RowCount - 1
                ' Writing through the view, rather than the table, keeps the grid's displayed
                ' Select values in step.
                gvCurHedge.SetRowCellValue(i, gccSelect, blnChecked)
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvCurHedge_DoubleClick(sender As Object, e As EventArgs) Handles gvCurHedge.DoubleClick
        Try
            ' Opens the drill-down form modally for the focused row's fund and asset currency.
            Dim objDetailDrill As New FormFWDCurHedgeDrill(gvCurHedge.GetFocusedRowCellValue(gccFundCode), gvCurHedge.GetFocusedRowCellValue(gccStockCurrency))
            objDetailDrill.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnSetTargetRatio_Click(sender As Object, e As EventArgs) Handles btnSetTargetRatio.Click
        Try
            Dim objCurHedgeRatio As New FormFWDCurHedgeRatio()
            objCurHedgeRatio.ShowDialog()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbCurrPair_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbCurrPair.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
                'LAUNCH THE CURRENCY PAIR SDF FORM
                Dim dailog As New FormCurrencyPairSdf
                dailog.ShowDialog()
                ' The pair lookup is reloaded after the dialog closes, so a pair created there can
                ' be picked at once.
                LoadCMB(cmbCurrPair)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub gvCurHedge_ShowingEditor(sender As Object, e As ComponentModel.CancelEventArgs) Handles gvCurHedge.ShowingEditor
        Try
            Dim v_gvCurHedge As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Cross-currency cells stay read-only when CrossCur is 0, meaning the chosen pair
            ' already contains the fund currency.
            If (v_gvCurHedge.FocusedColumn.FieldName = "CrossCurrencyPair" And v_gvCurHedge.GetRowCellValue(v_gvCurHedge.FocusedRowHandle, gccCrossCur) = 0) Then
                e.Cancel = True
            Else
                ' Otherwise, both lookups are reloaded each time an editor opens, so the
                ' repository combos show current counterparties and pairs.
                LoadCMB(cmbCurrPair)
                LoadCMB(cmbCPCode)
            End If
            If (v_gvCurHedge.FocusedColumn.FieldName = "CrossFwdRefPrice" And v_gvCurHedge.GetRowCellValue(v_gvCurHedge.FocusedRowHandle, gccCrossCur) = 0) Then
                e.Cancel = True
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub cmbRoundOption_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRoundOption.SelectedIndexChanged
        Try
            ' Only indexes 0 to 2 change the step; any other index leaves it as it is. Rows
            ' already loaded are not re-rounded; the new step applies to the next load or the next
            ' target-ratio edit.
            Select Case cmbRoundOption.SelectedIndex
                Case = 0
                    iRoundValue = 1
                Case = 1
                    iRoundValue = 100
                Case = 2
                    iRoundValue = 1000
            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

End Class
