' Shows a grid where the current user approves or rejects pending transactions for the asset class
' picked in CmbCAClass, on the business date in DtBizDate. Load reads a company setting and calls
' Initial, which sets up the controls and calls SetColumn. Changing the class or date runs
' RefreshTransaction, which picks one loader by combo index, binds its table to GridTran and
' refreshes the limit labels. Each loader adds DealID, AppStatus and Approved so the shared grid
' columns and both button handlers read every class by the same names. Grid selection drives
' RefreshLimit, and BtnApprove reads its labels before saving approval records through the
' services and reloading with Initial(False).
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports FendarenServiceRef
Imports ObreRo.UcRUPProcUnitPricing
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base

Public Class UcRPTranApproval

    ''' <summary>
    ''' True only when the company setting GlobalID equals "SL". The Load handler sets it, and
    ''' RefreshLimit reads it to choose between the fixed "SL"/"ST" limit display and
    ''' RefreshLimit_Standard.
    ''' </summary>
    Private bSylero As Boolean = False
    ''' <summary>
    ''' Combo indexes kept as strings. Initial parses each one with Int32.Parse and passes it to
    ''' InvIndex.Add, but only on the KB path when the control is not opened from "FundExpPay".
    ''' Index 7 is also the index that selects LoadFundExpenses.
    ''' </summary>
    Private arInvIndex As String() = {"7"}
    ''' <summary>
    ''' Built over CmbCAClass in Initial, and only on that KB path, so it stays Nothing for other
    ''' companies.
    ''' </summary>
    Private InvIndex As UcRUPProcUnitPricing.MyInvisibleIndexes
    ''' <summary>
    ''' Shared across all instances, so a caller can set it through RunFrom before any instance
    ''' loads. Initial(True) acts on "FundExpPay" and then clears it, so later instances start
    ''' normally.
    ''' </summary>
    Shared m_RunFrom As String = ""

    ''' <summary>
    ''' Must be called before the control's Load event to have any effect, because only
    ''' Initial(True) reads m_RunFrom.
    ''' </summary>
    Public Shared Sub RunFrom(ByVal v_RunFrom As String)
        Try
            m_RunFrom = v_RunFrom
        Catch ex As Exception
            ' HandleException applies the named policy and returns whether the exception should be
            ' rethrown. When it returns False, the exception is swallowed and the method ends
            ' normally. Every Try block in this class follows this pattern.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Applies captions and tooltips from MYLanguage once, at construction. SetColumn later
    ''' overwrites several of these captions (approval status, deal ID, stock code and name,
    ''' proceed) depending on the selected class index.
    ''' </summary>
    Private Sub ApplyUIText()
        GvColAppStatus.Caption = MYLanguage.Col_ApprovalStatus
        GvColDealID.Caption = MYLanguage.Col_DealID
        GvColCompanyID.Caption = MYLanguage.Col_CompanyID
        GvColTrnCode.Caption = MYLanguage.Col_TranCode
        GvColFundCode.Caption = MYLanguage.Col_FundCode
        GvColStockCode.Caption = MYLanguage.Col_StockCode
        GvColStockName.Caption = MYLanguage.Col_StockName
        GvColOrderQty.Caption = MYLanguage.Col_OrderUnit
        GvColOrderPrice.Caption = MYLanguage.Col_Price
        GvColProceed.Caption = MYLanguage.Col_NetProceed
        GvColCPCode.Caption = MYLanguage.Col_CounterParty
        GvColDealer.Caption = MYLanguage.Col_Dealer
        GvColApproved.Caption = MYLanguage.Col_Approved
        GvColRemark.Caption = MYLanguage.Col_Remarks
        GvColTradeDate.Caption = MYLanguage.Col_TradeDate
        GvColUploaded.Caption = MYLanguage.Col_Status
        GvColFundName.Caption = MYLanguage.Col_FundName
        GvColAgentCode.Caption = MYLanguage.Col_Agent
        GvColAgentName.Caption = MYLanguage.Stt_AgentName

        LblBizDate.Text = MYLanguage.Lbl_BusinessDate
        LblCategories.Text = MYLanguage.Lbl_Category

        BtnApprove.Text = MYLanguage.Btn_Approve
        BtnReject.Text = MYLanguage.Btn_Reject
        BtnDelegate.Text = MYLanguage.Btn_DelegateLimit
        BtnApprovedTran.Text = MYLanguage.Btn_ApprovedTransaction

        BtnApprove.SuperTip = GetSuperTips(MYLanguage.Stt_Approve, MYLanguage.Stc_ApproveTransaction)
        BtnReject.SuperTip = GetSuperTips(MYLanguage.Stt_Reject, MYLanguage.Stc_RejectTransaction)
        BtnApprovedTran.SuperTip = GetSuperTips(MYLanguage.Stt_ApprovedTransaction, MYLanguage.Stc_ApprovedTransaction)
        BtnDelegate.SuperTip = GetSuperTips(MYLanguage.Stt_Delegate, MYLanguage.Stc_DelegateLimit)

        DtBizDate.SuperTip = GetSuperTips(MYLanguage.Stt_BusinessDate, MYLanguage.Stc_BusinessDate)
        CmbCAClass.SuperTip = GetSuperTips(MYLanguage.Stt_ComplianceAssetClass, MYLanguage.Stc_AssetClass)
    End Sub

    ''' <summary>
    ''' ApplyUIText runs after InitializeComponent because it sets properties on the controls the
    ''' designer creates.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            ApplyUIText()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' bSylero must be set before Initial, because Initial calls RefreshLimit, which branches on
    ''' it.
    ''' </summary>
    Private Sub UcRPTranApproval_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The setting is compared exactly with "SL", and any other value takes the standard
            ' limit path.
            If FendarenServices.UtilityService.GetCompanySetting("GlobalID") = "SL" Then
                bSylero = True
            Else
                bSylero = False
            End If

            ' True makes Initial reset the class and the date, rather than only reloading the
            ' grid.
            Initial(True)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The active filter is cleared first because LoadUTFTrn and LoadFundExpenses bind without
    ''' setting a filter. Without this line they would keep the "Approved = False" filter left by
    ''' another class's loader.
    ''' </summary>
    Private Sub CmbProductType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCAClass.SelectedIndexChanged
        Try
            GridViewTran.ActiveFilterString = Nothing
            ' The column layout is set before the reload so it matches the table that the loader
            ' binds.
            SetColumn()
            RefreshTransaction()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Every loader queries by DtBizDate, so a date change reloads the grid for the current class.
    ''' </summary>
    Private Sub DtBizDate_EditValueChanged(sender As Object, e As EventArgs) Handles DtBizDate.EditValueChanged
        Try
            RefreshTransaction()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnDelegate_Click(sender As Object, e As EventArgs) Handles BtnDelegate.Click
        Try
            ' Modal. RefreshLimit runs after the dialog closes, so the limit labels are
            ' recalculated from the service afterwards.
            Dim fm As New FormLimitDelegateLimitList
            fm.ShowDialog()
            RefreshLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Validates the selection, then saves by class index. Index 6 approves each journal by ID,
    ''' index 7 saves fund-expense payment actions plus approval records, and every other index
    ''' checks the limit labels and writes approval records. Each path that saves ends with
    ''' Initial(False) to reload the grid.
    ''' </summary>
    Private Sub BtnApprove_Click(sender As Object, e As EventArgs) Handles BtnApprove.Click
        Try

            ' Row handles of the selected rows. Negative handles belong to DevExpress group rows
            ' and are skipped where the loops test for them.
            Dim arrTrx As Int32() = GridViewTran.GetSelectedRows
            'if none transaction is checked
            If arrTrx.Count <= 0 Then
                MessageBox.Show(MYLanguage.Str_NoCheckedTrade, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' If any selected row was keyed in by the current user, the whole approval is stopped
            ' before any class-specific check runs.
            For Each _Index As Integer In arrTrx
                If _Index < 0 Then Continue For
                Dim _strDealerKeyInBy As String = GridViewTran.GetRowCellValue(_Index, "DealerKeyInBy").ToString
                If _strDealerKeyInBy = SecurityManager.CurrentUser.U_ID Then

                    MessageBox.Show("Dealer ID must be different with Approver ID", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

                End If
            Next

            ' Branches on the combo index, not its text. These indexes match the ones
            ' RefreshTransaction uses to pick a loader.
            Dim v_CAClass As Integer = CmbCAClass.SelectedIndex
            Select Case v_CAClass
                Case 6
                    ' LoadMJTrn marks a journal Approved unless its ApprovalStatus is "P", so
                    ' selecting an already processed journal stops the approval.
                    For Each _Index As Int32 In arrTrx
                        If CBool(GridViewTran.GetRowCellValue(_Index, "Approved")) Then
                            MessageBox.Show(MYLanguage.Str_SelectionContainsApprovedTrade, MYLanguage.Str_InvalidSelection, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Next

                    If MessageBox.Show(MYLanguage.Str_ConfirmApproveSelectedTransaction, MYLanguage.Str_Confirm, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        For Each _Index As Int32 In arrTrx
                            If _Index > -1 Then
                                ' DealID holds JournalID on this path (see LoadMJTrn). Each
                                ' journal is approved by its own call, and no approval table
                                ' records are written here.
                                FendarenServices.AccountingService.ApproveByJournalID(GridViewTran.GetRowCellValue(_Index, "DealID").ToString)
                            End If
                        Next
                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Initial(False)
                    End If

                Case 7
                    ' Cash check. For each selected row, Proceed is summed over all selected rows
                    ' with the same qFundCode and PayCurrency, the row itself included, and the
                    ' sum is compared with that row's CashAvailable. Example: two selected rows of
                    ' one fund and currency at 600 and 500, each showing CashAvailable 1,000, give
                    ' 1,100 > 1,000. If either row is "Pending Upload", the warning appears.
                    Dim bExceedCashAvailable As Boolean = False
                    Dim dAmountLocalCcy As Double = 0.0

                    For Each _Index As Int32 In arrTrx
                        ' The sum is reset for each outer row, so each row is judged against its
                        ' own group total.
                        dAmountLocalCcy = 0
                        For Each _SubIndex As Int32 In arrTrx
                            If (GridViewTran.GetRowCellValue(_Index, "qFundCode") = GridViewTran.GetRowCellValue(_SubIndex, "qFundCode") And GridViewTran.GetRowCellValue(_Index, "PayCurrency") = GridViewTran.GetRowCellValue(_SubIndex, "PayCurrency")) Then
                                dAmountLocalCcy = dAmountLocalCcy + CDbl(GridViewTran.GetRowCellValue(_SubIndex, "Proceed"))
                            End If
                        Next

                        ' Only rows shown as "Pending Upload" are tested, so "Pending Cancel" rows
                        ' do not raise the warning here.
                        If (dAmountLocalCcy > (CDbl(GridViewTran.GetRowCellValue(_Index, "CashAvailable"))) And GridViewTran.GetRowCellValue(_Index, "AppStatus") = "Pending Upload") Then
                            bExceedCashAvailable = True
                        End If
                    Next

                    If bExceedCashAvailable Then
                        ' The warning only asks. Answering Yes goes on to the normal confirmation,
                        ' and anything else stops.
                        If MessageBox.Show("Cash Available insufficient for one or more expenses. Continue process?", "Insufficient", MessageBoxButtons.YesNo, MessageBoxIcon.Information) <> DialogResult.Yes Then Exit Sub
                    End If

                    If MessageBox.Show(MYLanguage.Str_ConfirmApproveSelectedTransaction, MYLanguage.Str_Confirm, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ' Two tables are filled in the same loop: approval records for
                        ' SDFComplianceService, and a qPaymentID/Action table for the payment
                        ' save.
                        Dim v_tblApprovalTrn As RS_SDFCompliance.DsProRskMo.FoAAAApprovalTrnDataTable = New RS_SDFCompliance.DsProRskMo.FoAAAApprovalTrnDataTable

                        Dim v_DT As DataTable = New DataTable("v_DT")
                        Dim colPaymentID As DataColumn = New DataColumn("qPaymentID", GetType(String))
                        v_DT.Columns.Add(colPaymentID)
                        Dim colAction As DataColumn = New DataColumn("Action", GetType(String))
                        v_DT.Columns.Add(colAction)

                        For Each pIndex As Int32 In arrTrx
                            If pIndex > -1 Then
                                Dim v_approvalTrnRow = v_tblApprovalTrn.NewFoAAAApprovalTrnRow
                                ' A fresh run number from GetFendarenRunNo("APR") is fetched per
                                ' row, so each approval record gets its own ID.
                                v_approvalTrnRow.qApprovalID = FendarenServices.UtilityService.GetFendarenRunNo("APR")
                                v_approvalTrnRow.qEventTrxID = GridViewTran.GetRowCellValue(pIndex, "DealID").ToString
                                v_approvalTrnRow.ComplianceAssetClass = "FUNDEXP"
                                ' The fund-expense row's PaymentDate is stored in the record's
                                ' TradeDate field, and qStockCode is left blank.
                                v_approvalTrnRow.TradeDate = CDate(GridViewTran.GetRowCellValue(pIndex, "PaymentDate").ToString)
                                v_approvalTrnRow.qFundCode = GridViewTran.GetRowCellValue(pIndex, "qFundCode").ToString
                                v_approvalTrnRow.qStockCode = ""
                                v_approvalTrnRow.NetProceed = GridViewTran.GetRowCellValue(pIndex, "Proceed").ToString
                                v_approvalTrnRow.ApprovedTime = FendarenServices.UtilityService.g_dtSysNow
                                v_approvalTrnRow.ApprovedBy = SecurityManager.CurrentUser.U_ID
                                v_approvalTrnRow.Remark = GridViewTran.GetRowCellValue(pIndex, "AppRemark").ToString
                                v_approvalTrnRow.ReversalFlag = False
                                v_approvalTrnRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                v_approvalTrnRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                                v_tblApprovalTrn.Rows.Add(v_approvalTrnRow)

                                Dim Row As DataRow = v_DT.NewRow()
                                Row("qPaymentID") = GridViewTran.GetRowCellValue(pIndex, "DealID").ToString
                                ' Rows whose UploadFlag is "AT" (shown as "Pending Upload") send
                                ' Action "T"; all other rows send "C".
                                Row("Action") = IIf(GridViewTran.GetRowCellValue(pIndex, "UploadFlag").ToString = "AT", "T", "C")
                                v_DT.Rows.Add(Row)
                            End If
                        Next

                        Dim sMessage As String = ""
                        ' Payment actions are saved first. If that save fails, sMessage is shown
                        ' and the method exits before any approval record is written or the grid
                        ' is reloaded.
                        If Not FendarenServices.RadarPortFolioService.SaveFundExpensesPaymentByPaymentIDAction(v_DT, sMessage) Then
                            XtraMessageBox.Show(sMessage, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        ' Approval records are saved only after the payment save succeeds.
                        FendarenServices.SDFComplianceService.UpdateFoAAAApprovalTrn(v_tblApprovalTrn)

                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Initial(False)
                    End If
                Case Else
                    ' When limits are enforced and RefreshLimit_Standard found neither a limit nor
                    ' a delegation, label 1 reads "N/A" and approval is refused.
                    If CBool(FendarenServices.UtilityService.GetCompanySetting("TranApprovalLimit")) = True Then
                        If LblLimit1Amt.Text = "N/A" Then
                            MessageBox.Show(MYLanguage.Str_NoTransactionApproval, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If

                    Dim v_dLimit1Amt As Double = 0
                    Dim v_dLimit2Amt As Double = 0

                    ' Only visible labels are read, and a hidden label counts as 0. The labels
                    ' already hold the limit minus the approved total minus the selected proceeds
                    ' (see RefreshLimit), so a negative value means this selection goes over.
                    ' Example: limit 100,000, approved 80,000 and selection 30,000 show
                    ' -10,000.00, which blocks approval.
                    If LblLimit1Amt.Visible = True Then
                        v_dLimit1Amt = CDbl(LblLimit1Amt.Text)
                    End If
                    If LblLimit2Amt.Visible = True Then
                        v_dLimit2Amt = CDbl(LblLimit2Amt.Text)
                    End If

                    If v_dLimit1Amt < 0 Or v_dLimit2Amt < 0 Then
                        MessageBox.Show(MYLanguage.Str_TransactionTotalMoreThanApprovalLimit, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    For Each _Index As Int32 In arrTrx
                        ' A row is refused when it is already Approved, or when AppCountRequired
                        ' is False, meaning its approval count already meets the tier.
                        If (CBool(GridViewTran.GetRowCellValue(_Index, "Approved")) Or IIf(CBool(GridViewTran.GetRowCellValue(_Index, "AppCountRequired")) = False, True, False)) Then
                            MessageBox.Show(MYLanguage.Str_SelectionContainsApprovedTrade, MYLanguage.Str_InvalidSelection, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Next

                    If MessageBox.Show(MYLanguage.Str_ConfirmApproveSelectedTransaction, MYLanguage.Str_Confirm, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ' Same record layout as the fund-expense path, except that the asset class
                        ' is the combo text, the date comes from TradeDate and the stock code is
                        ' kept.
                        Dim v_tblApprovalTrn As RS_SDFCompliance.DsProRskMo.FoAAAApprovalTrnDataTable = New RS_SDFCompliance.DsProRskMo.FoAAAApprovalTrnDataTable
                        For Each _Index As Int32 In arrTrx
                            If _Index > -1 Then
                                Dim v_approvalTrnRow = v_tblApprovalTrn.NewFoAAAApprovalTrnRow
                                v_approvalTrnRow.qApprovalID = FendarenServices.UtilityService.GetFendarenRunNo("APR")
                                v_approvalTrnRow.qEventTrxID = GridViewTran.GetRowCellValue(_Index, "DealID").ToString
                                ' Stores the combo's text, not its index, as ComplianceAssetClass.
                                v_approvalTrnRow.ComplianceAssetClass = CmbCAClass.Text
                                v_approvalTrnRow.TradeDate = CDate(GridViewTran.GetRowCellValue(_Index, "TradeDate").ToString)
                                v_approvalTrnRow.qFundCode = GridViewTran.GetRowCellValue(_Index, "qFundCode").ToString
                                v_approvalTrnRow.qStockCode = GridViewTran.GetRowCellValue(_Index, "qStockCode").ToString
                                v_approvalTrnRow.NetProceed = GridViewTran.GetRowCellValue(_Index, "Proceed").ToString
                                v_approvalTrnRow.ApprovedTime = FendarenServices.UtilityService.g_dtSysNow
                                v_approvalTrnRow.ApprovedBy = SecurityManager.CurrentUser.U_ID
                                v_approvalTrnRow.Remark = GridViewTran.GetRowCellValue(_Index, "AppRemark").ToString
                                v_approvalTrnRow.ReversalFlag = False
                                v_approvalTrnRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                                v_approvalTrnRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                                v_tblApprovalTrn.Rows.Add(v_approvalTrnRow)
                            End If
                        Next
                        ' All records for the selection are saved in one call, before any UTF
                        ' status update, so the counts read below include this approval.
                        FendarenServices.SDFComplianceService.UpdateFoAAAApprovalTrn(v_tblApprovalTrn)

                        ' UTF only. Each transaction's total approval count is read again and its
                        ' status set to "A" once the count reaches TranApprovalTier, or 0 when
                        ' TranApproval is off. Example: tier 2, with one earlier approval plus
                        ' this one, gives 2 >= 2, so the status becomes "A". With only this
                        ' approval, 1 < 2 and the status is left unchanged.
                        If CmbCAClass.Text = "UTF" Then
                            For i = 0 To v_tblApprovalTrn.Rows.Count - 1
                                Dim v_dCountRemaining As Double = FendarenServices.SDFComplianceService.GetFoAAAApprovalTrnCountByID(CStr(v_tblApprovalTrn.Rows(i).Item("qEventTrxID")))
                                Dim v_dRequiredCount As Double = CDbl(FendarenServices.UtilityService.GetCompanySetting("TranApprovalTier"))

                                If CBool(FendarenServices.UtilityService.GetCompanySetting("TranApproval")) = False Then
                                    v_dRequiredCount = 0
                                End If

                                If v_dCountRemaining >= v_dRequiredCount Then
                                    FendarenServices.RadarUTFService.UpdateFoUTFPositionTrnStatusByTrnID("A", CStr(v_tblApprovalTrn.Rows(i).Item("qEventTrxID")))
                                End If
                            Next
                        End If

                        MessageBox.Show(MYLanguage.Str_SuccessfullySaved, MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        ' Initial(False) reloads the grid, and with limits enabled it recalculates
                        ' the labels, so approved rows drop out and the limits shrink.
                        Initial(False)
                    End If
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' A change of selection changes SumCheckedTotal, so the remaining-limit labels are recomputed
    ''' on every change.
    ''' </summary>
    Private Sub GridViewTran_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridViewTran.SelectionChanged
        Try
            RefreshLimit()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnApprovedTran_Click(sender As Object, e As EventArgs) Handles BtnApprovedTran.Click
        Try
            Dim fm As New FormRPTranApprovedTranList()
            ' Only the business date is passed to the approved-transactions form.
            fm.SetParameters(DtBizDate.DateTime.Date)
            fm.ShowDialog()

            ' The grid is reloaded after the dialog closes.
            RefreshTransaction()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' With v_bNew True, resets the class to none and the date to the back-office business date,
    ''' then applies the KB-specific combo setup. With False, it only reloads the grid. Either way
    ''' it then applies the approval settings to the limit panel, order columns and column layout.
    ''' This method has no Try of its own, so errors reach the caller's handler.
    ''' </summary>
    Private Sub Initial(ByVal v_bNew As Boolean)
        If v_bNew = True Then
            ' With -1, no class is selected. RefreshTransaction matches no loader for it and
            ' leaves GridTran unbound.
            CmbCAClass.SelectedIndex = -1
            DtBizDate.DateTime = FendarenServices.UtilityService.GetBoBizDate
            If g_CurrentCompanyID = "KB" Then
                ' Opening from "FundExpPay" preselects index 7 and locks the combo. m_RunFrom is
                ' cleared so the next opening starts normally.
                If m_RunFrom = "FundExpPay" Then
                    CmbCAClass.SelectedIndex = 7
                    CmbCAClass.Enabled = False
                    m_RunFrom = ""
                Else
                    ' Otherwise every index listed in arInvIndex is passed to the helper built
                    ' over the combo, and the combo stays selectable.
                    InvIndex = New UcRUPProcUnitPricing.MyInvisibleIndexes(CmbCAClass)
                    For iIndex = 0 To arInvIndex.Length - 1
                        Call InvIndex.Add(Int32.Parse(arInvIndex(iIndex)))
                    Next
                    CmbCAClass.Enabled = True
                End If
            End If
        Else
            RefreshTransaction()
        End If
        ' With TranApproval off, the whole control is disabled. With it on, TranApprovalLimit
        ' decides whether the limit panel and the delegate button appear.
        If CBool(FendarenServices.UtilityService.GetCompanySetting("TranApproval")) = True Then
            If CBool(FendarenServices.UtilityService.GetCompanySetting("TranApprovalLimit")) = True Then
                PnLimit.Visible = True
                BtnDelegate.Visible = True
                RefreshLimit()
            Else
                PnLimit.Visible = False
                BtnDelegate.Visible = False

            End If
        Else
            DisableAll()
        End If

        ' SetColumn, called last, sets these two columns' visibility again for every class index,
        ' so its setting is the one that stays on screen.
        If FendarenServices.UtilityService.GetCompanySetting("TranApprovalType") = "ORDER" Then
            GvColOrderQty.Visible = True
            GvColOrderPrice.Visible = True
        Else
            GvColOrderQty.Visible = False
            GvColOrderPrice.Visible = False
        End If
        SetColumn()
    End Sub

    ''' <summary>
    ''' Called when TranApproval is off. It disables the date, the class, the grid and all four
    ''' buttons, and hides the limit panel and the delegate button.
    ''' </summary>
    Private Sub DisableAll()
        Try
            DtBizDate.Enabled = False
            CmbCAClass.Enabled = False
            GridTran.Enabled = False
            BtnDelegate.Enabled = False
            BtnApprovedTran.Enabled = False
            BtnApprove.Enabled = False
            BtnReject.Enabled = False
            PnLimit.Visible = False
            BtnDelegate.Visible = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' For each company, the remaining limit is the larger of the user's own limit (0 if delegated
    ''' away) and the limit delegated to the user, minus the total approved for the date, minus the
    ''' selected proceeds. Example: own limit 100,000 not delegated, 150,000 delegated in, 20,000
    ''' approved and 30,000 selected give 150,000 - 20,000 - 30,000 = 100,000.00.
    ''' </summary>
    Private Sub RefreshLimit()
        Try
            ' All four labels are hidden first, so whichever path runs shows only the labels it
            ' fills.
            LblLimit1.Visible = False
            LblLimit1Amt.Visible = False
            LblLimit2.Visible = False
            LblLimit2Amt.Visible = False

            If bSylero = True Then
                LblLimit1.Visible = True
                LblLimit1Amt.Visible = True
                LblLimit2.Visible = True
                LblLimit2Amt.Visible = True

                LblLimit1.Text = MYLanguage.Str_TransactionApprovalLimit + " (SL) :"
                LblLimit2.Text = MYLanguage.Str_TransactionApprovalLimit + " (ST) :"

                Dim v_tblLimit1 As New RS_SDFCompliance.dsSDFCompliance._Limit_ApprovalLimitSdfDataTable

                v_tblLimit1 = FendarenServices.SDFComplianceService.Get_Limit_ApprovalLimitByUser_CAClass_Company(SecurityManager.CurrentUser.U_ID, CmbCAClass.Text, "SL")
                ' Only the first limit row is used. Without a row the user's own limit counts as
                ' 0, leaving only the delegated-in limit.
                If v_tblLimit1.Rows.Count > 0 Then
                    ' FormatNumber gives 2 decimals, a leading zero and a minus sign rather than
                    ' parentheses for negatives. The < 0 checks here and in BtnApprove_Click
                    ' depend on that minus sign.
                    LblLimit1Amt.Text = FormatNumber(Math.Max(ApprovalLimitWithDelegationTo(v_tblLimit1(0).ApprovalLimit, "SL"), SumDelegatedLimitFromUser("SL")) - SumApprovedTransactionByCompany("SL") - SumCheckedTotal("SL"), 2, TriState.True, TriState.False, TriState.UseDefault)
                Else
                    LblLimit1Amt.Text = FormatNumber(Math.Max(0, SumDelegatedLimitFromUser("SL")) - SumApprovedTransactionByCompany("SL") - SumCheckedTotal("SL"), 2, TriState.True, TriState.False, TriState.UseDefault)
                End If

                Dim v_tblLimit2 As New RS_SDFCompliance.dsSDFCompliance._Limit_ApprovalLimitSdfDataTable

                v_tblLimit2 = FendarenServices.SDFComplianceService.Get_Limit_ApprovalLimitByUser_CAClass_Company(SecurityManager.CurrentUser.U_ID, CmbCAClass.Text, "ST")
                If v_tblLimit2.Rows.Count > 0 Then
                    ' Same calculation as label 1, for company "ST".
                    LblLimit2Amt.Text = FormatNumber(Math.Max(ApprovalLimitWithDelegationTo(v_tblLimit2(0).ApprovalLimit, "ST"), SumDelegatedLimitFromUser("ST")) - SumApprovedTransactionByCompany("ST") - SumCheckedTotal("ST"), 2, TriState.True, TriState.False, TriState.UseDefault)
                Else
                    LblLimit2Amt.Text = FormatNumber(Math.Max(0, SumDelegatedLimitFromUser("ST")) - SumApprovedTransactionByCompany("ST") - SumCheckedTotal("ST"), 2, TriState.True, TriState.False, TriState.UseDefault)
                End If

                ' The label text is compared with 0 through Visual Basic's implicit
                ' string-to-number conversion, and negative remaining limits turn crimson.
                If LblLimit1Amt.Text < 0 Then
                    LblLimit1Amt.ForeColor = Color.Crimson
                Else
                    LblLimit1Amt.ForeColor = Color.Black
                End If

                If LblLimit2Amt.Text < 0 Then
                    LblLimit2Amt.ForeColor = Color.Crimson
                Else
                    LblLimit2Amt.ForeColor = Color.Black
                End If

            Else
                RefreshLimit_Standard()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the total the user approved for the date and company. The service is chosen by class
    ''' index: the bond total, which also takes the class text, for 0, 4 and 5; the equity total for
    ''' 2 and 3; and 0 for the rest. Index 6 reaches no Return, so the function yields Double's
    ''' default of 0, as it also does when the policy swallows an exception.
    ''' </summary>
    Private Function SumApprovedTransactionByCompany(ByVal v_sCompanyID As String) As Double
        Try
            Select Case CmbCAClass.SelectedIndex
                Case 0, 4, 5
                    Return FendarenServices.SDFComplianceService.GetFoAAAApprovalTrn_BNDTotalByUserDateCompany(SecurityManager.CurrentUser.U_ID, DtBizDate.DateTime.Date, v_sCompanyID, CmbCAClass.Text)
                Case 1
                    Return 0
                Case 2, 3
                    Return FendarenServices.SDFComplianceService.GetFoAAAApprovalTrn_EQTTotalByUserDateCompany(SecurityManager.CurrentUser.U_ID, DtBizDate.DateTime.Date, v_sCompanyID)
                Case 6
                    'do nothing
                Case Else
                    Return 0
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Total limit delegated to the current user for the class text, company and business date. It
    ''' returns 0 if the policy swallows an exception.
    ''' </summary>
    Private Function SumDelegatedLimitFromUser(ByVal v_sCompanyID As String) As Double
        Try
            Return FendarenServices.SDFComplianceService.Get_Limit_DelegationHstByRecUserCAClassCompanyStartDate(SecurityManager.CurrentUser.U_ID, CmbCAClass.Text, v_sCompanyID, DtBizDate.DateTime.Date)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Loads the UTF transactions for the business date, fills the shared columns and marks each
    ''' row's approval progress against the tier. Unlike the bond, equity and cash loaders, it sets
    ''' no grid filter, so fully approved rows stay visible.
    ''' </summary>
    Private Function LoadUTFTrn()
        Try
            ' The tier is the number of approvals required. With TranApproval off it becomes 0, so
            ' every row's count meets it and every row comes out Approved.
            Dim v_Tier As Double = CDbl(FendarenServices.UtilityService.GetCompanySetting("TranApprovalTier"))

            If CBool(FendarenServices.UtilityService.GetCompanySetting("TranApproval")) = False Then v_Tier = 0

            Dim v_tblTrn As New RS_RadarUTF.DsProUTFFo.pGetFoUTFTranApprovalByTradeDateDataTable
            v_tblTrn = FendarenServices.RadarUTFService.GetFoUTFPositionTrnForTranApproval(DtBizDate.DateTime.Date)

            ' Columns are added only when there are rows; an empty table is bound as the service
            ' returned it.
            If v_tblTrn.Rows.Count > 0 Then
                v_tblTrn.Columns.Add("DealID", GetType(String))
                v_tblTrn.Columns.Add("AppStatus", GetType(String))
                v_tblTrn.Columns.Add("AppRemark", GetType(String))
                v_tblTrn.Columns.Add("Proceed", GetType(Double))
                v_tblTrn.Columns.Add("AppCountRequired", GetType(Boolean))
                v_tblTrn.Columns.Add("Approved", GetType(Boolean))
                v_tblTrn.Columns.Add("CompanyID", GetType(String))
                v_tblTrn.Columns.Add("OrderQty", GetType(Double))
                v_tblTrn.Columns.Add("OrderPrice", GetType(Double))


                For Each _Row In v_tblTrn.Rows
                    _Row.Item("DealID") = _Row.Item("qUTFTrnID")
                    _Row.Item("StockName") = _Row.Item("StockName")
                    _Row.Item("FundName") = _Row.Item("FundName")
                    _Row.Item("CompanyID") = _Row.Item("qCompanyID")
                    ' A row is first marked approved if the current user has an approval record
                    ' for it, or if its trimmed Uploaded value is "A", "F" or "X". The tier test
                    ' below can override this.
                    If (FendarenServices.SDFComplianceService.GetFoAAAApprovalTrnCountByEventTrxIDApprovedBy(_Row.Item("DealID"), SecurityManager.CurrentUser.U_ID) > 0 Or Trim(_Row.Item("Uploaded")) = "A" Or Trim(_Row.Item("Uploaded")) = "F" Or Trim(_Row.Item("Uploaded")) = "X") Then
                        _Row.Item("Approved") = True

                        Dim v_tblApprovalTrn As New RS_SDFCompliance.DsProRskMo.FoAAAApprovalTrnDataTable
                        v_tblApprovalTrn = FendarenServices.SDFComplianceService.GetFoAAAApprovalTrnByEventTrxIDApprovedBy(_Row.Item("DealID"), SecurityManager.CurrentUser.U_ID)

                        ' The branches differ only in the remark. Proceed, OrderQty and OrderPrice
                        ' always come from NetProceed, TranUnit and TranPrice.
                        If v_tblApprovalTrn.Rows.Count > 0 Then
                            _Row.Item("AppRemark") = v_tblApprovalTrn(0).Remark
                            _Row.Item("Proceed") = _Row.Item("NetProceed")
                            _Row.Item("OrderQty") = _Row.Item("TranUnit")
                            _Row.Item("OrderPrice") = _Row.Item("TranPrice")
                        Else
                            _Row.Item("AppRemark") = ""
                            _Row.Item("Proceed") = _Row.Item("NetProceed")
                            _Row.Item("OrderQty") = _Row.Item("TranUnit")
                            _Row.Item("OrderPrice") = _Row.Item("TranPrice")
                        End If

                    Else
                        _Row.Item("Approved") = False
                        _Row.Item("AppRemark") = ""
                        _Row.Item("Proceed") = _Row.Item("NetProceed")
                        _Row.Item("OrderQty") = _Row.Item("TranUnit")
                        _Row.Item("OrderPrice") = _Row.Item("TranPrice")
                    End If

                    ' Counts approvals by anyone for this deal. A row already "A", "F" or "X" with
                    ' no records takes the tier as its count, so it shows as fully approved.
                    Dim v_count = FendarenServices.SDFComplianceService.GetFoAAAApprovalTrnCountByID(_Row.Item("DealID"))
                    If v_count = 0 And (Trim(_Row.Item("Uploaded")) = "A" Or Trim(_Row.Item("Uploaded")) = "F" Or Trim(_Row.Item("Uploaded")) = "X") Then
                        v_count = v_Tier
                    End If
                    ' AppStatus reads "count | tier"; for example, "1 | 2" means one of two
                    ' required approvals.
                    _Row.Item("AppStatus") = v_count.ToString & " | " & v_Tier.ToString

                    ' This overrides the per-user flag set above. With count 1 and tier 2 the row
                    ' is not Approved, even if this user approved it. With count 2 it is Approved
                    ' and AppCountRequired is False, which BtnApprove_Click then refuses.
                    If v_count >= v_Tier Then

                        _Row.Item("AppCountRequired") = False
                        _Row.Item("Approved") = True

                    Else
                        _Row.Item("AppCountRequired") = True
                        _Row.Item("Approved") = False
                    End If
                Next
            End If
            GridTran.DataSource = Nothing
            GridTran.DataSource = v_tblTrn
            GridViewTran.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Same flow as LoadUTFTrn, for equity transactions of the selected class. Names come from
    ''' GetDesc lookups, only the current user's approval record marks a row before the tier test,
    ''' and fully approved rows are filtered out of view.
    ''' </summary>
    Private Function LoadEQTTrn()
        Try
            Dim v_Tier As Double = CDbl(FendarenServices.UtilityService.GetCompanySetting("TranApprovalTier"))

            If CBool(FendarenServices.UtilityService.GetCompanySetting("TranApproval")) = False Then v_Tier = 0

            Dim v_tblTrn As New RS_RadarStock.DsProEqtFo.FoEqtPositionTrnDataTable
            v_tblTrn = FendarenServices.RadarStockService.GetFoEqtPositionTrnForTranApproval(CmbCAClass.Text, DtBizDate.DateTime.Date)

            If v_tblTrn.Rows.Count > 0 Then
                v_tblTrn.Columns.Add("DealID", GetType(String))
                v_tblTrn.Columns.Add("AppStatus", GetType(String))
                v_tblTrn.Columns.Add("AppRemark", GetType(String))
                v_tblTrn.Columns.Add("Proceed", GetType(Double))
                v_tblTrn.Columns.Add("AppCountRequired", GetType(Boolean))
                v_tblTrn.Columns.Add("Approved", GetType(Boolean))
                v_tblTrn.Columns.Add("CompanyID", GetType(String))
                v_tblTrn.Columns.Add("StockName", GetType(String))
                v_tblTrn.Columns.Add("FundName", GetType(String))

                For Each _Row In v_tblTrn.Rows
                    _Row.Item("DealID") = _Row.Item("qStkTrnID")
                    ' StockName, FundName and CompanyID each cost one GetDesc service call per
                    ' row, looked up by stock or fund code.
                    _Row.Item("StockName") = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", _Row.Item("qStockCode").ToString)
                    _Row.Item("FundName") = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", _Row.Item("qFundCode").ToString)
                    _Row.Item("CompanyID") = FendarenServices.UtilityService.GetDesc("qCompanyID", "aaAAAFundSdf", "qFundCode", _Row.Item("qFundCode").ToString)

                    If FendarenServices.SDFComplianceService.GetFoAAAApprovalTrnCountByEventTrxIDApprovedBy(_Row.Item("DealID"), SecurityManager.CurrentUser.U_ID) > 0 Then
                        _Row.Item("Approved") = True

                        Dim v_tblApprovalTrn As New RS_SDFCompliance.DsProRskMo.FoAAAApprovalTrnDataTable
                        v_tblApprovalTrn = FendarenServices.SDFComplianceService.GetFoAAAApprovalTrnByEventTrxIDApprovedBy(_Row.Item("DealID"), SecurityManager.CurrentUser.U_ID)
                        If v_tblApprovalTrn.Rows.Count > 0 Then
                            _Row.Item("AppRemark") = v_tblApprovalTrn(0).Remark
                            ' For rows this user approved, Proceed shows the amount recorded with
                            ' the approval rather than the current NetProceed.
                            _Row.Item("Proceed") = v_tblApprovalTrn(0).NetProceed
                        End If
                    Else
                        _Row.Item("Approved") = False
                        _Row.Item("AppRemark") = ""
                        _Row.Item("Proceed") = _Row.Item("NetProceed")
                    End If

                    ' Counts approvals by anyone for this deal. There is no Uploaded-status
                    ' shortcut here, unlike LoadUTFTrn.
                    Dim v_count = FendarenServices.SDFComplianceService.GetFoAAAApprovalTrnCountByID(_Row.Item("DealID"))

                    _Row.Item("AppStatus") = v_count.ToString & " | " & v_Tier.ToString

                    If v_count >= v_Tier Then

                        _Row.Item("AppCountRequired") = False
                        _Row.Item("Approved") = True

                    Else
                        _Row.Item("AppCountRequired") = True
                        _Row.Item("Approved") = False
                    End If
                Next
            End If
            GridTran.DataSource = Nothing
            GridTran.DataSource = v_tblTrn
            GridViewTran.BestFitColumns()
            ' The filter hides Approved rows, so transactions that reached the tier drop out of
            ' view. With no rows, the filter is cleared.
            If v_tblTrn.Rows.Count > 0 Then
                GridViewTran.ActiveFilterString = "Approved = False"
            Else
                GridViewTran.ActiveFilterString = Nothing
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Bond version of LoadEQTTrn, used for class indexes 0, 4 and 5. No Proceed column is added
    ''' here, and Proceed is overwritten only for rows the current user approved, with the recorded
    ''' NetProceed.
    ''' </summary>
    Private Function LoadBNDTrn()
        Try
            Dim v_Tier As Double = CDbl(FendarenServices.UtilityService.GetCompanySetting("TranApprovalTier"))

            If CBool(FendarenServices.UtilityService.GetCompanySetting("TranApproval")) = False Then v_Tier = 0

            Dim v_tblTrn As New RS_RadarBond.dsProBndFo.FoBndPositionTrnDataTable
            v_tblTrn = FendarenServices.RadarBondService.GetFoBndPositionTrnTranApproval(CmbCAClass.Text, DtBizDate.DateTime.Date)

            If v_tblTrn.Rows.Count > 0 Then
                v_tblTrn.Columns.Add("DealID", GetType(String))
                v_tblTrn.Columns.Add("AppStatus", GetType(String))
                v_tblTrn.Columns.Add("AppRemark", GetType(String))
                v_tblTrn.Columns.Add("AppCountRequired", GetType(Boolean))
                v_tblTrn.Columns.Add("Approved", GetType(Boolean))
                v_tblTrn.Columns.Add("CompanyID", GetType(String))
                v_tblTrn.Columns.Add("StockName", GetType(String))
                v_tblTrn.Columns.Add("FundName", GetType(String))

                For Each _Row In v_tblTrn.Rows
                    _Row.Item("DealID") = _Row.Item("qBndTrnID")
                    _Row.Item("StockName") = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", _Row.Item("qStockCode").ToString)
                    _Row.Item("FundName") = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", _Row.Item("qFundCode").ToString)
                    _Row.Item("CompanyID") = FendarenServices.UtilityService.GetDesc("qCompanyID", "aaAAAFundSdf", "qFundCode", _Row.Item("qFundCode").ToString)

                    ' Only this user's own approval record sets the initial flag and remark; the
                    ' tier test below decides the final Approved value.
                    If FendarenServices.SDFComplianceService.GetFoAAAApprovalTrnCountByEventTrxIDApprovedBy(_Row.Item("DealID"), SecurityManager.CurrentUser.U_ID) > 0 Then
                        _Row.Item("Approved") = True
                        Dim v_tblApprovalTrn As New RS_SDFCompliance.DsProRskMo.FoAAAApprovalTrnDataTable
                        v_tblApprovalTrn = FendarenServices.SDFComplianceService.GetFoAAAApprovalTrnByEventTrxIDApprovedBy(_Row.Item("DealID"), SecurityManager.CurrentUser.U_ID)
                        If v_tblApprovalTrn.Rows.Count > 0 Then
                            _Row.Item("AppRemark") = v_tblApprovalTrn(0).Remark
                            _Row.Item("Proceed") = v_tblApprovalTrn(0).NetProceed
                        End If
                    Else
                        _Row.Item("Approved") = False
                        _Row.Item("AppRemark") = ""
                    End If

                    Dim v_count = FendarenServices.SDFComplianceService.GetFoAAAApprovalTrnCountByID(_Row.Item("DealID"))

                    ' Same "count | tier" text as the other loaders.
                    _Row.Item("AppStatus") = v_count.ToString & " | " & v_Tier.ToString

                    If v_count >= v_Tier Then

                        _Row.Item("AppCountRequired") = False
                        _Row.Item("Approved") = True

                    Else
                        _Row.Item("AppCountRequired") = True
                        _Row.Item("Approved") = False
                    End If
                Next
            End If
            GridTran.DataSource = Nothing
            GridTran.DataSource = v_tblTrn
            GridViewTran.BestFitColumns()
            If v_tblTrn.Rows.Count > 0 Then
                GridViewTran.ActiveFilterString = "Approved = False"
            Else
                GridViewTran.ActiveFilterString = Nothing
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Lays out the shared columns for three kinds of data: index 6 for manual journals, index 7
    ''' for fund expenses, and any other index for position transactions. A VisibleIndex of -1 hides
    ''' a column in the DevExpress grid, and each branch also hides columns that the other branches
    ''' place.
    ''' </summary>
    Private Sub SetColumn()
        Try
            Select Case CmbCAClass.SelectedIndex
                Case 6
                    ' Manual journal rows put GLKey in AppStatus, Description in qStockCode and
                    ' GLCode in StockName (see LoadMJTrn), so these captions relabel those
                    ' columns.
                    GvColAppStatus.Caption = "GL Key"
                    GvColTrnCode.Visible = False
                    GvColStockCode.Caption = MYLanguage.Col_Description
                    GvColStockName.Caption = MYLanguage.Col_GLCode
                    GvColOrderQty.Visible = False
                    GvColOrderPrice.Visible = False
                    GvColProceed.Caption = MYLanguage.Col_Amount
                    GvColCPCode.Visible = False
                    GvColRemark.Visible = False
                    GvColUploaded.Visible = False
                    BtnApprovedTran.Visible = False
                    GvColExpType.Visible = False
                    GvColAgentCode.Visible = False
                    GvColAgentName.Visible = False
                    GvColAppStatus.VisibleIndex = 1
                    GvColCompanyID.VisibleIndex = 2
                    GvColDealID.Caption = MYLanguage.Col_DealID
                    GvColDealID.VisibleIndex = 3
                    GvColFundCode.VisibleIndex = 4
                    GvColFundName.VisibleIndex = 5
                    GvColStockName.VisibleIndex = 6
                    GvColStockCode.VisibleIndex = 7
                    GvColProceed.VisibleIndex = 8
                    GvColApproved.VisibleIndex = 9
                    GvColDealer.VisibleIndex = 10
                    GvColDealID2.Caption = "Deal ID 2"
                    GvColDealID2.VisibleIndex = -1
                    GvColInvoiceDate.VisibleIndex = -1
                    GvColPaymentDate.VisibleIndex = -1
                    GvColExpType.VisibleIndex = -1
                    GvColDesc1.VisibleIndex = -1
                    GvColDesc2.VisibleIndex = -1
                    GvColAccCurr.VisibleIndex = -1
                    GvColPayCurr.VisibleIndex = -1
                    GvColMngRebate.VisibleIndex = -1
                    GvColOPE.VisibleIndex = -1
                    GvColSSTGST.VisibleIndex = -1
                    GvColCashAvailable.VisibleIndex = -1
                    GvColKeyInBy.VisibleIndex = -1
                    GvColAgentCode.VisibleIndex = -1
                    GvColAgentName.VisibleIndex = -1

                Case 7
                    ' Fund-expense layout: the position columns are hidden and the payment columns
                    ' are placed in order from 1 to 19.
                    GvColStockCode.Caption = MYLanguage.Col_Description
                    GvColStockName.Caption = MYLanguage.Col_GLCode
                    GvColOrderQty.Visible = False
                    GvColOrderPrice.Visible = False
                    GvColProceed.Caption = MYLanguage.Col_Amount
                    GvColCPCode.Visible = False
                    GvColRemark.Visible = False
                    GvColUploaded.Visible = False
                    BtnApprovedTran.Visible = False
                    GvColExpType.Visible = True
                    GvColAgentCode.Visible = False
                    GvColAgentName.Visible = False

                    GvColStockName.VisibleIndex = -1
                    GvColStockCode.VisibleIndex = -1
                    GvColTrnCode.VisibleIndex = -1
                    GvColCompanyID.VisibleIndex = -1
                    GvColDealer.VisibleIndex = -1

                    ' For fund expenses, DealID holds qPaymentID and DealID2 holds JournalID.
                    GvColDealID.Caption = "Payment ID"
                    GvColDealID.VisibleIndex = 1
                    GvColDealID2.Caption = "Journal ID"
                    GvColDealID2.VisibleIndex = 2
                    ' ExpType is placed twice in this branch; the later VisibleIndex of 9 is the
                    ' one that stays.
                    GvColExpType.VisibleIndex = 3
                    GvColAppStatus.Caption = "Upload/Cancel"
                    GvColAppStatus.VisibleIndex = 4
                    GvColFundCode.VisibleIndex = 5
                    GvColFundName.VisibleIndex = 6
                    GvColInvoiceDate.Caption = "Invoice Date"
                    GvColInvoiceDate.VisibleIndex = 7
                    GvColPaymentDate.Caption = "Payment Date"
                    GvColPaymentDate.VisibleIndex = 8
                    GvColExpType.Caption = "Exp Type"
                    GvColExpType.VisibleIndex = 9
                    GvColDesc1.Caption = "ExpType Desc."
                    GvColDesc1.VisibleIndex = 10
                    GvColDesc2.Caption = "Extra Desc."
                    GvColDesc2.VisibleIndex = 11
                    GvColAccCurr.Caption = "Accrual Curr."
                    GvColAccCurr.VisibleIndex = 12
                    GvColPayCurr.Caption = "Pay Curr."
                    GvColPayCurr.VisibleIndex = 13
                    GvColMngRebate.Caption = "Mng Rebate"
                    GvColMngRebate.VisibleIndex = 14
                    GvColOPE.Caption = "OPE"
                    GvColOPE.VisibleIndex = 15
                    GvColSSTGST.Caption = "SST GST"
                    GvColSSTGST.VisibleIndex = 16
                    GvColProceed.Caption = "Total Amount"
                    GvColProceed.VisibleIndex = 17
                    GvColCashAvailable.Caption = "Cash Available"
                    GvColCashAvailable.VisibleIndex = 18
                    GvColKeyInBy.Caption = "Key In By"
                    GvColKeyInBy.VisibleIndex = 19

                    GvColApproved.VisibleIndex = -1
                    GvColAgentCode.VisibleIndex = -1
                    GvColAgentName.VisibleIndex = -1

                Case Else
                    ' Position-transaction layout, which restores the captions and visibility that
                    ' the two other branches changed.
                    GvColAppStatus.Caption = MYLanguage.Col_ApprovalStatus
                    GvColTrnCode.Visible = True
                    GvColStockCode.Caption = MYLanguage.Col_StockCode
                    GvColStockName.Caption = MYLanguage.Col_StockName
                    GvColOrderQty.Visible = True
                    GvColOrderPrice.Visible = True
                    GvColProceed.Caption = MYLanguage.Col_NetProceed
                    GvColCPCode.Visible = True
                    GvColRemark.Visible = True
                    GvColUploaded.Visible = True
                    BtnApprovedTran.Visible = True
                    GvColExpType.Visible = False
                    GvColDealID.Caption = MYLanguage.Col_DealID
                    GvColAppStatus.VisibleIndex = 1
                    GvColCompanyID.VisibleIndex = 2
                    GvColDealID.VisibleIndex = 3
                    GvColTrnCode.VisibleIndex = 4
                    GvColFundCode.VisibleIndex = 5
                    GvColFundName.VisibleIndex = 6
                    GvColStockCode.VisibleIndex = 7
                    GvColStockName.VisibleIndex = 8
                    GvColCPCode.VisibleIndex = 9
                    GvColOrderQty.VisibleIndex = 10
                    GvColOrderPrice.VisibleIndex = 11
                    GvColProceed.VisibleIndex = 12
                    GvColUploaded.VisibleIndex = 13
                    GvColApproved.VisibleIndex = 14
                    GvColDealer.VisibleIndex = 15
                    GvColRemark.VisibleIndex = 16

                    ' Index 3 adds the agent columns at 16 and 17 and moves Remark to 18. Other
                    ' indexes hide the agent columns and keep Remark at 16.
                    If CmbCAClass.SelectedIndex = 3 Then
                        GvColAgentCode.Visible = True
                        GvColAgentCode.VisibleIndex = 16
                        GvColAgentName.Visible = True
                        GvColAgentName.VisibleIndex = 17

                        GvColRemark.VisibleIndex = 18
                    Else
                        GvColAgentCode.Visible = False
                        GvColAgentCode.VisibleIndex = -1
                        GvColAgentName.Visible = False
                        GvColAgentName.VisibleIndex = -1

                        GvColRemark.VisibleIndex = 16
                    End If

                    ' Fund-expense-only columns are hidden in this layout.
                    GvColDealID2.Caption = "Deal ID 2"
                    GvColDealID2.VisibleIndex = -1
                    GvColInvoiceDate.VisibleIndex = -1
                    GvColPaymentDate.VisibleIndex = -1
                    GvColExpType.VisibleIndex = -1
                    GvColDesc1.VisibleIndex = -1
                    GvColDesc2.VisibleIndex = -1
                    GvColAccCurr.VisibleIndex = -1
                    GvColPayCurr.VisibleIndex = -1
                    GvColMngRebate.VisibleIndex = -1
                    GvColOPE.VisibleIndex = -1
                    GvColSSTGST.VisibleIndex = -1
                    GvColCashAvailable.VisibleIndex = -1
                    GvColKeyInBy.VisibleIndex = -1
            End Select
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads the fund-expense payments for the chosen date. It passes the back-office business
    ''' date, the country ID of the base currency and the GlobalID setting. Each row starts
    ''' unapproved, with AppCountRequired False, so no approval-count tier applies to these rows.
    ''' </summary>
    Private Function LoadFundExpenses()
        Try
            Dim v_Tier As Double = CDbl(FendarenServices.UtilityService.GetCompanySetting("TranApprovalTier"))

            If CBool(FendarenServices.UtilityService.GetCompanySetting("TranApproval")) = False Then v_Tier = 0

            Dim sBaseCurrency As String = FendarenServices.UtilityService.GetCompanySetting("GlobalCurrency")
            ' The service receives the country ID looked up for the GlobalCurrency setting, not
            ' the currency code itself.
            Dim sBaseCurrencyCountryCode As String = FendarenServices.UtilityService.GetDesc("qCountryID", "aaAAACurrencySdf", "qCurrencyCode", sBaseCurrency)

            Dim sSite As String = FendarenServices.UtilityService.GetCompanySetting("GlobalID")
            Dim v_tblTrn As New RS_RadarPortFolio.DsProGenGST.sp_GetFundExpenses4TranApprovalDataTable

            ' The service is queried only when a date is entered. Otherwise the grid stays
            ' unbound, as RefreshTransaction left it.
            If DtBizDate.Text <> "" Then

                v_tblTrn = FendarenServices.RadarPortFolioService.GetFundExpenses4TranApproval(DtBizDate.DateTime.Date, FendarenServices.UtilityService.GetBoBizDate, sBaseCurrencyCountryCode, sSite)

                If v_tblTrn.Rows.Count > 0 Then
                    v_tblTrn.Columns.Add("DealID", GetType(String))
                    v_tblTrn.Columns.Add("DealID2", GetType(String))
                    v_tblTrn.Columns.Add("AppStatus", GetType(String))
                    v_tblTrn.Columns.Add("AppRemark", GetType(String))
                    v_tblTrn.Columns.Add("Proceed", GetType(Double))
                    v_tblTrn.Columns.Add("AppCountRequired", GetType(Boolean))
                    v_tblTrn.Columns.Add("Approved", GetType(Boolean))
                    v_tblTrn.Columns.Add("CompanyID", GetType(String))
                    v_tblTrn.Columns.Add("Desc1", GetType(String))
                    v_tblTrn.Columns.Add("Desc2", GetType(String))
                    v_tblTrn.Columns.Add("DealerKeyInBy", GetType(String))

                    For Each _Row In v_tblTrn.Rows
                        _Row.Item("DealID") = _Row.Item("qPaymentID")
                        _Row.Item("DealID2") = _Row.Item("JournalID")
                        _Row.Item("CompanyID") = FendarenServices.UtilityService.GetDesc("qCompanyID", "aaAAAFundSdf", "qFundCode", _Row.Item("qFundCode").ToString)
                        _Row.Item("Approved") = False
                        ' The remark joins the expense-type description and the extra description
                        ' with " - ".
                        _Row.Item("AppRemark") = _Row.Item("PVExpTypeDesc") & " - " & _Row.Item("ExtraDesc")
                        _Row.Item("Proceed") = _Row.Item("TotalAmount")
                        ' UploadFlag "AT" shows as "Pending Upload" and anything else as "Pending
                        ' Cancel". The cash checks and the Action chosen in BtnApprove_Click test
                        ' these same values.
                        _Row.Item("AppStatus") = IIf(_Row.Item("UploadFlag") = "AT", "Pending Upload", "Pending Cancel")
                        _Row.Item("AppCountRequired") = False

                        _Row.Item("Desc1") = _Row.Item("PVExpTypeDesc")
                        _Row.Item("Desc2") = _Row.Item("ExtraDesc")
                        ' DealerKeyInBy feeds the same-user check in BtnApprove_Click.
                        _Row.Item("DealerKeyInBy") = _Row.Item("KeyInBy")
                    Next
                End If
                GridTran.DataSource = Nothing
                GridTran.DataSource = v_tblTrn
                GridViewTran.BestFitColumns()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Loads manual journals for the accounting date and maps them onto the shared columns. A row
    ''' is Approved unless its ApprovalStatus is "P", and this path uses no approval-count tier.
    ''' </summary>
    Private Function LoadMJTrn()
        Try
            Dim v_tblTrn As New RS_Accounting.DsProGenBo.BoAAAManualJournalTrnDataTable
            v_tblTrn = FendarenServices.AccountingService.GetBoAAAManualJournalTrnByAccDate(DtBizDate.DateTime.Date)

            If v_tblTrn.Rows.Count > 0 Then
                v_tblTrn.Columns.Add("AppStatus", GetType(String))
                v_tblTrn.Columns.Add("DealID", GetType(String))
                v_tblTrn.Columns.Add("Approved", GetType(Boolean))
                v_tblTrn.Columns.Add("CompanyID", GetType(String))
                v_tblTrn.Columns.Add("StockName", GetType(String))
                v_tblTrn.Columns.Add("FundName", GetType(String))
                v_tblTrn.Columns.Add("qStockCode", GetType(String))
                v_tblTrn.Columns.Add("Proceed", GetType(Double))
                v_tblTrn.Columns.Add("DealerKeyInBy", GetType(String))

                For Each _Row In v_tblTrn.Rows
                    _Row.Item("DealID") = _Row.Item("JournalID")
                    _Row.Item("StockName") = _Row.Item("GLCode")
                    _Row.Item("qStockCode") = _Row.Item("Description")
                    _Row.Item("CompanyID") = FendarenServices.UtilityService.GetDesc("qCompanyID", "aaAAAFundSdf", "qFundCode", _Row.Item("qFundCode").ToString)
                    _Row.Item("FundName") = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", _Row.Item("qFundCode").ToString)

                    ' Only "P" counts as pending; any other status value makes the row Approved,
                    ' which the grid filter then hides.
                    If _Row.Item("ApprovalStatus") = "P" Then
                        _Row.Item("Approved") = False
                    Else
                        _Row.Item("Approved") = True
                    End If
                    _Row.Item("Proceed") = _Row.Item("Amount")
                    _Row.Item("AppStatus") = _Row.Item("GLKey")
                    _Row.Item("DealerKeyInBy") = _Row.Item("KeyInBy")
                Next
                ' Binding happens only inside the row check, so with no journals the grid keeps
                ' the unbound state set by RefreshTransaction.
                GridTran.DataSource = Nothing
                GridTran.DataSource = v_tblTrn
                GridViewTran.BestFitColumns()
                If v_tblTrn.Rows.Count > 0 Then
                    GridViewTran.ActiveFilterString = "Approved = False"
                Else
                    GridViewTran.ActiveFilterString = Nothing
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Cash version of LoadBNDTrn, used for class index 1 and reading cash transactions for the
    ''' selected class and date.
    ''' </summary>
    Private Function LoadCshTrn()
        Try
            Dim v_Tier As Double = CDbl(FendarenServices.UtilityService.GetCompanySetting("TranApprovalTier"))

            If CBool(FendarenServices.UtilityService.GetCompanySetting("TranApproval")) = False Then v_Tier = 0

            Dim v_tblTrn As New RS_RadarCash.DsProCshFo.FoCshPositionTrnDataTable
            v_tblTrn = FendarenServices.RadarCashService.GetFoCshPositionTrnTranApproval(CmbCAClass.Text, DtBizDate.DateTime.Date)

            If v_tblTrn.Rows.Count > 0 Then
                v_tblTrn.Columns.Add("DealID", GetType(String))
                v_tblTrn.Columns.Add("AppStatus", GetType(String))
                v_tblTrn.Columns.Add("AppRemark", GetType(String))
                v_tblTrn.Columns.Add("AppCountRequired", GetType(Boolean))
                v_tblTrn.Columns.Add("Approved", GetType(Boolean))
                v_tblTrn.Columns.Add("CompanyID", GetType(String))
                v_tblTrn.Columns.Add("StockName", GetType(String))
                v_tblTrn.Columns.Add("FundName", GetType(String))

                For Each _Row In v_tblTrn.Rows
                    _Row.Item("DealID") = _Row.Item("qCshTrnID")
                    _Row.Item("CompanyID") = FendarenServices.UtilityService.GetDesc("qCompanyID", "aaAAAFundSdf", "qFundCode", _Row.Item("qFundCode").ToString)
                    _Row.Item("StockName") = FendarenServices.UtilityService.GetDesc("StockName", "aaAAASecuritySdf", "qStockCode", _Row.Item("qStockCode").ToString)
                    _Row.Item("FundName") = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", _Row.Item("qFundCode").ToString)

                    If FendarenServices.SDFComplianceService.GetFoAAAApprovalTrnCountByEventTrxIDApprovedBy(_Row.Item("DealID"), SecurityManager.CurrentUser.U_ID) > 0 Then
                        _Row.Item("Approved") = True
                        Dim v_tblApprovalTrn As New RS_SDFCompliance.DsProRskMo.FoAAAApprovalTrnDataTable
                        v_tblApprovalTrn = FendarenServices.SDFComplianceService.GetFoAAAApprovalTrnByEventTrxIDApprovedBy(_Row.Item("DealID"), SecurityManager.CurrentUser.U_ID)
                        If v_tblApprovalTrn.Rows.Count > 0 Then
                            _Row.Item("AppRemark") = v_tblApprovalTrn(0).Remark
                            ' For rows this user approved, Proceed shows the amount recorded with
                            ' the approval.
                            _Row.Item("Proceed") = v_tblApprovalTrn(0).NetProceed
                        End If
                    Else
                        _Row.Item("Approved") = False
                        _Row.Item("AppRemark") = ""
                    End If

                    Dim v_count = FendarenServices.SDFComplianceService.GetFoAAAApprovalTrnCountByID(_Row.Item("DealID"))

                    _Row.Item("AppStatus") = v_count.ToString & " | " & v_Tier.ToString

                    If v_count >= v_Tier Then

                        _Row.Item("AppCountRequired") = False
                        _Row.Item("Approved") = True

                    Else
                        _Row.Item("AppCountRequired") = True
                        _Row.Item("Approved") = False
                    End If
                Next
            End If
            GridTran.DataSource = Nothing
            GridTran.DataSource = v_tblTrn
            GridViewTran.BestFitColumns()
            If v_tblTrn.Rows.Count > 0 Then
                GridViewTran.ActiveFilterString = "Approved = False"
            Else
                GridViewTran.ActiveFilterString = Nothing
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function
    ''' <summary>
    ''' Dispatches to one loader by class index and shows BtnReject only for indexes 3 and 7. Any
    ''' other index, such as -1, matches no case and leaves the grid unbound. The limits are
    ''' refreshed afterwards so that SumApprovedTransactionByCompany and SumCheckedTotal see the new
    ''' class and rows.
    ''' </summary>
    Private Sub RefreshTransaction()
        Try
            ' The grid is unbound first, so a loader that binds nothing leaves an empty grid
            ' rather than the previous class's rows.
            GridTran.DataSource = Nothing
            Select Case CmbCAClass.SelectedIndex
                Case 0, 4, 5
                    LoadBNDTrn()
                    BtnReject.Visible = False
                Case 1
                    LoadCshTrn()
                    BtnReject.Visible = False
                Case 2
                    LoadEQTTrn()
                    BtnReject.Visible = False
                Case 3
                    LoadUTFTrn()
                    BtnReject.Visible = True
                Case 6
                    LoadMJTrn()
                    BtnReject.Visible = False
                Case 7
                    LoadFundExpenses()
                    BtnReject.Visible = True
            End Select
            ' The limits are recomputed only when they are enforced; otherwise the labels are left
            ' as they are.
            If CBool(FendarenServices.UtilityService.GetCompanySetting("TranApprovalLimit")) = True Then
                RefreshLimit()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sums the absolute Proceed of the selected rows whose CompanyID equals the given code.
    ''' Example: selected rows of that company at -300 and 200 give 500, so negative amounts also
    ''' reduce the remaining limit. Rows of other companies are ignored.
    ''' </summary>
    Private Function SumCheckedTotal(ByVal v_sCompanyID As String) As Double
        Try
            Dim v_dCheckedTotal As Double = 0
            Dim arrTrx As Int32() = GridViewTran.GetSelectedRows

            If arrTrx.Count > 0 Then
                Dim intIndex As Int32
                For Each intIndex In arrTrx
                    If GridViewTran.GetRowCellValue(intIndex, "CompanyID").ToString = v_sCompanyID Then
                        v_dCheckedTotal += Math.Abs(CDbl(GridViewTran.GetRowCellValue(intIndex, "Proceed")))
                    End If
                Next
            End If

            Return v_dCheckedTotal
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Takes the companies from data. Labels 1 and 2 come from the first two rows of the user's
    ''' limits for the class. With no limit rows, the first two delegation records to the user for
    ''' the class and date are used instead, each DelegationAmt alone being the limit. With neither,
    ''' label 1 shows "N/A" and label 2 is hidden.
    ''' </summary>
    Private Sub RefreshLimit_Standard()
        Try
            Dim v_tblLimit As New RS_SDFCompliance.dsSDFCompliance._Limit_ApprovalLimitSdfDataTable
            v_tblLimit = FendarenServices.SDFComplianceService.Get_Limit_ApprovalLimitByUser_CAClass(SecurityManager.CurrentUser.U_ID, CmbCAClass.Text)

            If v_tblLimit.Rows.Count > 0 Then
                ' A second row fills label 2; any rows after the second are not shown.
                If v_tblLimit.Rows.Count > 1 Then
                    LblLimit2.Visible = True
                    LblLimit2Amt.Visible = True
                    LblLimit2.Text = MYLanguage.Str_TransactionApprovalLimit + " (" + v_tblLimit(1).qCompanyID + ") :"
                    LblLimit2Amt.Text = FormatNumber(Math.Max(ApprovalLimitWithDelegationTo(v_tblLimit(1).ApprovalLimit, v_tblLimit(1).qCompanyID), SumDelegatedLimitFromUser(v_tblLimit(1).qCompanyID)) - SumApprovedTransactionByCompany(v_tblLimit(1).qCompanyID) - SumCheckedTotal(v_tblLimit(1).qCompanyID), 2, TriState.True, TriState.False, TriState.UseDefault)
                End If

                LblLimit1.Visible = True
                LblLimit1Amt.Visible = True
                LblLimit1.Text = MYLanguage.Str_TransactionApprovalLimit + " (" + v_tblLimit(0).qCompanyID + ") :"
                ' Same formula as RefreshLimit: the larger of the own limit (0 if delegated away)
                ' and the delegated-in limit, minus the approved total, minus the selected total.
                LblLimit1Amt.Text = FormatNumber(Math.Max(ApprovalLimitWithDelegationTo(v_tblLimit(0).ApprovalLimit, v_tblLimit(0).qCompanyID), SumDelegatedLimitFromUser(v_tblLimit(0).qCompanyID)) - SumApprovedTransactionByCompany(v_tblLimit(0).qCompanyID) - SumCheckedTotal(v_tblLimit(0).qCompanyID), 2, TriState.True, TriState.False, TriState.UseDefault)
            Else
                Dim v_tblDelegationHst As New RS_SDFCompliance.DsProRskMo._Limit_DelegationHst_UserDataTable
                v_tblDelegationHst = FendarenServices.SDFComplianceService.Get_Limit_DelegationHstByRecUserCAClassDate(SecurityManager.CurrentUser.U_ID, CmbCAClass.Text, DtBizDate.DateTime.Date)
                If v_tblDelegationHst.Rows.Count > 0 Then
                    If v_tblDelegationHst.Rows.Count > 1 Then
                        LblLimit2.Visible = True
                        LblLimit2Amt.Visible = True
                        LblLimit2.Text = MYLanguage.Str_TransactionApprovalLimit + " (" + v_tblDelegationHst(1).qCompanyID + ") :"
                        ' For delegation-only users there is no own limit to compare, so the
                        ' delegated amount is reduced directly by the approved and selected
                        ' totals.
                        LblLimit2Amt.Text = FormatNumber(Convert.ToDouble(v_tblDelegationHst(1).DelegationAmt) - SumApprovedTransactionByCompany(v_tblDelegationHst(1).qCompanyID) - SumCheckedTotal(v_tblDelegationHst(1).qCompanyID), 2, TriState.True, TriState.False, TriState.UseDefault)
                    End If

                    LblLimit1.Visible = True
                    LblLimit1Amt.Visible = True
                    LblLimit1.Text = MYLanguage.Str_TransactionApprovalLimit + " (" + v_tblDelegationHst(0).qCompanyID + ") :"
                    LblLimit1Amt.Text = FormatNumber(Convert.ToDouble(v_tblDelegationHst(0).DelegationAmt) - SumApprovedTransactionByCompany(v_tblDelegationHst(0).qCompanyID) - SumCheckedTotal(v_tblDelegationHst(0).qCompanyID), 2, TriState.True, TriState.False, TriState.UseDefault)
                Else
                    LblLimit1.Visible = True
                    LblLimit1Amt.Visible = True
                    LblLimit1.Text = MYLanguage.Str_TransactionApprovalLimit + " : "
                    ' BtnApprove_Click looks for this text when TranApprovalLimit is on and
                    ' refuses approval.
                    LblLimit1Amt.Text = "N/A"
                    LblLimit2.Visible = False
                    LblLimit2Amt.Visible = False
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns 0 when the current user has delegated this limit away for the class text, company
    ''' and date, so that only the delegated-in limit can count. Otherwise it returns the limit
    ''' unchanged. Every caller passes a company code as v_sCAClass, and the method passes it as the
    ''' company argument, taking the class from CmbCAClass.Text.
    ''' </summary>
    Private Function ApprovalLimitWithDelegationTo(ByVal v_dApprovalLimit As Double, ByVal v_sCAClass As String) As Double
        Try
            'Return 0 if the limit is delegated to someone else
            If FendarenServices.SDFComplianceService.Get_Limit_DelegationHstByFromUserCAClassCompanyDate(SecurityManager.CurrentUser.U_ID, CmbCAClass.Text, v_sCAClass, DtBizDate.DateTime.Date) = True Then
                Return 0
            End If
            Return v_dApprovalLimit
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Function

    ''' <summary>
    ''' Rejects each selected row on its own. UTF rows get an approval record with the remark
    ''' "Approval Request Rejected" and status "R". Fund-expense rows send Action "R" to the payment
    ''' save before their record is written. The branch is chosen by combo text, so other texts save
    ''' nothing but still reach the success message.
    ''' </summary>
    Private Sub BtnReject_Click(sender As Object, e As EventArgs) Handles BtnReject.Click
        Try
            Dim arrTrx As Int32() = GridViewTran.GetSelectedRows
            If arrTrx.Count <= 0 Then
                MessageBox.Show(MYLanguage.Str_NoCheckedTrade, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Each row is saved within its own loop pass, so a failure part-way through leaves the
            ' earlier rows already rejected.
            For Each _Index As Int32 In arrTrx
                If CmbCAClass.Text = "UTF" Then
                    Dim v_tblApprovalTrn As New RS_SDFCompliance.DsProRskMo.FoAAAApprovalTrnDataTable
                    If _Index > -1 Then
                        Dim v_approvalTrnRow = v_tblApprovalTrn.NewFoAAAApprovalTrnRow
                        v_approvalTrnRow.qApprovalID = FendarenServices.UtilityService.GetFendarenRunNo("APR")
                        v_approvalTrnRow.qEventTrxID = GridViewTran.GetRowCellValue(_Index, "DealID").ToString
                        v_approvalTrnRow.ComplianceAssetClass = CmbCAClass.Text
                        v_approvalTrnRow.TradeDate = CDate(GridViewTran.GetRowCellValue(_Index, "TradeDate").ToString)
                        v_approvalTrnRow.qFundCode = GridViewTran.GetRowCellValue(_Index, "qFundCode").ToString
                        v_approvalTrnRow.qStockCode = GridViewTran.GetRowCellValue(_Index, "qStockCode").ToString
                        v_approvalTrnRow.NetProceed = GridViewTran.GetRowCellValue(_Index, "Proceed").ToString
                        v_approvalTrnRow.ApprovedTime = FendarenServices.UtilityService.g_dtSysNow
                        v_approvalTrnRow.ApprovedBy = SecurityManager.CurrentUser.U_ID
                        v_approvalTrnRow.Remark = "Approval Request Rejected"
                        v_approvalTrnRow.ReversalFlag = False
                        v_approvalTrnRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        v_approvalTrnRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                        v_tblApprovalTrn.Rows.Add(v_approvalTrnRow)
                    End If

                    ' The status update keys on qUTFTrnID, the column that LoadUTFTrn copies into
                    ' DealID.
                    If _Index > -1 Then FendarenServices.RadarUTFService.UpdateFoUTFPositionTrnStatusByTrnID("R", GridViewTran.GetRowCellValue(_Index, "qUTFTrnID").ToString)
                    FendarenServices.SDFComplianceService.UpdateFoAAAApprovalTrn(v_tblApprovalTrn)
                End If

                If CmbCAClass.Text = "FUND EXPENSES" Then
                    Dim v_tblApprovalTrn As New RS_SDFCompliance.DsProRskMo.FoAAAApprovalTrnDataTable
                    Dim v_DT As DataTable = New DataTable("v_DT")
                    Dim colPaymentID As DataColumn = New DataColumn("qPaymentID", GetType(String))
                    v_DT.Columns.Add(colPaymentID)
                    Dim colAction As DataColumn = New DataColumn("Action", GetType(String))
                    v_DT.Columns.Add(colAction)

                    If _Index > -1 Then
                        Dim v_approvalTrnRow = v_tblApprovalTrn.NewFoAAAApprovalTrnRow
                        v_approvalTrnRow.qApprovalID = FendarenServices.UtilityService.GetFendarenRunNo("APR")
                        v_approvalTrnRow.qEventTrxID = GridViewTran.GetRowCellValue(_Index, "DealID").ToString
                        v_approvalTrnRow.ComplianceAssetClass = "FUNDEXP"
                        v_approvalTrnRow.TradeDate = CDate(GridViewTran.GetRowCellValue(_Index, "PaymentDate").ToString)
                        v_approvalTrnRow.qFundCode = GridViewTran.GetRowCellValue(_Index, "qFundCode").ToString
                        v_approvalTrnRow.qStockCode = ""
                        v_approvalTrnRow.NetProceed = GridViewTran.GetRowCellValue(_Index, "Proceed").ToString
                        v_approvalTrnRow.ApprovedTime = FendarenServices.UtilityService.g_dtSysNow
                        v_approvalTrnRow.ApprovedBy = SecurityManager.CurrentUser.U_ID
                        v_approvalTrnRow.Remark = "Approval Request Rejected"
                        v_approvalTrnRow.ReversalFlag = False
                        v_approvalTrnRow.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                        v_approvalTrnRow.KeyInBy = SecurityManager.CurrentUser.U_ID
                        v_tblApprovalTrn.Rows.Add(v_approvalTrnRow)

                        Dim Row As DataRow = v_DT.NewRow()
                        Row("qPaymentID") = GridViewTran.GetRowCellValue(_Index, "DealID").ToString
                        Row("Action") = "R"
                        v_DT.Rows.Add(Row)
                    End If

                    Dim sMessage As String = ""
                    ' A failed payment save shows sMessage and stops at this row, with no success
                    ' message and no reload.
                    If Not FendarenServices.RadarPortFolioService.SaveFundExpensesPaymentByPaymentIDAction(v_DT, sMessage) Then
                        XtraMessageBox.Show(sMessage, MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    FendarenServices.SDFComplianceService.UpdateFoAAAApprovalTrn(v_tblApprovalTrn)

                End If
            Next

            ' The count reported is the number of selected handles.
            MessageBox.Show("You have successfully rejected " + arrTrx.Count.ToString + " transaction(s).", MYLanguage.Str_Saved, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Initial(False)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' For index 7, paints a row's cells yellow with orange-red text when it is "Pending Upload"
    ''' and the selected rows sharing its qFundCode and PayCurrency total more than its
    ''' CashAvailable. This repeats the BtnApprove_Click check for display. The row itself counts
    ''' only if it is selected. Example: an unselected row with CashAvailable 400 and one selected
    ''' row of the same fund and currency at 500 is highlighted.
    ''' </summary>
    Private Sub GridView_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridViewTran.CustomDrawCell
        Try
            If CmbCAClass.SelectedIndex = 7 Then
                Dim v_Status As String = GridViewTran.GetRowCellValue(e.RowHandle, "AppStatus")
                Dim v_Proceed As Double = CDbl(GridViewTran.GetRowCellValue(e.RowHandle, "Proceed"))
                Dim v_CashAvailable As Double = CDbl(GridViewTran.GetRowCellValue(e.RowHandle, "CashAvailable"))
                Dim v_AmountLocalCcy As Double = 0

                v_AmountLocalCcy = 0
                ' The selection is read again for every cell drawn, so the highlight follows
                ' selection changes as the grid repaints.
                Dim arrTrx As Int32() = GridViewTran.GetSelectedRows
                For Each _SubIndex As Int32 In arrTrx
                    If (GridViewTran.GetRowCellValue(_SubIndex, "qFundCode") = GridViewTran.GetRowCellValue(e.RowHandle, "qFundCode") And GridViewTran.GetRowCellValue(_SubIndex, "PayCurrency") = GridViewTran.GetRowCellValue(e.RowHandle, "PayCurrency")) Then
                        v_AmountLocalCcy = v_AmountLocalCcy + CDbl(GridViewTran.GetRowCellValue(_SubIndex, "Proceed"))
                    End If
                Next

                If (v_AmountLocalCcy > v_CashAvailable And v_Status = "Pending Upload") Then
                    e.Appearance.BackColor = Color.Yellow
                    e.Appearance.ForeColor = Color.OrangeRed
                    e.Appearance.Options.UseBackColor = True
                    e.Appearance.Options.UseForeColor = True
                Else
                    ' Otherwise the custom colours are switched off so the grid's default
                    ' appearance applies.
                    e.Appearance.Options.UseBackColor = False
                    e.Appearance.Options.UseForeColor = False
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

End Class
