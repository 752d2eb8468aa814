' A user control for listing a fund's P2P note holdings. The user ticks rows, adjusts the
' calculated profit and service fee figures, and sends the ticked rows to the processing service
' as coupon (BI) or maturity (BM) transactions. A search fetches the holdings into DTMst, adds the
' client-side columns that the other handlers rely on, and binds the table to the grid. The
' selection, posting date and edit handlers all write into DTMst, and both processing handlers
' read from it. The three lookup combos load their lists only when asked, through LoadCmbCtrl.
' After processing, or after a saved transaction dialog, the search runs again to refresh the
' grid.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports FendarenServiceRef.RS_RadarBond.DsProBndBo
Imports FendarenServiceRef.RS_UtilityService.dsSDFGeneral
Imports DevExpress.XtraGrid
Imports System.Data
Imports FendarenServiceRef.RS_UtilityService
Imports DevExpress.XtraSplashScreen


Public Class UcRPP2PNotesTran
    ''' <summary>
    ''' Both dates are read once, when the control is built. dtBizDate seeds the posting date picker
    ''' in Init, and dtCycleDate is compared with the working day in the master ID lookup filter.
    ''' </summary>
    Private dtBizDate As DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private dtCycleDate As DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)
    Private iCycle As Integer = 0
    ''' <summary>
    ''' Each search replaces this table outright. Handlers write into it by data-source index, which
    ''' is mapped from grid row handles.
    ''' </summary>
    Private DTMst As pBoAAAPositionMstHstSelectP2PHoldingNStaticDataTable = New pBoAAAPositionMstHstSelectP2PHoldingNStaticDataTable

    Sub New()

        InitializeComponent()

        ' ApplyUI ends by calling Init, so after construction the picker holds the business date
        ' and all three combos are empty.
        ApplyUI()
        ' The same pair of handlers serves all three combos; LoadCmbCtrl tells them apart by the
        ' control's Name.
        AddHandler Me.cmbFundCode.ProcessNewValue, AddressOf Me.comboControl_ProcessNewValue
        AddHandler Me.cmbFundCode.ButtonPressed, AddressOf Me.comboControl_ButtonPressed

        AddHandler Me.cmbStockCode.ButtonPressed, AddressOf Me.comboControl_ButtonPressed
        AddHandler Me.cmbStockCode.ProcessNewValue, AddressOf Me.comboControl_ProcessNewValue

        AddHandler Me.cmbRMO.ButtonPressed, AddressOf Me.comboControl_ButtonPressed
        AddHandler Me.cmbRMO.ProcessNewValue, AddressOf Me.comboControl_ProcessNewValue

    End Sub

    Private Sub ApplyUI()
        GvColLoanCode.Caption = "Loan Code"

        GvColSelect.Caption = "Select"
        GvColMasterID.Caption = "Master ID"
        GvColFundCode.Caption = "Fund Code"
        GvColTrusteeOrArranger.Caption = "RMO"
        GvColLoanCode.Caption = "Loan Code"
        GvColStockName.Caption = "Loan Name"
        GvColUFV.Caption = "Units"
        GvColCostSC.Caption = "Investment Amount"
        GvColTerm.Caption = "Term"
        GvColDisburseDate.Caption = "Disbursement Date"
        GvColMaturityDate.Caption = "Maturity Date"
        GvColGrossInterestpa.Caption = "Gross Interest p.a."
        GvColNetInterestpa.Caption = "Net Interest p.a."
        GvColGrossTotalPaidProfit.Caption = "Gross Profit (Received)"
        GvColNetTotalPaidProfit.Caption = "Net Profit (Received)"
        GvColTotalServiceFee.Caption = "Service Fee (Received)"
        GvColGrossCalcProfit.Caption = "Gross Profit"
        GvColNetCalcProfit.Caption = "Net Profit"
        GvColCalcServiceFee.Caption = "Service Fee"
        GvColPostingDate.Caption = "Posting Date"


        Me.lblAccountingDate.Text = "Posting Date: "
        Me.lblFundCode.Text = MYLanguage.Lbl_FundCode
        Me.lblStockCode.Text = MYLanguage.Lbl_StockCode
        Me.lblRMO.Text = "Registered Market Operator: "

        Me.chkSelectAll.Text = MYLanguage.Str_SelectAll

        Me.btnTransaction.Text = "Transaction"
        Me.btnExport.Text = "Export to Excel"
        Me.btnProcessBI.Text = "Process Coupon"
        Me.btnProcessBM.Text = "Process Maturity"

        Me.cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        Me.cmbStockCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        Me.dtpAccountingDate.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_AccountDate, MYLanguage.Stc_AccountDate)
        Me.cmbRMO.SuperTip = ModClientUtility.GetSuperTips("Registered Market Operator", "Please Select Registered Market Operator")

        Me.chkSelectAll.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SelectAll, "Check to select all")

        Init()
    End Sub

    Private Sub Init()
        Me.dtpAccountingDate.DateTime = dtBizDate

        Me.chkSelectAll.Enabled = False


        Me.cmbStockCode.SetMyValue("")
        Me.cmbFundCode.SetMyValue("")
        Me.cmbRMO.SetMyValue("")

        Me.GridViewTran.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Picks the lookup source from the control's Name. v_skey, when given, is the typed text
    ''' passed on as the search key. A name with no matching case loads nothing.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Dim lookupproperties As RepositoryItemLookUpEdit = v_ObjCtrl.Properties
        Dim qCode As String
        Dim qnames As String
        Dim qwidth As String
        Dim dsX As New GeneralLookUpDataTable

        Try
            Select Case v_ObjCtrl.Name
                Case "cmbInvType"
                    ModClientUtility.QuickCMBLoad("INVESTMENTTYPE", v_ObjCtrl, v_skey, "", Nothing, Nothing, Nothing, 0, 0)
                Case "cmbFundCode"
                    ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCtrl, v_skey, "", Nothing, Nothing, Nothing, 0, 0)
                Case "cmbStockCode"
                    ' Limits the list to active securities whose product type is BND and whose
                    ' asset class is P2P.
                    ModClientUtility.QuickCMBLoad("BNDSECURITYPDF", v_ObjCtrl, v_skey, "qProductType = 'BND' and qAssetClass='P2P' and Inactive =0", Nothing, Nothing, Nothing, 0, 0)
                Case "cmbRMO"
                    ' These three pipe-separated lists line up position by position: the field,
                    ' its column header and its width.
                    qCode = "qCPCode|CPName"
                    qnames = "Counter Party Code|Counter Party Name"
                    qwidth = "100|250"

                    ' Only active counterparties in the RMO group are offered.
                    dsX = FendarenServiceRef.FendarenServices.UtilityService.GetLookUpData(qCode, "aaAAACounterPartySdf", v_skey, "Inactive =0 And qCPGroup in ('RMO')", Nothing, Nothing)
                    ModClientUtility.SetCMB(v_ObjCtrl, dsX, qCode, qnames, qwidth, 0, 0)

                Case "cmbMasterID"
                    ' HistoryDate is the working day for the picked posting date. When that
                    ' working day equals dtCycleDate, 01-JAN-3000 is used instead. The date is
                    ' turned into text by implicit conversion inside the quoted filter, and the
                    ' list is also limited to the chosen fund and stock.
                    ModClientUtility.QuickCMBLoad("MASTERID", v_ObjCtrl, v_skey, "HistoryDate ='" & IIf(FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(Me.dtpAccountingDate.DateTime, 0, "MY") = dtCycleDate, CDate("01-JAN-3000"), FendarenServiceRef.FendarenServices.UtilityService.GetWorkDay(Me.dtpAccountingDate.DateTime, 0, "MY")) & "' AND qFundCode ='" & Me.cmbFundCode.EditValue & "' AND qStockCode ='" & Me.cmbStockCode.EditValue & "'", "qMasterID|PurchaseDate|UnitFaceValue", "Master ID|Purchase Date|Unit", "250|100|100", 0, 0)

            End Select
        Catch ex As Exception
            ' The exception policy decides the outcome. The error leaves the handler only when the
            ' policy asks for a rethrow, and Throw keeps the original stack.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    Private Sub comboControl_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the ellipsis button reloads the list; other buttons show whatever list was
            ' loaded last.
            If e.Button.Kind = ButtonPredefines.Ellipsis Then

                ' sender arrives untyped, so passing it as a LookUpEdit and calling showpopup both
                ' rely on late binding. A sender of another type fails at run time and ends up in
                ' the catch.
                LoadCmbCtrl(sender)
                sender.showpopup()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        Try
            ' The typed text becomes the lookup key. Empty text skips the reload.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnTransaction_Click(sender As Object, e As EventArgs) Handles btnTransaction.Click
        Try
            ' Using disposes the dialog, but only after bSave has been read.
            Using objdlg As New FormRPP2PNotesTran

            objdlg.ShowDialog()

            If objdlg.bSave = True Then
                ' The grid is refreshed only when a fund is chosen.
                If Me.cmbFundCode.EditValue <> "" Then
                    btnSearch_Click(Nothing, Nothing)
                End If
            End If
            End Using
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Rows go out with the qTrnCode that the search set, BI, because maturity processing changes
    ''' only its own copy and never DTMst.
    ''' </summary>
    Private Sub ProcessCoupon(sender As Object, e As EventArgs) Handles btnProcessBI.Click

        Dim smessage As String = ""
        Dim scontent As String = ""
        Dim serror As String = ""

        Dim DT As New DataTable
        Dim DTDeltaRow() As DataRow

        Try


            If MessageBox.Show("Are you sure you want to process P2P coupon(s)?.", "Process Coupon", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then

                Dim checkcolumn As String = "chkSelect"
                ' The chkSelect column is added by the search. If it is missing, nothing has been
                ' searched, so there is nothing to select.
                If Not Me.DTMst.Columns.Contains(checkcolumn) Then
                    MessageBox.Show("No P2P Selected", "No Selection", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    ' The filter text becomes "chkSelect=True". CopyToDataTable throws on an empty
                    ' array, so the Clone branch supplies an empty table with the same schema, and
                    ' the row count check below then reports that nothing was selected.
                    DTDeltaRow = CType(Me.DTMst, DataTable).Select(checkcolumn & "=" & True)
                    If DTDeltaRow.Length > 0 Then
                        DT = DTDeltaRow.CopyToDataTable
                    Else
                        DT = Me.DTMst.Clone
                    End If

                End If


                If Not DT Is Nothing Then

                    ' The copy sent to the service carries this name rather than DTMst's.
                    DT.TableName = "DTF"
                    If DT.Rows.Count > 0 Then
                        Call FendarenServiceRef.FendarenServices.ProcessingService.ProcessP2PTransaction(DT, smessage, scontent, serror)

                        ' Shows smessage as it stands after the service call.
                        XtraMessageBox.Show(smessage, MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' The search rebuilds DTMst from the server. This clears every tick and
                        ' edited figure and sets PostingDate to the picker's current date.
                        btnSearch_Click(Nothing, Nothing)
                    Else
                        MessageBox.Show("No P2P Selected", "No Selection", MessageBoxButtons.OK, MessageBoxIcon.Information)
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
    ''' Selects rows exactly as ProcessCoupon does, then marks the copied rows as maturity
    ''' transactions before sending them.
    ''' </summary>
    Private Sub ProcessMaturity(sender As Object, e As EventArgs) Handles btnProcessBM.Click

        Try


            If MessageBox.Show("Are you sure you want to process P2P maturity?.", "Process Maturity", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then

                Dim smessage As String = ""
                Dim scontent As String = ""
                Dim serror As String = ""

                Dim DT As New DataTable
                Dim DTDeltaRow() As DataRow

                Dim checkcolumn As String = "chkSelect"
                If Not Me.DTMst.Columns.Contains(checkcolumn) Then
                    MessageBox.Show("No P2P Selected", "No Selection", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    DTDeltaRow = CType(Me.DTMst, DataTable).Select(checkcolumn & "=" & True)
                    If DTDeltaRow.Length > 0 Then
                        DT = DTDeltaRow.CopyToDataTable
                    Else
                        DT = Me.DTMst.Clone
                    End If

                End If


                If Not DT Is Nothing Then

                    DT.TableName = "DTF"
                    If DT.Rows.Count > 0 Then

                        ' Only the copy is marked BM, so DTMst rows stay BI for any later coupon
                        ' run.
                        For i = 0 To DT.Rows.Count - 1
                            DT.Rows(i)("qTrnCode") = "BM"
                        Next i

                        Call FendarenServiceRef.FendarenServices.ProcessingService.ProcessP2PTransaction(DT, smessage, scontent, serror)

                        XtraMessageBox.Show(smessage, MYLanguage.Str_Completed, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        btnSearch_Click(Nothing, Nothing)
                    Else
                        MessageBox.Show("No P2P Selected", "No Selection", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If

            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
            ' Once the policy has handled an error without a rethrow, the grid is still refreshed.
            ' This call sits outside any try, so a failure inside the search escapes the handler.
            btnSearch_Click(Nothing, Nothing)

        End Try


    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnSearch.Click

        ' The fund code is passed as it stands. An empty stock or RMO becomes Nothing, so that
        ' criterion is not sent.
        DTMst = FendarenServiceRef.FendarenServices.RadarBondService.GetP2PHoldingNStatic(Me.cmbFundCode.EditValue, Nothing, 1, IIf(Me.cmbStockCode.EditValue = "", Nothing, Me.cmbStockCode.EditValue), Nothing, IIf(Me.cmbRMO.EditValue = "", Nothing, Me.cmbRMO.EditValue), 0, MdlGlobalVariable.g_CurrentCompanyID)

        ' When a column with a DefaultValue is added, the rows already in the table take that
        ' value. Every fetched row therefore starts unticked, with an empty Upload, Status A, code
        ' BI and the picker's date.
        Dim colchk As New DataColumn("chkSelect", GetType(Boolean))
        colchk.DefaultValue = False
        DTMst.Columns.Add(colchk)

        Dim coluploaded As New DataColumn("Upload", GetType(String))
        coluploaded.DefaultValue = ""
        DTMst.Columns.Add(coluploaded)

        Dim colstatus As New DataColumn("Status", GetType(String))
        colstatus.DefaultValue = "A"
        DTMst.Columns.Add(colstatus)

        Dim coltrncode As New DataColumn("qTrnCode", GetType(String))
        ' BI is the coupon code; ProcessMaturity overrides it with BM on its copy.
        coltrncode.DefaultValue = "BI"
        DTMst.Columns.Add(coltrncode)

        Dim colpost As New DataColumn("PostingDate", GetType(DateTime))
        ' This captures the picker's date at search time. Later changes to the picker reach the
        ' rows through dtpPlaceAccDate_EditValueChanged.
        colpost.DefaultValue = Me.dtpAccountingDate.DateTime
        DTMst.Columns.Add(colpost)


        ' The three edit columns have no default and stay null until the loop below seeds them.
        Dim colgrosscalcprofitedit As New DataColumn("GrossCalcProfitEdit", GetType(Double))
        DTMst.Columns.Add(colgrosscalcprofitedit)


        Dim colnetcalcprofitedit As New DataColumn("NetCalcProfitEdit", GetType(Double))
        DTMst.Columns.Add(colnetcalcprofitedit)

        Dim colcalcservicefeeedit As New DataColumn("CalcServiceFeeEdit", GetType(Double))
        DTMst.Columns.Add(colcalcservicefeeedit)


        Me.GridMst.DataSource = DTMst

        ' On an empty result the grid shows the empty table, and chkSelectAll keeps whatever
        ' enabled state earlier searches left it in.
        If DTMst.Rows.Count = 0 Then

            MessageBox.Show(MYLanguage.Str_RecordNotFound, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Else

            chkSelectAll.Enabled = True
            ' A fresh result always starts with select-all cleared, matching the False default of
            ' chkSelect.
            chkSelectAll.Checked = False

            Dim idx As Int32
            For i As Int32 = 0 To DTMst.Rows.Count - 1
                idx = i

                ' The edit columns start empty. Each row is seeded from the server's calculated
                ' figures, so an untouched row posts the server values. Every row in the table
                ' is seeded, whether or not the view currently shows it.
                DTMst(idx)("GrossCalcProfitEdit") = DTMst(idx)("GrossCalcProfit")
                DTMst(idx)("NetCalcProfitEdit") = DTMst(idx)("NetCalcProfit")
                DTMst(idx)("CalcServiceFeeEdit") = DTMst(idx)("CalcServiceFee")


            Next
        End If
        GridViewTran.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Walks the view's rows, not the table's, and maps each one to its data-source index. Rows
    ''' hidden by a grid filter keep their tick. CheckState Unchecked (0) maps to False and Checked
    ''' (1) to True.
    ''' </summary>
    Private Overloads Sub chkSelectAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged
        Dim idx As Int32
        Try

            For i As Int32 = 0 To GridViewTran.RowCount - 1
                idx = Me.GridViewTran.ViewRowHandleToDataSourceIndex(i)
                DTMst(idx)("chkSelect") = CBool(Me.chkSelectAll.CheckState)
            Next
            GridViewTran.BestFitColumns()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Like select-all, this updates only rows the view currently shows. Filtered-out rows keep the
    ''' earlier posting date.
    ''' </summary>
    Private Overloads Sub dtpPlaceAccDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpAccountingDate.EditValueChanged
        Dim idx As Int32
        Try
            For i As Int32 = 0 To GridViewTran.RowCount - 1
                idx = Me.GridViewTran.ViewRowHandleToDataSourceIndex(i)
                DTMst(idx)("PostingDate") = Me.dtpAccountingDate.DateTime
            Next

            If DTMst.Rows.Count > 0 Then
                GridViewTran.BestFitColumns()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Editing the gross figure recomputes net as gross times (1 - ServiceFeeRate), rounded to 2
    ''' places, and then sets the fee to gross minus net. For example, gross 100 at rate 0.2 gives
    ''' net 80 and fee 20. Editing net alone sets the fee to gross minus the new net; with gross 100
    ''' and net 85, the fee is 15.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewTran.CellValueChanged
        Try
            Dim grossprofit As Double

            Dim servicefee As Double
            ' Values are read from the focused row's data-source index but written through
            ' e.RowHandle. These point to the same row when the edit comes from the focused cell.
            Dim idx As Int32 = Me.GridViewTran.GetFocusedDataSourceRowIndex
            Dim fld As String = e.Column.FieldName

            If fld = "GrossCalcProfitEdit" OrElse fld = "NetCalcProfitEdit" Then
                Dim dt As DataTable = CType(DTMst, DataTable)
                If dt.Rows.Count > 0 Then


                    If e.Column.FieldName = "GrossCalcProfitEdit" Then
                        grossprofit = Math.Round(CDbl(DTMst(idx)("GrossCalcProfitEdit")) * (1 - CDbl(DTMst(idx)("ServiceFeeRate"))), 2)
                        GridViewTran.SetRowCellValue(e.RowHandle, "NetCalcProfitEdit", grossprofit)
                    End If

                    ' The fee is not rounded. It takes the edited net value when net was typed in
                    ' directly.
                    servicefee = CDbl(DTMst(idx)("GrossCalcProfitEdit")) - CDbl(DTMst(idx)("NetCalcProfitEdit"))
                    GridViewTran.SetRowCellValue(e.RowHandle, "CalcServiceFeeEdit", servicefee)

                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub



    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try
            Dim saveDlg As New SaveFileDialog With {
        .Filter = "Excel Files|*.xlsx",
        .Title = "Export to Excel",
        .FileName = "P2P.xlsx"
    }

            If saveDlg.ShowDialog() = DialogResult.OK Then


                ' For the file, the selection column is hidden and Fund Code is shown as the third
                ' visible column.
                GvColSelect.Visible = False
                GvColFundCode.Visible = True
                GvColFundCode.VisibleIndex = 2

                Try
                    ' ExportToXlsx writes the view as it is displayed, so only the visible columns
                    ' and rows reach the file.
                    GridViewTran.ExportToXlsx(saveDlg.FileName)
                Finally
                    ' Finally restores the on-screen layout even if the export fails. Fund Code
                    ' always ends up hidden, whatever its state was before.
                    GvColSelect.Visible = True
                    GvColFundCode.Visible = False
                End Try

                XtraMessageBox.Show("Export successful!", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
