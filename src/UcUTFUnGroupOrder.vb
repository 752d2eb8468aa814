' A user control for finding UTF orders on a trade date and clearing the order grouping of the
' rows a user selects. Search runs LoadGrid, which turns blank filters into "%%", queries the
' service and binds the returned table to the grid as DT. The account-type radio then filters DT's
' default view. Selection events block rows whose grouping flag is 0 and copy a UI/UO row's
' selection onto its partners with the same qUTFGroupID, using _isIntraGroupSync to stop re-entry.
' UnGroup checks a company setting, copies the selected rows, sends them to the service with
' "Clear" and reloads the grid.
Imports FendarenServiceRef
Imports FendarenMultilingual
Imports FendarenControls
Imports FendarenServiceRef.RS_RadarUTF.DsProUTFFo
Imports System.IO
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base

Public Class UcUTFUnGroupOrder

    ''' <summary>
    ''' The table currently bound to the grid: LoadGrid replaces it with each query result, and
    ''' rdgAccType_SelectedIndexChanged filters its DefaultView.
    ''' </summary>
    Dim DT As New RS_RadarUTF.DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable
    Private gridviews() As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Read once, when the control is built: it is the default trade date and is also passed as the
    ''' business-date argument of every order query.
    ''' </summary>
    Dim dtBizDate As Date = FendarenServices.UtilityService.GetBoBizDate(0, 0)
    ''' <summary>
    ''' True only while SyncSameUTFGroupSelection is selecting or unselecting rows, so the
    ''' SelectionChanged events raised by those calls return at once instead of starting another
    ''' sync.
    ''' </summary>
    Private _isIntraGroupSync As Boolean = False


#Region "Initialize"

    ''' <summary>
    ''' InitializeComponent must run first, because the combos and gvCol columns used below are
    ''' created there. All four combos share the same two handlers, and LoadCmb tells them apart by
    ''' control name, so a new combo also needs a case there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler cmbCPCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbCPCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbStockCode.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbStockCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbFundCoID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbFundCoID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        AddHandler cmbUTFProcessGrpID.ButtonPressed, AddressOf CmbControl_ButtonPressed
        AddHandler cmbUTFProcessGrpID.ProcessNewValue, AddressOf CmbControl_ProcessNewValue

        gridviews = New DevExpress.XtraGrid.Columns.GridColumn() {
                                                                     gvColStatus,
                                                                     gvColUTFTrnID,
                                                                     gvColUTFOrderID,
                                                                     gvColTrnCode,
                                                                     gvColFundCode,
                                                                     gvColFundName,
                                                                     gvColTradeDate,
                                                                     gvColValueDate,
                                                                     gvColSettleDate,
                                                                     gvColTranUnit,
                                                                     gvColTranPrice,
                                                                     gvColProceed,
                                                                     gvColUpfrontCharge,
                                                                     gvColUpfrontRebate,
                                                                     gvColCpgUpFrAmt,
                                                                     gvColBankCharges,
                                                                     gvColNetInvAmt,
                                                                     gvColCurrentHolding
                                                                 }
        Initialise()
        ApplyUIText()
    End Sub

    ''' <summary>
    ''' Also reached from the Clear button: it restores the default date and blank filters and
    ''' unbinds the grid, but does not requery.
    ''' </summary>
    Private Sub Initialise()

        dtpTradeDate.EditValue = dtBizDate
        cmbCPCode.SetMyValue("")
        cmbStockCode.SetMyValue("")
        cmbFundCoID.SetMyValue("")
        cmbUTFProcessGrpID.SetMyValue("")
        ' Index 0 means no account filter, which matches a freshly loaded table.
        rdgAccType.SelectedIndex = 0
        DT.Clear()
        Grid_Data.DataSource = Nothing
        lblRemarks.Text = GridView.SelectedRowsCount & " Record(s) Selected"


    End Sub

#End Region

    ''' <summary>
    ''' Captions come from MYLanguage where it has a matching string; the others are fixed English
    ''' text.
    ''' </summary>
    Private Sub ApplyUIText()
        Dim myStr As Class_EN_US = MYLanguage
        grpFilter.Text = "Filter Criteria"
        lblTradeDate.Text = myStr.Lbl_TradeDate
        lblCPCode.Text = myStr.Lbl_FundHouse
        LblOrderGrouping.Text = "UTF Order- UnGroup"
        LblOrderGroupingScreen.Text = "UTF Order UnGrouping Screen"
        LblStockCode.Text = "UTF Code:"
        lblFundCoID.Text = "Company ID:"
        Me.Text = "UTF Order- UnGroup"
        lblAccType.Text = "Account Type:"
        btnSearch.Text = myStr.Btn_Search
        BtnClear.Text = myStr.Btn_Clear
        BtnUnGroup.Text = myStr.Btn_UnGroup
        btnExcel.Text = "Export to Excel"
        myStr = Nothing

    End Sub

    ''' <summary>
    ''' Before the requery it clears filters, sorting, selection and the old source, so no state
    ''' from the previous result carries over to the new table.
    ''' </summary>
    Private Sub LoadGrid()
        Try
            ShowWaitForm(True)
            SetWaitFormText("Loading", "Retrieving UTF orders.")
            GridView.ClearColumnsFilter()
            GridView.ClearSorting()
            GridView.ClearSelection()
            Grid_Data.DataSource = Nothing
            ' This runs before DT is replaced. The new table's DefaultView starts with no row
            ' filter, so the radio and the grid still agree.
            rdgAccType.SelectedIndex = 0

            ' CDate throws on an empty date, and the Catch below handles it.
            Dim v_dtValueDate As Date = CDate(dtpTradeDate.EditValue)
            ' A blank combo becomes the "%%" wildcard, the same key as the ALL rows added in
            ' LoadCmb.
            Dim v_qStockCode As String = IIf(cmbStockCode.EditValue = "", "%%", cmbStockCode.EditValue)
            Dim v_qFundCoID As String = IIf(cmbFundCoID.EditValue = "", "%%", cmbFundCoID.EditValue)
            Dim v_qUTFProcessGrpID As String = IIf(cmbUTFProcessGrpID.EditValue = "", "%%", cmbUTFProcessGrpID.EditValue)
            Dim v_qCPCode As String = IIf(cmbCPCode.EditValue = "", "%%", cmbCPCode.EditValue)

            ' The arguments are positional: trade date, fund house, business date, UTF code, then
            ' the fixed 1, company, the fixed "" and "%%", and process group. Keep them in the
            ' order of the service signature.
            DT = FendarenServices.RadarUTFService.GetUTFOrderByFundHouseNTradeDt(
                v_dtValueDate,
                v_qCPCode,
                dtBizDate,
                v_qStockCode,
                1,
                v_qFundCoID,
                "",
                "%%",
                v_qUTFProcessGrpID)

            Grid_Data.DataSource = DT

            ' Groups are expanded so that every data row can be seen and selected. Selection is
            ' then cleared so the new result starts with no rows picked.
            GridView.BestFitColumns()
            GridView.ExpandAllGroups()
            GridView.ClearSelection()

            ShowWaitForm(False)

        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#Region "Combo Box"

    ''' <summary>
    ''' v_sKey is "" from the ellipsis button and the typed text from ProcessNewValue. In VB an
    ''' empty string equals Nothing, so only the ellipsis path adds the ALL row. For example, ""
    ''' gives ALL plus every code, while "AB" gives only the matches for "AB".
    ''' </summary>
    Private Sub LoadCmb(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional v_sKey As String = "")
        Try
            Dim dtLookup As New DataTable

            Select Case UCase(v_ObjCmb.Name)

                Case "CMBCPCODE"

                    Dim ds As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    Dim dr As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow


                    ' The left join keeps fund-house codes that have no counterparty name. The
                    ' lookup reads FoUTFPositionTrn, so only codes with uploaded positions appear.
                    ds = FendarenServices.UtilityService.GetLookUpData("A.qCPCode|B.CPName",
                                "FoUTFPositionTrn A LEFT OUTER JOIN aaAAACounterPartySdf B ON A.qCPCode=B.qCPCode",
                                v_sKey,
                                "A.Uploaded IN ('A','AA','BA','AB')", Nothing, "B.CPName")

                    If v_sKey = Nothing Then
                        dr = ds.NewGeneralLookUpRow
                        dr("qCPCode") = "%%"
                        dr("CPName") = "ALL"
                        ds.Rows.InsertAt(dr, 0)
                    End If

                    ' ToTable with distinct=True turns one row per position into one row per
                    ' code/name pair. The ALL row, inserted at index 0, stays first.
                    dtLookup = ds.DefaultView.ToTable(True, "qCPCode", "CPName")
                    SetCMB(v_ObjCmb, dtLookup, "qCPCode|CPName", MYLanguage.Str_CPCode + "|" + MYLanguage.Str_CPName, "100|250", 0, 0)

                Case "CMBSTOCKCODE"

                    Dim ds As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    Dim dr As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow

                    ' The UTF codes are limited to the chosen fund house by LIKE. The "%%" of the
                    ' ALL row matches every code, and single quotes are doubled so the value stays
                    ' one SQL literal.
                    ds = FendarenServices.UtilityService.GetLookUpData("A.qStockCode|B.StockName",
                        "FoUTFPositionTrn A LEFT OUTER JOIN aaAAASecuritySdf B ON A.qStockCode=B.qStockCode",
                        v_sKey,
                                "A.Uploaded IN ('A','AA') AND A.qCPCode Like '" & Convert.ToString(cmbCPCode.EditValue).Replace("'", "''") & "'", Nothing, Nothing)

                    If v_sKey = Nothing Then
                        dr = ds.NewGeneralLookUpRow
                        dr("qStockCode") = "%%"
                        dr("StockName") = "ALL"
                        ds.Rows.InsertAt(dr, 0)
                    End If

                    dtLookup = ds.DefaultView.ToTable(True, "qStockCode", "StockName")
                    SetCMB(v_ObjCmb, dtLookup, "qStockCode|StockName", "UTF Code|UTF Name", "100|250", 0, 0)

                Case "CMBFUNDCOID"

                    Dim ds As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    Dim dr As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow

                    ' Companies are listed from the company table with no filter, so this list
                    ' does not depend on the other combos.
                    ds = FendarenServices.UtilityService.GetLookUpData("qCompanyID|CompanyName",
                        "aaAAACompanySdf",
                        v_sKey, "", Nothing, Nothing)

                    If v_sKey = Nothing Then
                        dr = ds.NewGeneralLookUpRow
                        dr("qCompanyID") = "%%"
                        dr("CompanyName") = "ALL"
                        ds.Rows.InsertAt(dr, 0)
                    End If

                    dtLookup = ds.DefaultView.ToTable(True, "qCompanyID", "CompanyName")
                    SetCMB(v_ObjCmb, dtLookup, "qCompanyID|CompanyName", "Company ID|Company Name", "100|250", 0, 0)

                Case "CMBUTFPROCESSGRPID"
                    ' The process-group list is loaded through QuickCMBLoad, and no ALL row is
                    ' added here.
                    QuickCMBLoad("UTFPROCESSGROUP", v_ObjCmb, v_sKey, "", Nothing, Nothing, Nothing, 0, 0)


            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The sender is late bound, so any combo wired in the constructor works. The ellipsis reloads
    ''' the full list and opens it. Delete blanks the value, which LoadGrid later reads as "%%".
    ''' </summary>
    Private Sub CmbControl_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                LoadCmb(sender, "")
                sender.ShowPopup()
            Else
                If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                    sender.SetMyValue("")
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' DevExpress raises this when the typed text is not in the list. The list is reloaded with
    ''' that text as key and reopened so the user can pick a match.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.Text IsNot Nothing Then
                LoadCmb(sender, sender.text)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            LoadGrid()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            DT = Me.Grid_Data.DataSource
            DT.AcceptChanges()
            Grid_Data.DataSource = DT
            GridView.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles BtnClear.Click
        Try
            Initialise()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The guard, the wait form, the row copy, the service call and the reload run in that order.
    ''' The grid is reloaded whether or not the service reports success.
    ''' </summary>
    Private Sub BtnUnGroup_Click(sender As Object, e As EventArgs) Handles BtnUnGroup.Click
        Try
            ' "0" maps to False. Any other value goes through CBool, so "1" or "True" allows the
            ' ungroup, while text CBool cannot read throws into the Catch. IIf evaluates both
            ' branches, so the setting is fetched twice.
            If (CBool(IIf(FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW") = "0", False, FendarenServices.UtilityService.GetCompanySetting("EODCompleted_OP_UW"))) = False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("End of day integration for OnePortfolio and BelbeTor is in process, cannot proceed at this time.", "Cannot Proceed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ShowWaitForm(True)
            SetWaitFormText("Validating & Processing", "UnGrouping selected UTF orders.")

            ' The old table's edits are accepted before DT is pointed at the grid's current
            ' source, when the grid has one.
            DT.AcceptChanges()
            If Grid_Data.DataSource IsNot Nothing Then DT = Grid_Data.DataSource

            Dim dt_Selected As New RS_RadarUTF.DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable
            dt_Selected = GetSelectedUTFOrders()

            ' The wait form is closed before the message so the splash does not cover it.
            If dt_Selected.Rows.Count = 0 Then
                ShowWaitForm(False)
                MessageBox.Show("No UTF order selected.", "UTF Order Grouping", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim sSummary As String = ""
            Dim IsSucess As Boolean

            If dt_Selected.Rows.Count > 0 Then
                ' The service receives copies of the selected rows, the action "Clear" and the
                ' fixed date string. sSummary is what the success message shows.
                IsSucess = FendarenServices.RadarUTFService.UpdateFoUTFPositionTrnOrderIDByTrnID(dt_Selected, "Clear", "01-JAN-3000", sSummary)
                If IsSucess Then
                    MessageBox.Show(sSummary, "Order UnGrouping Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Failed to ungroup!", "Order UnGrouping Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

            ' The wait form is closed first, because LoadGrid opens its own. The reload then shows
            ' the new grouping state and starts with nothing selected.
            ShowWaitForm(False)
            LoadGrid()

        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The UTF-code lookup is filtered by fund house, so a code already chosen may not belong to
    ''' the new one. Clearing it prevents a mismatched filter pair.
    ''' </summary>
    Private Sub cmbCPCode_EditValueChanged(sender As Object, e As EventArgs) Handles cmbCPCode.EditValueChanged
        Try
            cmbStockCode.SetMyValue("")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Only additions are checked: a row whose grouping flag is 0 cannot be selected, while
    ''' removals always go through. This keeps ungroup limited to grouped rows.
    ''' </summary>
    Private Sub GridView_SelectionChanging(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangingEventArgs) Handles GridView.SelectionChanging
        Try
            If e.Action = System.ComponentModel.CollectionChangeAction.Add Then
                If GridView.GetRowCellValue(e.ControllerRow, gvColGroupingFlag) = 0 Then
                    e.Cancel = True
                End If
            End If

            Dim rowCount As Integer = GridView.SelectedRowsCount

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The label is updated before the early exits so it stays correct for those changes. It is
    ''' refreshed again after the sync, because the sync may have added or removed partner rows.
    ''' </summary>
    Private Sub GridView_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView.SelectionChanged
        Try
            If _isIntraGroupSync Then Exit Sub

            ' Update remarks with selected records count
            lblRemarks.Text = GridView.SelectedRowsCount & " Record(s) Selected"

            ' Negative handles and group rows hold no order data to sync.
            If e.ControllerRow < 0 Then Exit Sub
            If GridView.IsGroupRow(e.ControllerRow) Then Exit Sub

            ' Sync same-UTF-Group intra-switch rows (UI <-> UO)
            SyncSameUTFGroupSelection(e.ControllerRow)

            ' Refresh count label
            lblRemarks.Text = GridView.SelectedRowsCount & " Record(s) Selected"

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnClearSelect_Click(sender As Object, e As EventArgs) Handles btnClearSelect.Click
        Try
            GridView.ClearSelection()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' FileName stays empty when the dialog is cancelled, so nothing is exported. The export writes
    ''' the grid as it is shown, with the current filter applied.
    ''' </summary>
    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Try
            Dim saveFileDialog As New SaveFileDialog()
            saveFileDialog.Filter = "Excel file|*.xls"
            saveFileDialog.ShowDialog()

            If saveFileDialog.FileName <> "" Then
                Grid_Data.ExportToXls(saveFileDialog.FileName)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The grid binds to DT, so filtering DT.DefaultView filters the grid. For example, index 2
    ''' shows only rows with PRSFlag True and EPFFlag False. Selection is cleared because the
    ''' visible rows change.
    ''' </summary>
    Private Sub rdgAccType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdgAccType.SelectedIndexChanged
        Try

            Select Case rdgAccType.SelectedIndex
                Case 0
                    DT.DefaultView.RowFilter = ""
                Case 1
                    DT.DefaultView.RowFilter = "PRSFlag = False AND EPFFlag = False"
                Case 2
                    DT.DefaultView.RowFilter = "PRSFlag = True AND EPFFlag = False"
                Case 3
                    DT.DefaultView.RowFilter = "PRSFlag = False AND EPFFlag = True"
            End Select

            GridView.ClearSelection()
            GridView.ExpandAllGroups()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Group rows and negative handles are skipped. ImportRow copies each selected data row into a
    ''' new table, so the grid's own rows are not handed to the service.
    ''' </summary>
    Private Function GetSelectedUTFOrders() As RS_RadarUTF.DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable
        Dim dtResult As New RS_RadarUTF.DsProUTFFo.sp_GetUTFOrderByFundHouseNTradeDtDataTable

        Dim selectedRows() As Integer = GridView.GetSelectedRows()

        For Each rowIdx As Integer In selectedRows
            If rowIdx >= 0 AndAlso Not GridView.IsGroupRow(rowIdx) Then
                Dim drv As DataRowView = TryCast(GridView.GetRow(rowIdx), DataRowView)
                If drv IsNot Nothing Then
                    dtResult.ImportRow(drv.Row)  ' copy all columns from view row
                End If
            End If
        Next

        Return dtResult
    End Function


    ''' <summary>
    ''' The code is trimmed and upper-cased first, so " ui " counts as an intra-switch code. Null or
    ''' empty gives False.
    ''' </summary>
    Private Function IsIntraSwitchTrn(trnCode As String) As Boolean
        If String.IsNullOrEmpty(trnCode) Then Return False

        Dim code As String = trnCode.Trim().ToUpper()

        If code = "UI" OrElse code = "UO" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Copies the selection state of the changed row onto every visible data row with the same
    ''' qUTFGroupID (case-insensitive) whose grouping flag is not 0. For example, selecting a UI row
    ''' in group "G1" also selects a flagged UO row in "G1", and unselecting it unselects that row.
    ''' Rows hidden by the account filter are not visited.
    ''' </summary>
    Private Sub SyncSameUTFGroupSelection(rowHandle As Integer)
        Try
            If _isIntraGroupSync Then Exit Sub
            If rowHandle < 0 Then Exit Sub
            If GridView.IsGroupRow(rowHandle) Then Exit Sub

            Dim trnCode As String = Convert.ToString(GridView.GetRowCellValue(rowHandle, gvColTrnCode))
            Dim utfGroupID As String = Convert.ToString(GridView.GetRowCellValue(rowHandle, "qUTFGroupID"))

            ' Only handle intra-switch trn (UI/UO). Case-insensitive.
            If Not IsIntraSwitchTrn(trnCode) Then Exit Sub
            If String.IsNullOrWhiteSpace(utfGroupID) Then Exit Sub

            ' read state from view row (not group row)
            Dim isCurrentRowSelected As Boolean = GridView.IsRowSelected(rowHandle)

            Dim i As Integer
            ' Set before the loop because SelectRow and UnselectRow raise SelectionChanged. The
            ' Finally clears it even on an error, so later syncs still work.
            _isIntraGroupSync = True
            For i = 0 To GridView.RowCount - 1
                If Not GridView.IsGroupRow(i) Then
                    Dim otherGroupID As String = Convert.ToString(GridView.GetRowCellValue(i, "qUTFGroupID"))
                    If String.Equals(otherGroupID, utfGroupID, StringComparison.OrdinalIgnoreCase) Then
                        ' Rows with flag 0 are left alone, which matches SelectionChanging
                        ' refusing to select them.
                        If Convert.ToInt32(Val(GridView.GetRowCellValue(i, gvColGroupingFlag))) <> 0 Then

                            If isCurrentRowSelected Then
                                GridView.SelectRow(i)
                            Else
                                GridView.UnselectRow(i)
                            End If
                        End If
                    End If
                End If

            Next i
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        Finally
            _isIntraGroupSync = False
        End Try

    End Sub
#Region "WaitForm"
    ''' <summary>
    ''' CloseForm(False) raises no error when nothing is open. Closing first means a second request
    ''' does not try to open another form over the first.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' This acts on the form opened by ShowWaitForm(True), so call that first. " Please wait..." is
    ''' added to the description, giving for example "Retrieving UTF orders. Please wait...".
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region


End Class
