''' <summary>
''' Lets the user pick a settlement date, list the unsettled SBL transactions due by that date,
''' adjust and select them, then settle them in one service call; when the action box is not on its
''' first entry, it instead lists settled records so that selected ones can be reversed. The two
''' modes share one grid control, and CmbAction swaps its main view between GridView1 and
''' GridViewReversal. A settle-mode load replaces the DT table and adds client-side Selection,
''' Adjustment and SCNetProceed2 columns. The footer summary handler counts the selected rows into
''' iTtlChecked, and the save handler reads that count before it builds its request. After each save
''' or reversal the grid reloads from the service, so selections and adjustments start over.
''' </summary>
Public Class UcRSBLSettlement
    ''' <summary>
    ''' Holds the current settle-mode data. Each load replaces it, and the select-all, cell-edit and
    ''' row-indicator handlers read it by data source index.
    ''' </summary>
    Dim DT As New FendarenServiceRef.RS_Transaction.DsProGenBo.pv_BoAAAPositionTrnSelectUnSettleTrnDataTable
    ''' <summary>
    ''' Running total built by the custom summary handler between its Start and Finalize passes.
    ''' </summary>
    Dim dCustomSum As Double

    ''' <summary>
    ''' Count of selected rows from the last summary pass. The save handler uses it both to size its
    ''' request array and to refuse an empty save.
    ''' </summary>
    Dim iTtlChecked As Integer = 0
    Dim bCancel As Boolean
    ''' <summary>
    ''' Number of entries the save loop has written into its request array, reset at the start of
    ''' each save.
    ''' </summary>
    Dim iTotal As Integer = 0
    ''' <summary>
    ''' Business date fetched once in Initialize and reused as the reversal date for rows ticked in
    ''' the reversal grid.
    ''' </summary>
    Dim dtBizDate As Date
#Region "Apply Language Code Into Controls"

    ''' <summary>
    ''' Fills every caption, column header and tooltip from MYLanguage. The Adjustment header is a
    ''' fixed literal, and the settle-risk label starts blank until backdating is switched on.
    ''' </summary>
    Private Sub ApplyUIText()
        GcSettleInfo.Text = MYLanguage.Hdr_SettleInfo
        GcFilterInformation.Text = MYLanguage.Hdr_FilterInformation
        GcPaymentInfo.Text = MYLanguage.Hdr_PaymentInformation

        LblSettlementDate.Text = MYLanguage.Lbl_SettlementDate
        LblBrokerCode.Text = MYLanguage.Lbl_BrokerCode
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblAccDate.Text = MYLanguage.Lbl_AccountingDate
        LblPayRef.Text = MYLanguage.Lbl_PaymentReference
        LblRemarks.Text = MYLanguage.Lbl_Remarks
        LblAction.Text = MYLanguage.Lbl_Action
        LabelSettleRisk.Text = ""

        chkSelectAll.Text = MYLanguage.Str_SelectAll
        chkBackdated.Text = MYLanguage.Str_BackDated

        btnListTran.Text = MYLanguage.Btn_Browse
        btnRefresh.Text = MYLanguage.Btn_Refresh
        btnSaveSett.Text = MYLanguage.Btn_Save

        chkSelect.Caption = MYLanguage.Col_Select
        gccSCNetProceed.Caption = MYLanguage.Col_BillingAmount
        gccSettlement.Caption = MYLanguage.Col_Settlement
        gccAdjustment.Caption = "Adjustment"

        gccBankAcc.Caption = MYLanguage.Col_BankAccNo
        gccFundCode.Caption = MYLanguage.Col_FundCode
        gccStockCode.Caption = MYLanguage.Col_StockCode
        gccTradeDate.Caption = MYLanguage.Col_AccDate
        gccPayDate.Caption = MYLanguage.Col_SettlementDate
        gccCounterParty.Caption = MYLanguage.Col_CounterPartyCode
        gccTrnID.Caption = MYLanguage.Col_TranID
        gccPaymentEntity.Caption = MYLanguage.Col_PaymentEntity
        gccSettCurr.Caption = MYLanguage.Col_SettleCurrency
        gccRemarks.Caption = MYLanguage.Col_Remarks
        gccMasterID.Caption = MYLanguage.Col_MasterID

        GcRSelectReverse.Caption = MYLanguage.Col_Select
        GcRAccDate.Caption = MYLanguage.Col_AccDate
        GcRBankAmt.Caption = MYLanguage.Col_BankAmt
        GcRProdType.Caption = MYLanguage.Col_ProductType
        GcRTrnCode.Caption = MYLanguage.Col_TranCode
        GcRDescription.Caption = MYLanguage.Col_Description
        GcREventTrxID.Caption = MYLanguage.Col_EventTrxID
        GcRFund.Caption = MYLanguage.Col_FundCode
        GcRFXAmt.Caption = MYLanguage.Col_FXGainsAmt
        GcRPaymentModeID.Caption = MYLanguage.Col_PaymentMode
        GcRSettleAmt.Caption = MYLanguage.Col_SettleAmount
        GcRSettleDate.Caption = MYLanguage.Col_SettlementDate
        GcRSettleID.Caption = MYLanguage.Col_SettleID
        GcRStock.Caption = MYLanguage.Col_StockCode
        GcRRevDate.Caption = MYLanguage.Col_ReversalDate
        GcRFCProceed.Caption = MYLanguage.Col_FCProceed

        ' Each tooltip pairs a title string with a content string through GetSuperTips.
        dtpSettleDate.SuperTip = GetSuperTips(MYLanguage.Stt_SettlementDate, MYLanguage.Stc_SelectSettDate)
        btnListTran.SuperTip = GetSuperTips(MYLanguage.Stt_Browse, MYLanguage.Stc_SelectUnsettleTrn)
        chkSelectAll.SuperTip = GetSuperTips(MYLanguage.Stt_SelectAll, MYLanguage.Stc_SelectAllUnsettled)
        chkBackdated.SuperTip = GetSuperTips(MYLanguage.Stt_SettBackDated, MYLanguage.Stc_SettBackDatedContent)
        btnRefresh.SuperTip = GetSuperTips(MYLanguage.Stt_Refresh, MYLanguage.Stc_RefreshtoFilter)
        btnSaveSett.SuperTip = GetSuperTips(MYLanguage.Stt_SaveSett, MYLanguage.Stc_SaveSettContent)
    End Sub
#End Region

    ''' <summary>
    ''' Wires ClearCMB to both lookups in code, alongside their designer-declared ButtonPressed
    ''' handlers. Those handlers react only to the Ellipsis button and ClearCMB only to Delete, so
    ''' the two never act on the same press.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        'UIText
        ApplyUIText()

        AddHandler cmbBroker.ButtonPressed, AddressOf ClearCMB
        AddHandler cmbStockCode.ButtonPressed, AddressOf ClearCMB


    End Sub


    ''' <summary>
    ''' Runs from the Load handler. It sets the default settlement date and disables select-all
    ''' until a load returns rows. Setting CmbAction to index 0 raises its change handler, which
    ''' puts the control in settle mode.
    ''' </summary>
    Sub Initialize()
        Try
            GridView1.BestFitColumns()

            ' Caches the business date so that the reversal checkbox handler can reuse it without
            ' another service call.
            dtBizDate = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)

            dtpSettleDate.DateTime = dtBizDate

            chkSelectAll.Enabled = False
            btnRefresh.Enabled = False 'For RT Only
            dtpAccDate.Enabled = False 'For RT Only

            bCancel = False

            CmbAction.SelectedIndex = 0

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the broker lookup to the service result and opens its popup, but only when rows come
    ''' back. An empty result leaves the previous list and columns in place.
    ''' </summary>
    Private Sub LoadcmbBroker(ByVal v_sCPCode As String, ByVal v_sTop As String)
        Try

            Dim CPdt As FendarenServiceRef.RS_SDFCP.dsSDFCP.paaAAACounterPartySdfLookUpDataTable
            CPdt = FendarenServiceRef.FendarenServices.SDFCPService.GetCounterPartyforLookUp(v_sCPCode, v_sTop)
            If CPdt.Rows.Count > 0 Then

                cmbBroker.Properties.Columns.Clear()
                ' Display and value members are both qCPCode, so the combo text is the code
                ' itself, and the grid row filter compares that text with each row's qCPCode.
                cmbBroker.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qCPCode", 250, "Counter Party Code"))
                cmbBroker.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CPName", 100, "Counter Party's Name"))
                cmbBroker.Properties.DisplayMember = "qCPCode"
                cmbBroker.Properties.ValueMember = "qCPCode"
                cmbBroker.Properties.DataSource = CPdt

                cmbBroker.ShowPopup()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Works like LoadcmbBroker, but for securities of product type "SBL". The combo text then
    ''' becomes the stock code used by both the grid filter and the reversal query.
    ''' </summary>
    Private Sub LoadcmbStockCode(ByVal v_sStock As String, ByVal v_sTop As String)
        Try

            Dim Stockdt As FendarenServiceRef.RS_SDFTran.dsSDFTran.paaAAASecuritySdfLookUpDataTable

            Stockdt = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityLookUpByProductType(v_sStock, "SBL", v_sTop)
            If Stockdt.Rows.Count > 0 Then

                cmbStockCode.Properties.Columns.Clear()
                cmbStockCode.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qStockCode", 250, "Stock Code"))
                cmbStockCode.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StockName", 100, "Stock's Name"))
                cmbStockCode.Properties.DisplayMember = "qStockCode"
                cmbStockCode.Properties.ValueMember = "qStockCode"
                cmbStockCode.Properties.DataSource = Stockdt

                cmbStockCode.ShowPopup()

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the grid with the reversal view for the chosen settlement date. It exits without a
    ''' query when the date editor holds the default Date value.
    ''' </summary>
    Private Sub LoadSettlementView()
        Try
            If dtpSettleDate.EditValue.Equals(New Date) Then
                Exit Sub
            End If

            Dim ReversalTbl As New FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.v_BoAAASettlementTrnReversalDataTable

            ' An empty stock code box is replaced by "%%" before it is passed to the service. The
            ' broker box is not used here, and its argument is always "%%".
            ReversalTbl = FendarenServiceRef.FendarenServices.RadarPortFolioService.GetSettlementViewbyTrnCode("SBL", dtpSettleDate.DateTime, "ZB", "%%", IIf(cmbStockCode.Text = "", "%%", cmbStockCode.Text))
            ' Adds a client-side Selection column, defaulting to False, that drives the row
            ' highlight, the footer summary and the reversal filter.
            Dim Reversal As New DataColumn("Selection", GetType(System.Boolean))

            Reversal.DefaultValue = False

            ReversalTbl.Columns.Add(Reversal)

            gcUnsettleTran.DataSource = ReversalTbl

            GridViewReversal.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Replaces DT with the unsettled SBL transactions for the settlement date and binds it to the
    ''' grid, which drops any earlier selections and adjustments. It exits without a query when the
    ''' date editor holds the default Date value.
    ''' </summary>
    Private Sub LoadUnsettleTrnIntoGrid()
        Try

            If dtpSettleDate.EditValue.Equals(New Date) Then
                Exit Sub
            End If


            DT = FendarenServiceRef.FendarenServices.TransactionService.GetUnsettleSBLTrn(dtpSettleDate.DateTime)

            Dim chkSelect As New DataColumn("Selection", GetType(System.Boolean))
            chkSelect.DefaultValue = False
            DT.Columns.Add(chkSelect)

            ' Adjustment and SCNetProceed2 exist only on the client. SCNetProceed2 is the amount
            ' actually sent on save, so it must start equal to SCNetProceed.
            Dim Adjustment As New DataColumn("Adjustment", GetType(System.Double))
            DT.Columns.Add(Adjustment)

            Dim SCNetProceed2 As New DataColumn("SCNetProceed2", GetType(System.Double))
            DT.Columns.Add(SCNetProceed2)

            ' Example: a row with SCNetProceed 1000 starts with Adjustment 0 and SCNetProceed2
            ' 1000, so an unadjusted row is settled at its billed amount.
            For i As Integer = 0 To DT.Rows.Count - 1
                DT(i)("Adjustment") = 0
                DT(i)("SCNetProceed2") = DT(i).SCNetProceed
            Next

            gcUnsettleTran.DataSource = DT
            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Serves both the browse and refresh buttons, loading whichever grid matches the current
    ''' action.
    ''' </summary>
    Private Sub btnListTran_Click(sender As Object, e As EventArgs) Handles btnListTran.Click, btnRefresh.Click

        If CmbAction.SelectedIndex = 0 Then
            LoadUnsettleTrnIntoGrid()
            ' Select-all is enabled only when the settle load returned rows, and it is unticked so
            ' the next tick marks every visible row.
            If DT.Rows.Count > 0 Then
                chkSelectAll.Enabled = True 'For RT Only Enable view selection
                chkSelectAll.Checked = False
            End If
        Else
            LoadSettlementView()
        End If
    End Sub

    ''' <summary>
    ''' Writes the checkbox state into the focused row at once, so the highlight and footer summary
    ''' update before the editor closes.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles RepositoryItemCheckEdit1.CheckedChanged
        Dim Index As Integer = GridView1.FocusedRowHandle

        If DT.Rows.Count > 0 Then
            GridView1.SetRowCellValue(Index, "Selection", sender.checked)
        End If
    End Sub

    ''' <summary>
    ''' Validates a changed Adjustment cell against the company setting SBLSettlementTolerance and
    ''' recomputes the amount to settle. Changes to other columns are ignored.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            Dim Index As Integer = GridView1.GetFocusedDataSourceRowIndex
            Dim FieldName As String = e.Column.FieldName
            Select Case FieldName
                Case "Adjustment"
                    Dim dTtlProceed As Double

                    ' The check uses the absolute value, so the tolerance limits adjustments in
                    ' both directions. Example: with a tolerance of 10, an adjustment of -5 passes
                    ' and 15 is rejected and reset to 0.
                    If Math.Abs(GridView1.GetRowCellValue(e.RowHandle, "Adjustment")) > FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("SBLSettlementTolerance") Then
                        MsgBox(MYLanguage.Str_MaxAdjExceedContent & FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("SBLSettlementTolerance"), MsgBoxStyle.Critical, MYLanguage.Str_MaxAdjExceed)
                        GridView1.SetRowCellValue(e.RowHandle, "Adjustment", 0)
                    Else
                        If DT.Rows.Count > 0 Then
                            ' Example: SCNetProceed 1000 plus Adjustment -5 gives SCNetProceed2
                            ' 995, which the save handler sends. The row is read by focused data
                            ' source index and written by the event's row handle.
                            dTtlProceed = CDbl(DT(Index)("Adjustment")) + CDbl(DT(Index)("SCNetProceed"))
                            GridView1.SetRowCellValue(e.RowHandle, "SCNetProceed2", dTtlProceed)
                        End If
                    End If

            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Numbers the row indicator from 1, because row handles start at 0, and removes its image. It
    ''' does nothing while DT is empty.
    ''' </summary>
    Private Sub GridView1_CustomDrawRowIndicator(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles GridView1.CustomDrawRowIndicator
        'This function is for showing the right row count in layout 

        If DT.Rows.Count > 0 Then
            If e.Info.IsRowIndicator Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString()
                e.Info.ImageIndex = -1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Hides a row when the broker or stock code box has text that differs from the row's qCPCode
    ''' or qStockCode. A row whose cell is Nothing stays visible.
    ''' </summary>
    Private Sub GridView1_CustomRowFilter(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowFilterEventArgs) Handles GridView1.CustomRowFilter
        Dim bContinue As Boolean
        'Custom Filter Action
        If cmbBroker.Text <> "" Then
            If GridView1.GetListSourceRowCellValue(e.ListSourceRow, "qCPCode") IsNot Nothing Then

                If GridView1.GetListSourceRowCellValue(e.ListSourceRow, "qCPCode").ToString <> cmbBroker.Text Then
                    e.Visible = False
                    bContinue = True
                End If
            End If
        End If

        If cmbStockCode.Text <> "" Then
            If GridView1.GetListSourceRowCellValue(e.ListSourceRow, "qStockCode") IsNot Nothing Then

                If GridView1.GetListSourceRowCellValue(e.ListSourceRow, "qStockCode").ToString <> cmbStockCode.Text Then
                    e.Visible = False
                    bContinue = True
                End If
            End If
        End If
        ' Handled is set only when the row was hidden, so any other row falls back to the grid's
        ' normal filtering.
        e.Handled = bContinue
    End Sub

    ''' <summary>
    ''' Shared by both views. It sums the summarised field over selected rows only and counts those
    ''' rows into iTtlChecked. Example: selected rows of 100 and 250.5 plus one unselected row give
    ''' a total of 350.5 and a count of 2.
    ''' </summary>
    Private Sub GridView1_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridView1.CustomSummaryCalculate, GridViewReversal.CustomSummaryCalculate

        Try
            'Handling the footer calculation when have a custom group summary
            If (e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Start) Then
                'Operation is started. Initialize a calculation result.
                dCustomSum = 0
                iTtlChecked = 0
            End If
            If ((e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate) AndAlso sender.GetRowCellValue(e.RowHandle, "Selection")) Then
                iTtlChecked = iTtlChecked + 1
                dCustomSum += Convert.ToDecimal(e.FieldValue)
            End If
            If (e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize) Then
                e.TotalValue = dCustomSum
                sender.BestFitColumns()

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the bank account dropdown from the focused row's payment entity and settlement
    ''' currency. The dropdown is a shared editor, so its list always follows the focused row.
    ''' </summary>
    Private Sub GridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        Try
            ' Stops when the view has no rows or nothing is focused, since the lookups below read
            ' cells of the focused row.
            If GridView1.GetRow(0) Is Nothing Or GridView1.GetFocusedRow Is Nothing Then Exit Sub
            If GridView1.GetFocusedRowCellValue("PaymentEntity").ToString <> "" Then

                Dim BankAccDt As New FendarenServiceRef.RS_SDFAccounting.dsSDFAccounting.aaAAABankAccountSdfDataTable
                BankAccDt = FendarenServiceRef.FendarenServices.SDFAccoutingService.GetBankAccountDetails(GridView1.GetFocusedRowCellValue("PaymentEntity"), GridView1.GetFocusedRowCellValue("SettCurrency"))

                gccCmbBankAcc.Items.Clear()
                ' A fixed "DF" entry is always offered first, ahead of the account numbers
                ' returned for the entity.
                gccCmbBankAcc.Items.Add("DF")
                For i As Integer = 0 To BankAccDt.Rows.Count - 1
                    gccCmbBankAcc.Items.Add(BankAccDt(i).qBankAccNo)
                Next
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Colours selected rows yellow and all other rows white in either view.
    ''' </summary>
    Private Sub GridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle, GridViewReversal.RowStyle
        Try
            If sender.GetRowCellValue(e.RowHandle, "Selection") Then
                e.Appearance.BackColor = Color.Yellow
            Else
                e.Appearance.BackColor = Color.White
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Sets Selection on every row the view currently shows, mapping each view row to its DT index,
    ''' so rows hidden by the filter keep their state.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged
        Dim Index As Integer
        Try
            For rc As Integer = 0 To GridView1.RowCount - 1
                Index = GridView1.ViewRowHandleToDataSourceIndex(rc)
                ' CBool of CheckState gives False only for Unchecked; both Checked and
                ' Indeterminate give True.
                DT(Index)("Selection") = CBool(chkSelectAll.CheckState)
            Next
            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' In settle mode it packs the selected rows into strings and settles them with one service
    ''' call. In reversal mode it reverses each selected row with its own call. Both modes reload
    ''' their grid afterwards.
    ''' </summary>
    Private Sub btnSaveSett_Click(sender As Object, e As EventArgs) Handles btnSaveSett.Click
        Dim Result As MsgBoxResult = MsgBoxResult.Ok
        Try
            If CmbAction.SelectedIndex = 0 Then
                iTotal = 0
                ' The array size comes from iTtlChecked, which the footer summary must have
                ' counted before the save runs.
                Dim TrnArr(iTtlChecked) As String

                If iTtlChecked < 1 Then
                    MessageBox.Show(MYLanguage.Str_NoSelectionContent, MYLanguage.Str_NoRecord, MessageBoxButtons.OK)
                    Exit Sub
                End If

                ' A backdated save asks for confirmation with the accounting date. Cancel skips
                ' the save and re-enables the controls.
                If chkBackdated.Checked Then
                    Result = MsgBox(String.Format(MYLanguage.Str_SettleBackDatedCT, dtpAccDate.DateTime.ToShortDateString), MsgBoxStyle.OkCancel, MYLanguage.Str_SettleBackDated)
                End If
                If Result = MsgBoxResult.Ok Then
                    For RowIndex As Integer = 0 To GridView1.RowCount - 1
                        If GridView1.GetRowCellValue(RowIndex, "Selection") Then
                            ' Each entry has the form
                            ' "EventTrxID,SCNetProceed2,Adjustment,BankAccNo,1". For example, a
                            ' row T1 with proceeds 995, adjustment -5 and account ACC1 yields
                            ' "T1,995,-5,ACC1,1".
                            TrnArr(iTotal) = GridView1.GetRowCellValue(RowIndex, "qEventTrxID").ToString & "," & CStr(GridView1.GetRowCellValue(RowIndex, "SCNetProceed2")) & "," & CStr(GridView1.GetRowCellValue(RowIndex, "Adjustment")) & "," & CStr(GridView1.GetRowCellValue(RowIndex, "qBankAccNo")) & ",1"
                            iTotal = iTotal + 1
                        End If
                    Next

                    Dim iTotalUnsettle As Integer = 0
                    Dim iTotalSettle As Integer = 0
                    Dim sMsg As String


                    ' The payment reference and remarks are sent even when they are hidden. The
                    ' two counters passed last are read afterwards to build the result message.
                    FendarenServiceRef.FendarenServices.ProcessingService.UpdateSettlementTrnbyTrnID(TrnArr, chkBackdated.Checked, dtpAccDate.EditValue, "DDT", txtPayRef.Text.ToString, lstRemarks.Text, iTotalSettle, iTotalUnsettle)


                    ' Unticking select-all before the reload raises its handler over the old rows,
                    ' which clears their selection.
                    chkSelectAll.Checked = False
                    ' The not-settled line is shown only when some records did not settle.
                    If iTotalUnsettle = 0 Then
                        sMsg = String.Format(MYLanguage.Str_TotalSettledRecords, iTotalSettle)
                    Else
                        sMsg = String.Format(MYLanguage.Str_TotalSettledRecords, iTotalSettle) & vbCrLf & String.Format(MYLanguage.Str_TotalNotSettledRecords, iTotalUnsettle)
                    End If

                    DevExpress.XtraEditors.XtraMessageBox.Show(sMsg, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LoadUnsettleTrnIntoGrid()

                    ChangeControls(True)
                Else
                    ChangeControls(True)
                    Exit Sub
                End If

            Else

                ' Copies the reversal view's data, filters it to rows whose Selection is True, and
                ' snapshots the result so each selected record is reversed once.
                Dim dtR As DataTable
                If GridViewReversal.DataSource Is Nothing Then Exit Sub
                dtR = GridViewReversal.DataSource.ToTable
                dtR.DefaultView.RowFilter = "Selection = True"

                Dim dtGroup As DataTable = dtR.DefaultView.ToTable

                If dtGroup.Rows.Count < 1 Then
                    MsgBox("No record selected", MsgBoxStyle.Information, "No Record")
                    Exit Sub
                End If

                For iRow As Integer = 0 To dtGroup.Rows.Count - 1
                    ' RevDate comes from the row's reversal checkbox, which writes the business
                    ' date when ticked.
                    FendarenServiceRef.FendarenServices.RadarPortFolioService.SettReverse(dtGroup(iRow)("qSettleID"), Nothing, dtGroup(iRow)("RevDate"), dtGroup(iRow)("qTrnCode"))
                Next

                MsgBox("Reversed " & dtGroup.Rows.Count & " records.", MsgBoxStyle.Information, "Reverse Successfully")

                LoadSettlementView()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Enables or disables the filter inputs and action buttons together. Save calls it with True
    ''' on both the confirmed and cancelled paths.
    ''' </summary>
    Private Sub ChangeControls(ByVal v_bOption As Boolean)
        Try
            dtpSettleDate.Enabled = v_bOption
            cmbBroker.Enabled = v_bOption
            cmbStockCode.Enabled = v_bOption
            chkSelectAll.Enabled = v_bOption
            btnListTran.Enabled = v_bOption
            btnSaveSett.Enabled = v_bOption
            btnRefresh.Enabled = v_bOption
            chkBackdated.Enabled = v_bOption
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reversal mode has no use for the broker filter, select-all, backdating, payment reference or
    ''' remarks, so this toggles those five controls together.
    ''' </summary>
    Private Sub SettlementReversalCtrl(ByVal v_bEnable As Boolean)
        Dim ctrl As Object
        Try
            For Each ctrl In {cmbBroker, chkSelectAll, chkBackdated, txtPayRef, lstRemarks}
                ctrl.Enabled = v_bEnable
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Backdating shows the payment reference and remarks inputs, enables the accounting date,
    ''' resets it to the business date and shows the risk label. Unticking hides and clears them
    ''' again.
    ''' </summary>
    Private Sub chkBackdated_CheckedChanged(sender As Object, e As EventArgs) Handles chkBackdated.CheckedChanged
        Try
            If chkBackdated.Checked = True Then
                LblPayRef.Visible = True
                LblRemarks.Visible = True
                txtPayRef.Visible = True
                lstRemarks.Visible = True
                dtpAccDate.Enabled = True
                dtpAccDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
                LabelSettleRisk.Text = MYLanguage.Lbl_SettleRisk
            Else
                LblPayRef.Visible = False
                LblRemarks.Visible = False
                txtPayRef.Visible = False
                lstRemarks.Visible = False
                dtpAccDate.Enabled = False
                LabelSettleRisk.Text = ""
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The ellipsis button lists all stock codes with an empty second argument.
    ''' </summary>
    Private Sub cmbStockCode_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbStockCode.ButtonPressed

        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then

            LoadcmbStockCode("%%", "")
        End If
    End Sub

    ''' <summary>
    ''' Typed text that is not in the list reloads the lookup filtered by that text, passing "Top"
    ''' as the second argument.
    ''' </summary>
    Private Sub cmbStockCode_ProcessNewValue(sender As Object, e As EventArgs) Handles cmbStockCode.ProcessNewValue
        If cmbStockCode.Text <> "" Then

            LoadcmbStockCode(cmbStockCode.Text.ToString, "Top")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the stock code lookup, applied to brokers.
    ''' </summary>
    Private Sub cmbBroker_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbBroker.ButtonPressed
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then

            LoadcmbBroker("%%", "")
        End If
    End Sub

    Private Sub cmbBroker_ProcessNewValue(sender As Object, e As EventArgs) Handles cmbBroker.ProcessNewValue
        If cmbBroker.Text <> "" Then

            LoadcmbBroker(cmbBroker.Text.ToString, "Top")
        End If
    End Sub

    ''' <summary>
    ''' The delete button empties the lookup, which removes its condition from the grid row filter.
    ''' </summary>
    Private Sub ClearCMB(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
            sender.editvalue = ""
        End If
    End Sub

    ''' <summary>
    ''' Handles an edit to a row's settlement date. A date before the trade date is rejected and
    ''' restored. Any other date needs confirmation, is saved through the service, and then triggers
    ''' a full reload that drops current selections.
    ''' </summary>
    Private Sub RepositoryItemDateEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles RepositoryItemDateEdit1.EditValueChanged
        Try

            Dim dr As DataRow = GridView1.GetFocusedDataRow
            If CDate(sender.editvalue) < CDate(dr("TradeDate")) Then
                MsgBox(MYLanguage.Str_DateAfterTradeDate, MsgBoxStyle.Critical, MYLanguage.Str_InvalidDate)
                GridView1.SetFocusedRowCellValue(gccPayDate, dr("PayDate"))
                Exit Sub
            End If
            ' Answering No puts back the row's stored PayDate, so the grid never shows an unsaved
            ' date.
            If MsgBox(MYLanguage.Str_ChangeSettDateContent & CDate(sender.editvalue), MsgBoxStyle.YesNo, MYLanguage.Str_ChangeSettDate) = MsgBoxResult.Yes Then

                FendarenServiceRef.FendarenServices.RadarPortFolioService.UpdateTranPayDate(dr("qEventTrxID").ToString, sender.editvalue)

                MsgBox(MYLanguage.Str_Done, MsgBoxStyle.Information, MYLanguage.Str_DateChanged)

                LoadUnsettleTrnIntoGrid()
            Else
                GridView1.SetFocusedRowCellValue(gccPayDate, dr("PayDate"))
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs Initialize once when the control loads.
    ''' </summary>
    Private Sub UcRPSimpleSettlement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Initialize()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Marks spin actions as handled so that spinning does not change the adjustment value.
    ''' </summary>
    Private Sub RepositoryItemCalcEdit1_Spin(sender As Object, e As DevExpress.XtraEditors.Controls.SpinEventArgs) Handles RepositoryItemCalcEdit1.Spin
        Try

            e.Handled = True
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Switching action clears the grid, swaps its main view and the save button's caption and
    ''' image, and unticks backdating so the backdated inputs hide. The user must browse again to
    ''' load data.
    ''' </summary>
    Private Sub CmbAction_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbAction.SelectedValueChanged
        gcUnsettleTran.DataSource = Nothing

        If CmbAction.SelectedIndex = 0 Then
            gcUnsettleTran.MainView = GridView1
            btnSaveSett.Text = MYLanguage.Btn_Save
            btnSaveSett.Image = My.Resources.Fendaren_Save

            chkBackdated.Checked = False
            SettlementReversalCtrl(True)
        Else
            gcUnsettleTran.MainView = GridViewReversal
            btnSaveSett.Text = MYLanguage.Btn_ReverseS
            btnSaveSett.Image = My.Resources.Fendaren_Reverse

            chkBackdated.Checked = False
            SettlementReversalCtrl(False)
        End If
    End Sub


    ''' <summary>
    ''' Writes the reversal date for the focused row: the business date when ticked, and the fixed
    ''' date shown when unticked. The save handler passes this value to SettReverse.
    ''' </summary>
    Private Sub ChkSelectReverse_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSelectReverse.CheckedChanged
        'For radar revamp
        Try
            If sender.Checked = True Then
                GridViewReversal.SetFocusedRowCellValue("RevDate", dtBizDate)
            Else
                GridViewReversal.SetFocusedRowCellValue("RevDate", CDate("1-Jan-3000"))
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub
End Class
