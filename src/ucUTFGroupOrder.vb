' Provides a screen for grouping UTF orders. Search reads the filter combos and dates, loads the
' matching orders into the shared table DT and binds it to the grid. Two radio groups then narrow
' DT's default view, by whether an order ID exists and by account type. Selection rules run in the
' grid's selection events: they keep out rows whose grouping flag is 0 and extend a selection
' across rows that share a UTF group ID. The Group button sends the selected rows and the value
' date to the service, pushes workflow updates for matching rows and reloads the grid; two guard
' flags keep selection code from re-entering itself.
Imports FendarenCommonLib.Lib_FendarenCommon
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports FendarenServiceRef

Public Class UcUTFGroupOrder
    ''' <summary>
    ''' Current result set, bound to the grid; LoadGrid and BtnSave replace it, and the radio-group
    ''' handlers set its default view's RowFilter.
    ''' </summary>
    Dim DT As RS_RadarUTF.DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable = New RS_RadarUTF.DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable
    Dim gridviews() As GridColumn
    ''' <summary>
    ''' Account-type part of the row filter; empty means no account-type restriction. It is combined
    ''' with sGroupFilter.
    ''' </summary>
    Dim sAccTypeFilter As String
    ''' <summary>
    ''' Grouping-status part of the row filter, set only when rdgGroup's index changes.
    ''' </summary>
    Dim sGroupFilter As String
    ''' <summary>
    ''' Business date, fetched once when the control is built; it is the default trade and value
    ''' date and is also passed to the order query.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' Set while SyncSameUTFGroupSelection selects or unselects rows, so the SelectionChanged
    ''' events those calls raise return at once.
    ''' </summary>
    Dim _isIntraGroupSync As Boolean = False
    ''' <summary>
    ''' Set while ApplyDefaultSelectFlagSelection prunes the selection, for the same re-entrancy
    ''' reason.
    ''' </summary>
    Dim _isDefaultSelectSync As Boolean = False

    Public Sub New()
        ' Initialize Control
        InitializeComponent()
        ' All four lookup combos share the same two handlers; LoadCmb tells them apart by control
        ' name.
        AddHandler cmbCPCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCPCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFundCoID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFundCoID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFProcessGrpID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFProcessGrpID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        gridviews = {gvColStatus, gvColUTFTrnID, gvColUTFOrderID, gvColTrnCode, gvColFundCode, gvColFundName, gvColTradeDate, gvColValueDate, gvColSettleDate, gvColTranUnit, gvColTranPrice,
            gvColProceed, gvColUpfrontCharge, gvColUpfrontRebate, gvColCpgUpFrAmt, gvColBankCharges, gvColNetInvAmt, gvColCurrentHolding}
        ' Initialise Data
        Initialise()
        ApplyUIText()
    End Sub
    Private Sub Initialise()
        ' Both date pickers start at the business date fetched when the control was built.
        dtpTradeDate.EditValue = dtBizDate
        dtpValueDate.EditValue = dtBizDate
        ' Empty values make LoadGrid send the "%%" wildcard for every combo.
        cmbCPCode.SetMyValue("")
        cmbStockCode.SetMyValue("")
        cmbFundCoID.SetMyValue("")
        cmbUTFProcessGrpID.SetMyValue("")
        rdgGroup.SelectedIndex = 0
        rdgAccType.SelectedIndex = 0
        ' The table is emptied and unbound, so a later Group finds no rows to select until a new
        ' search runs.
        DT.Clear()
        Grid_Data.DataSource = Nothing
        BtnSave.Enabled = True
        BtnEmail.Visible = False
        ' Selection is cleared with the data, so this normally reads "0 Record(s) Selected".
        lblRemarks.Text = CInt(GridView.SelectedRowsCount) & " Record(s) Selected"
        ' Clears the sync guard in case an earlier sync left it set.
        _isIntraGroupSync = False
    End Sub

    Private Sub ApplyUIText()
        ' Labels that the language object does not provide use fixed English text instead.
        Dim oMyLanguage As FendarenMultilingual.Class_EN_US = MainMdl.MYLanguage

        grpFilter.Text = "Filter Criteria"
        lblTradeDate.Text = oMyLanguage.Lbl_TradeDate
        lblCPCode.Text = oMyLanguage.Lbl_FundHouse
        LblOrderGrouping.Text = oMyLanguage.Str_OrderGrouping
        LblOrderGroupingScreen.Text = oMyLanguage.Str_OrderGroupingScreen
        lblValueDate.Text = oMyLanguage.Lbl_ValueDate
        LblStockCode.Text = "UTF Code:"
        lblFundCoID.Text = "Company ID:"
        lblGroupStatus.Text = "Grouping Status"
        lblAccType.Text = "Account Type:"
        lblUTFProcessGrpID.Text = "UTF Process Group:"
        Me.Text = oMyLanguage.Str_OrderGrouping
        btnSearch.Text = oMyLanguage.Btn_Search
        BtnSave.Text = "Group"
        BtnClear.Text = oMyLanguage.Btn_Clear
        btnExcel.Text = "Export to Excel"
        BtnEmail.Text = "Email to Fund House"

        ' Drops the local reference only; the shared MainMdl.MYLanguage object is not affected.
        oMyLanguage = Nothing
    End Sub

    Private Sub LoadGrid()
        Try
            ShowWaitForm(True)
            SetWaitFormText("Loading", "Retrieving UTF orders.")

            ' Filters, sorting and selection are reset before rebinding, so none of them carry
            ' over to the new result set.
            GridView.ClearColumnsFilter()
            GridView.ClearSorting()
            GridView.ClearSelection()
            Grid_Data.DataSource = Nothing
            ' Resetting the account type runs before DT is replaced, so any filter its handler
            ' writes goes to the old table; the new table gets only the grouping filter set below.
            rdgAccType.SelectedIndex = 0

            ' A blank combo becomes "%%", the same value the lookups list as "ALL". For example,
            ' with no UTF code chosen, v_sStockCode is "%%".
            Dim v_sStockCode As String = IIf(cmbStockCode.EditValue = "", "%%", cmbStockCode.EditValue)
            Dim v_sFundCoID As String = IIf(cmbFundCoID.EditValue = "", "%%", cmbFundCoID.EditValue)
            Dim v_sUTFProcessGrpID As String = IIf(cmbUTFProcessGrpID.EditValue = "", "%%", cmbUTFProcessGrpID.EditValue)
            Dim v_sCPCode As String = IIf(cmbCPCode.EditValue = "", "%%", cmbCPCode.EditValue)

            'Retrieve data from FoUTFPositionTrn that match the search criteria
            DT = FendarenServices.RadarUTFService.GetUTFOrderByFundHouseNTradeDt(dtpTradeDate.EditValue, v_sCPCode, dtBizDate, v_sStockCode, -1, v_sFundCoID, "", "%%", v_sUTFProcessGrpID)

            ' Binding happens before the row filter is set, so the grid shows the full table
            ' briefly and then the filtered view.
            Grid_Data.DataSource = DT
            GridView.BestFitColumns()
            GridView.ExpandAllGroups()

            ' EditValue 1 shows rows that already have an order ID, meaning grouped rows. Any
            ' other value shows rows whose order ID is empty.
            If rdgGroup.EditValue = 1 Then
                DT.DefaultView.RowFilter = "qUTFOrderID <> ''"
            Else
                DT.DefaultView.RowFilter = "qUTFOrderID = ''"
            End If

            ' Cleared again after filtering, so rows hidden by the filter cannot stay selected.
            GridView.ClearSelection()

            ShowWaitForm(False)
        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Function GetSelectedUTFOrders() As RS_RadarUTF.DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable
        ' Holds copies of the selected rows in a new table of the same schema, so the service gets
        ' only those rows.
        Dim selectedUTFOrders As RS_RadarUTF.DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable = New RS_RadarUTF.DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable()

        ' The handles come from the current filtered view, so only rows the user can see are
        ' included.
        For Each rowHandle As Integer In GridView.GetSelectedRows()
            ' Group rows have negative handles and no DataRow behind them, so they are skipped.
            If rowHandle >= 0 AndAlso GridView.IsGroupRow(rowHandle) = False Then
                Dim groupRowView As DataRowView = TryCast(GridView.GetRow(rowHandle), DataRowView)
                If Not groupRowView Is Nothing Then
                    ' ImportRow copies the row and its values into the new table; the source row
                    ' stays in DT.
                    selectedUTFOrders.ImportRow(groupRowView.Row)
                End If
            End If
        Next
        Return selectedUTFOrders
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Try
            ' Grouping goes ahead only when the end-of-day setting compares equal to "0" or to
            ' True. Any other value shows a stop message and exits before the wait form opens.
            If FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW") = "0" OrElse FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW") = True Then
            Else
                XtraMessageBox.Show("End of day integration for OnePortfolio and UWealth is in process, cannot proceed at this time.", "Cannot Proceed", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If

            ShowWaitForm(True)
            SetWaitFormText("Validating & Processing", "Grouping selected UTF orders.")

            ' Commits pending edits in the old table before DT is pointed at whatever the grid is
            ' bound to now.
            DT.AcceptChanges()
            If Grid_Data.DataSource IsNot Nothing Then DT = Grid_Data.DataSource
            Dim sErrMsg As String = ""

            Dim selectedUTFOrders As RS_RadarUTF.DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable = New RS_RadarUTF.DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable()
            ' Replaces the empty table made on the line above with the copied selection.
            selectedUTFOrders = GetSelectedUTFOrders()

            ' The wait form is closed before the warning so the message box is not hidden behind
            ' it.
            If selectedUTFOrders.Rows.Count = 0 Then
                ShowWaitForm(False)
                MessageBox.Show("No UTF order selected.", "UTF Order Grouping", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If selectedUTFOrders.Rows.Count > 0 Then
                ' Sends the selected rows with the value-date picker's value. On success, the text
                ' in sErrMsg is what the user sees.
                Dim bIsSuccess As Boolean = FendarenServices.RadarUTFService.UpdateFoUTFPositionTrnOrderIDByTrnID(selectedUTFOrders, "", dtpValueDate.EditValue, sErrMsg)
                SetWaitFormText("Finalizing API Integration", "Completing operation.")

                If bIsSuccess = True Then
                    Dim bCallMIDENO As Boolean = False
                    ' Only rows with company ID "UK" and a non-empty third-party reference get
                    ' workflow calls. Each pair of transaction codes maps to its own workflow
                    ' code, and any other code is skipped.
                    For Each row In selectedUTFOrders.Where(Function(r) r.qCompanyID = "UK" AndAlso r.ThirdPartyRefId <> "")
                        If row.qTrnCode = "UP" Or row.qTrnCode = "US" Then
                            FendarenServices.RadarPortFolioService.Update_Workflow_API(row.ThirdPartyRefId, row.qFundCode, "WF00000005", ModGeneral.GetIPAddress())
                            bCallMIDENO = True
                        ElseIf row.qTrnCode = "UO" Or row.qTrnCode = "UT" Then
                            FendarenServices.RadarPortFolioService.Update_Workflow_API(row.ThirdPartyRefId, row.qFundCode, "WF00000007", ModGeneral.GetIPAddress())
                            bCallMIDENO = True
                        ElseIf row.qTrnCode = "UI" Or row.qTrnCode = "UN" Then
                            FendarenServices.RadarPortFolioService.Update_Workflow_API(row.ThirdPartyRefId, row.qFundCode, "WF00000009", ModGeneral.GetIPAddress())
                            bCallMIDENO = True
                        End If
                    Next
                    ' The integration function runs once after the loop, and only if at least one
                    ' workflow update was sent.
                    If bCallMIDENO = True Then
                        FendarenServices.SecurityService.ExecuteIntegrationFunction("MIDENO-PROCESSQUEUEAPI_UPDATE_WORKFLOW")
                    End If
                    MessageBox.Show(sErrMsg, "UTF Order Grouping", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("UTF order grouping failed.", "UTF Order Grouping", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

            ShowWaitForm(False)
            ' Reloads after both success and failure, so the grid shows the orders' state after
            ' the service call.
            LoadGrid()
        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fills one lookup combo, chosen by its upper-cased control name. v_sKey narrows the lookup to
    ''' typed text; an empty key loads the full list.
    ''' </summary>
    Private Sub LoadCmb(ByVal v_ObjCmb As LookUpEdit, Optional ByVal v_sKey As String = "")

        Try
            Select Case UCase(v_ObjCmb.Name)

                Case "CMBCPCODE"
                    Dim DT_CPCode As New DataTable
                    ' Fund houses come from orders with these upload statuses, joined to
                    ' counterparty names, sorted by name.
                    Dim DS_CPCode As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("A.qCPCode|B.CPName", "FoUTFPositionTrn A LEFT OUTER JOIN aaAAACounterPartySdf B ON A.qCPCode=B.qCPCode", v_sKey, "A.Uploaded IN ('A','AA','BA','AB')", Nothing, "B.CPName")

                    ' In VB an empty string equals Nothing, so both "" and Nothing add the "%%" /
                    ' "ALL" row at the top. A typed key never gets it.
                    If v_sKey = Nothing Then
                        Dim oCPCodeDR As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = DS_CPCode.NewGeneralLookUpRow
                        oCPCodeDR("qCPCode") = "%%"
                        oCPCodeDR("CPName") = "ALL"
                        DS_CPCode.Rows.InsertAt(oCPCodeDR, 0)
                    End If

                    ' ToTable with distinct True removes duplicate code/name pairs that the join
                    ' produces when many orders share a fund house.
                    DT_CPCode = DS_CPCode.DefaultView.ToTable(True, "qCPCode", "CPName")
                    Call ModClientUtility.SetCMB(v_ObjCmb, DT_CPCode, "qCPCode|CPName", MYLanguage.Str_CPCode & "|" & MYLanguage.Str_CPName, "100|250", 0, 0)
                Case "CMBSTOCKCODE"
                    Dim DT_StockCode As New DataTable
                    ' UTF codes are limited to the chosen fund house through LIKE, with single
                    ' quotes doubled. When the fund house is "%%", every fund house matches.
                    Dim DS_StockCode As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("A.qStockCode|B.StockName", "FoUTFPositionTrn A LEFT OUTER JOIN aaAAASecuritySdf B ON A.qStockCode=B.qStockCode", v_sKey, "A.Uploaded IN ('A','AA') AND A.qCPCode Like '" & Replace(Convert.ToString(cmbCPCode.EditValue), "'", "''") & "'", Nothing, Nothing)

                    If v_sKey = Nothing Then
                        Dim oStockCodeDR As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = DS_StockCode.NewGeneralLookUpRow
                        oStockCodeDR("qStockCode") = "%%"
                        oStockCodeDR("StockName") = "ALL"
                        DS_StockCode.Rows.InsertAt(oStockCodeDR, 0)
                    End If

                    DT_StockCode = DS_StockCode.DefaultView.ToTable(True, "qStockCode", "StockName")
                    Call ModClientUtility.SetCMB(v_ObjCmb, DT_StockCode, "qStockCode|StockName", "UTF Code|UTF Name", "100|250", 0, 0)
                Case "CMBFUNDCOID"

                    Dim DT_CompanyID As New DataTable
                    Dim DS_CompanyID As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable = FendarenServices.UtilityService.GetLookUpData("qCompanyID|CompanyName", "aaAAACompanySdf", v_sKey, "", Nothing, Nothing)

                    If v_sKey = Nothing Then
                        Dim CompanyDR As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow = DS_CompanyID.NewGeneralLookUpRow
                        CompanyDR("qCompanyID") = "%%"
                        CompanyDR("CompanyName") = "ALL"
                        DS_CompanyID.Rows.InsertAt(CompanyDR, 0)
                    End If

                    ' Column captions and widths are passed as pipe-separated lists that line up
                    ' with the field list.
                    DT_CompanyID = DS_CompanyID.DefaultView.ToTable(True, "qCompanyID", "CompanyName")
                    Call ModClientUtility.SetCMB(v_ObjCmb, DT_CompanyID, "qCompanyID|CompanyName", "Company ID|Company Name", "100|250", 0, 0)
                Case "CMBUTFPROCESSGRPID"

                    ' The process-group combo uses the shared quick loader instead of a custom
                    ' query.
                    ModClientUtility.QuickCMBLoad("UTFPROCESSGROUP", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The ellipsis button loads the full list and opens it, and the delete button clears the
    ''' value. sender is late-bound, so it must be a control that has SetMyValue.
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmb(sender, "")
                sender.ShowPopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                sender.SetMyValue("")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Typed text that matches no item becomes the lookup key, so the list reloads filtered
            ' by it.
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            ' The wait form and error handling live inside LoadGrid; this only adds the outer
            ' policy handler.
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs)
        Try
            ' Reads the table back from the grid, commits pending edits, rebinds and refits
            ' columns.
            DT = Grid_Data.DataSource
            DT.AcceptChanges()
            Grid_Data.DataSource = DT
            GridView.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles BtnClear.Click
        Try
            ' Resets dates, combos, radio groups and data as on first load.
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbCPCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCPCode.EditValueChanged
        Try
            ' The UTF-code list is filtered by fund house, so a new fund house clears the UTF code
            ' chosen before.
            cmbStockCode.SetMyValue("")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridView_SelectionChanging(sender As Object, e As SelectionChangingEventArgs) Handles GridView.SelectionChanging
        Try
            'Prevent selecting a row whose grouping flag is 0
            If e.Action = System.ComponentModel.CollectionChangeAction.Add AndAlso e.ControllerRow >= 0 AndAlso Not GridView.IsGroupRow(e.ControllerRow) Then
                ' Val turns an empty or non-numeric flag into 0, so such rows cannot be selected
                ' either.
                If Convert.ToInt32(Val(GridView.GetRowCellValue(e.ControllerRow, gvColGroupingFlag))) = 0 Then
                    e.Cancel = True
                End If
            End If

            Dim rowRecCnt = GridView.SelectedRowsCount
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub rdgGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdgGroup.SelectedIndexChanged
        Try
            ' Index 0 shows ungrouped orders, with an empty order ID, and index 1 shows grouped
            ' ones.
            Select Case rdgGroup.SelectedIndex
                Case 0
                    sGroupFilter = "qUTFOrderID = ''"
                Case 1
                    sGroupFilter = "qUTFOrderID <> ''"
            End Select
            ' The grouping filter comes first; the account-type filter is appended with "And" only
            ' when one is set.
            DT.DefaultView.RowFilter = sGroupFilter + IIf(sAccTypeFilter = "", "", "And " & sAccTypeFilter)
            ' Selection is cleared because rows hidden by the new filter could otherwise stay
            ' selected.
            GridView.ClearSelection()
            GridView.ExpandAllGroups()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridView_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles GridView.SelectionChanged
        Try
            ' Selection changes made by the two sync routines come back through this event and are
            ' ignored here.
            If _isIntraGroupSync OrElse _isDefaultSelectSync Then
                Return
            End If
            ' A negative controller row means a bulk change, such as select-all or clear, or a
            ' change made through a group row. Those go through the default-flag pruning instead
            ' of group sync.
            If e.ControllerRow < 0 Then
                ApplyDefaultSelectFlagSelection()
                lblRemarks.Text = CInt(GridView.SelectedRowsCount) & " Record(s) Selected"
                Return
            End If

            If GridView.IsGroupRow(e.ControllerRow) Then
                ApplyDefaultSelectFlagSelection()
                lblRemarks.Text = CInt(GridView.SelectedRowsCount) & " Record(s) Selected"
                Return
            End If

            ' A single data row was toggled, so rows that share its UTF group follow it.
            SyncSameUTFGroupSelection(e.ControllerRow)
            lblRemarks.Text = CInt(GridView.SelectedRowsCount) & " Record(s) Selected"
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnClearSelect_Click(sender As Object, e As EventArgs) Handles btnClearSelect.Click
        Try
            GridView.ClearSelection()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Try
            Dim sfd As SaveFileDialog
            sfd = New SaveFileDialog
            ' The dialog result is not checked. A cancelled dialog leaves FileName empty, so no
            ' export happens.
            sfd.Filter = "Excel file|*.xls"
            sfd.ShowDialog()

            If sfd.FileName <> "" Then
                Grid_Data.ExportToXls(sfd.FileName)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    Private Sub rdgAccType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdgAccType.SelectedIndexChanged
        Try
            ' Index 1 keeps rows where both flags are false, index 2 only PRS rows and index 3
            ' only EPF rows. Index 0 removes the account-type restriction.
            Select Case rdgAccType.SelectedIndex
                Case 0
                    sAccTypeFilter = ""
                Case 1
                    sAccTypeFilter = "PRSFlag = False AND EPFFlag = False"
                Case 2
                    sAccTypeFilter = "PRSFlag = True AND EPFFlag = False"
                Case 3
                    sAccTypeFilter = "PRSFlag = False AND EPFFlag = True"
            End Select
            ' Builds the same combined filter as rdgGroup's handler, so switching either radio
            ' group keeps the other's choice.
            DT.DefaultView.RowFilter = sGroupFilter + IIf(sAccTypeFilter = "", "", "And " & sAccTypeFilter)
            GridView.ClearSelection()
            GridView.ExpandAllGroups()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnEmail_Click(sender As Object, e As EventArgs) Handles BtnEmail.Click
        Dim f = New FormEmailToFundHouse
        ' Opens the fund-house email form as a fixed-size modal dialog centred on screen.
        f.Size = New Size(1000, 600)
        f.StartPosition = FormStartPosition.CenterScreen
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Trims and upper-cases the code before comparing, so " ui " counts as an intra switch. Null
    ''' or empty returns False.
    ''' </summary>
    Private Function IsIntraSwitchTrn(ByVal trnCode As String) As Boolean
        If String.IsNullOrEmpty(trnCode) Then
            Return False
        End If

        Dim code As String = trnCode.Trim().ToUpper()
        If code = "UI" OrElse code = "UO" Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Copies one row's selected state to every other row with the same UTF group ID, for UI and UO
    ''' transactions only.
    ''' </summary>
    Private Sub SyncSameUTFGroupSelection(ByVal rowHandle As Integer)
        Try
            If _isIntraGroupSync Then
                Return
            End If
            If rowHandle < 0 Then
                Return
            End If
            If GridView.IsGroupRow(rowHandle) Then
                Return
            End If

            Dim trnCode As String = Convert.ToString(GridView.GetRowCellValue(rowHandle, gvColTrnCode))
            ' The group ID is read by field name; an empty or blank ID ends the sync below.
            Dim utfGroupID As String = Convert.ToString(GridView.GetRowCellValue(rowHandle, "qUTFGroupID"))

            If Not IsIntraSwitchTrn(trnCode) Then
                Return
            End If
            If String.IsNullOrWhiteSpace(utfGroupID) Then
                Return
            End If

            ' The clicked row's state after the change decides whether its group partners are
            ' selected or unselected.
            Dim isSelected As Boolean = GridView.IsRowSelected(rowHandle)

            ' Set before any SelectRow or UnselectRow call so that the SelectionChanged events
            ' they raise exit at once.
            _isIntraGroupSync = True

            ' Handles 0 to RowCount-1 are scanned; any with matching group IDs, compared ignoring
            ' case, are updated. Example: if rows 2 and 5 share a group ID and row 2, a UO trade,
            ' is selected, row 5 is selected too unless its grouping flag is 0.
            For i As Integer = 0 To GridView.RowCount - 1
                If Not GridView.IsGroupRow(i) Then
                    Dim otherGroupID As String = Convert.ToString(GridView.GetRowCellValue(i, "qUTFGroupID"))
                    If String.Equals(otherGroupID, utfGroupID, StringComparison.OrdinalIgnoreCase) Then
                        ' Rows with grouping flag 0 are left alone, matching the rule
                        ' SelectionChanging enforces.
                        If Convert.ToInt32(Val(GridView.GetRowCellValue(i, gvColGroupingFlag))) <> 0 Then
                            If isSelected Then
                                GridView.SelectRow(i)
                            Else
                                GridView.UnselectRow(i)
                            End If
                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ' Reset in Finally so a failure cannot leave selection syncing switched off.
            _isIntraGroupSync = False
        End Try
    End Sub

    ''' <summary>
    ''' After a bulk selection, removes any selected row whose GroupingFlag or DefaultSelectFlag is
    ''' 0. It does nothing when the grid has no DefaultSelectFlag column.
    ''' </summary>
    Private Sub ApplyDefaultSelectFlagSelection()
        Try
            If _isDefaultSelectSync Then
                Return
            End If
            If GridView.Columns.ColumnByFieldName("DefaultSelectFlag") Is Nothing Then
                Return
            End If

            ' The guard is set before BeginSelection, and the selection events raised when
            ' EndSelection flushes the batch see it and return.
            _isDefaultSelectSync = True
            GridView.BeginSelection()

            For Each rowHandle As Integer In GridView.GetSelectedRows()
                If rowHandle >= 0 AndAlso GridView.IsGroupRow(rowHandle) = False Then
                    Dim groupingFlag As Integer = Convert.ToInt32(Val(GridView.GetRowCellValue(rowHandle, "GroupingFlag")))
                    Dim defaultSelectFlag As Integer = Convert.ToInt32(Val(GridView.GetRowCellValue(rowHandle, "DefaultSelectFlag")))

                    ' A row stays selected only when both flags are non-zero. For example,
                    ' GroupingFlag 1 with DefaultSelectFlag 0 is unselected.
                    If groupingFlag = 0 OrElse defaultSelectFlag = 0 Then
                        GridView.UnselectRow(rowHandle)
                    End If
                End If
            Next

            GridView.EndSelection()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ' Reset in Finally so a failure cannot leave selection handling switched off.
            _isDefaultSelectSync = False
        End Try
    End Sub


    Private Sub ShowWaitForm(bCaption As Boolean)
        Try
            If bCaption = True Then
                ' Any open wait form is closed first, so only one is shown at a time. Passing
                ' False closes just the wait form.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    'To set text for wait form
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' The description always ends in " Please wait...". For example, "Retrieving UTF
            ' orders." shows as "Retrieving UTF orders. Please wait...".
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
