' Lists outstanding securities-lending and borrowing positions for a chosen security and fund, and
' lets the user add, reverse, split or edit them. Both filter combos share one pair of event
' handlers, which call LoadCmbCtrl to fill the lookup from the service by control name. A search
' then pulls the positions for the current business date into the grid through LoadGridData. Each
' action run from a grid row, and each dialog that closes, ends by calling LoadGridData, so the
' grid always shows the server's state after a change.
Imports System.Transactions
Imports DevExpress.Utils.Drawing.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports FendarenServiceRef

Public Class UcRSBLTransactionList
    Public Sub New()

        ' This call is required by the designer.
        Call InitializeComponent()
        ' Both combos are wired to the same two handlers; LoadCmbCtrl tells them apart by the
        ' control's Name, so renaming either control stops its lookup from loading.
        AddHandler cmbFundCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbFundCode.ButtonPressed, AddressOf comboControl_ButtonPressed

        AddHandler cmbSecCode.ProcessNewValue, AddressOf comboControl_ProcessNewValue
        AddHandler cmbSecCode.ButtonPressed, AddressOf comboControl_ButtonPressed

        ' Add any initialization after the InitializeComponent() call.
        Call ApplyUIText()
    End Sub

    Private Sub ApplyUIText()
        GrpFilter.Text = MYLanguage.Hdr_FilterCriteria
        lblSecCode.Text = MYLanguage.Lbl_SecurityCode
        lblFundCode.Text = MYLanguage.Lbl_FundCode
        btnNew.Text = MYLanguage.Btn_New
        BtnSearch.Text = MYLanguage.Btn_Search

        gvColParcelID.Caption = MYLanguage.Col_ParcelID
        gvColTranType.Caption = MYLanguage.Col_TransactionType
        gvColqStockCode.Caption = MYLanguage.Col_Security
        gvColqFundCode.Caption = MYLanguage.Col_FundCode
        gvColqCPCode.Caption = MYLanguage.Col_CLA
        gvColTradeDate.Caption = MYLanguage.Col_TradeDate
        gvColSettleDate.Caption = MYLanguage.Col_SettleDate
        gvColMaturityDate.Caption = MYLanguage.Col_MaturityDate
        gvColUnitFaceValue.Caption = MYLanguage.Col_Unit
        gvColLendingFeeRate.Caption = MYLanguage.Col_LendingFeeRate

        cmbSecCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Security, MYLanguage.Stc_Security)
        cmbFundCode.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        BtnSearch.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Search, MYLanguage.Stc_Search)
        btnNew.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_NewTran, MYLanguage.Stc_NewTran)
    End Sub

    ''' <summary>
    ''' Only the drop-down arrow (Combo kind) triggers a reload. The list is fetched unfiltered each
    ''' time it opens, so it reflects current server data rather than a cached list.
    ''' </summary>
    Private Sub comboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Combo Then
                LoadCmbCtrl(sender)
                ' sender is typed Object, so ShowPopup is a late-bound call resolved at run time
                ' against the LookUpEdit.
                sender.showpopup()
            End If
        Catch ex As Exception
            ' The policy's return value decides whether the exception is rethrown after handling;
            ' the same pattern closes every handler in this class.
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Typed text that doesn't match an item is used as a search key, so the list is narrowed on
    ''' the server and the popup reopened with the results.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs)
        Try
            ' In VB, comparing a string with Nothing treats empty text the same as Nothing, so a
            ' blank box skips the reload.
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' s, h and w are pipe-separated lists that line up by position: field name, column header and
    ''' column width. For example, qStockCode gets the header "Security Code" and a width of 100.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_skey As String = Nothing)
        Try
            Select Case CType(v_ObjCtrl, Control).Name
                Case "cmbSecCode"
                    Dim s As String = "qStockCode|StockName"
                    Dim h As String = "Security Code|Security Name"
                    Dim w As String = "100|250"
                    Dim d As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    ' The lookup excludes rows whose qProductType is CSH. v_skey narrows the
                    ' result when the user has typed text.
                    d = FendarenServices.UtilityService.GetLookUpData(s, "aaAAASecuritySdf",
                                                                               v_skey,
                                                                               " qProductType <> 'CSH'", Nothing, Nothing)
                    ' The synthetic ALL row is inserted at index 0 only for an unkeyed load, so it
                    ' appears first in the full list and is absent from keyed searches.
                    If v_skey = Nothing Then
                        Dim row1 As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                        row1 = d.NewGeneralLookUpRow
                        row1("qStockCode") = "ALL"
                        row1("StockName") = "ALL Stock"
                        d.Rows.InsertAt(row1, 0)
                    End If

                    ModClientUtility.SetCMB(v_ObjCtrl, d, s, h, w, 0, 0)
                Case "cmbFundCode"
                    Dim s As String = "qFundCode|FundName"
                    Dim h As String = "Fund Code|Fund Name"
                    Dim w As String = "100|250"
                    Dim d As RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
                    d = FendarenServices.UtilityService.GetLookUpData(s, "aaAAAFundSdf",
                                                                               v_skey,
                                                                               " Inactive = 0 AND ShadowFlag = 0", Nothing, Nothing)
                    If v_skey = Nothing Then
                        Dim row1 As RS_UtilityService.dsSDFGeneral.GeneralLookUpRow
                        row1 = d.NewGeneralLookUpRow
                        row1("qFundCode") = "ALL"
                        row1("FundName") = "ALL Fund"
                        d.Rows.InsertAt(row1, 0)
                    End If

                    ModClientUtility.SetCMB(v_ObjCtrl, d, s, h, w, 0, 0)
            End Select
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub UcRPSecLending_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Starting both filters at ALL means a first search with no changes returns every
            ' outstanding position.
            cmbFundCode.SetMyValue("ALL")
            cmbSecCode.SetMyValue("ALL")

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub


    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Try
            ' The Using block disposes the modal form once it closes. The grid is reloaded
            ' whatever the dialog's result, so a saved transaction shows up at once.
            Using oSBLTrn As New FormSBLTransaction
                oSBLTrn.ShowDialog()
            End Using
            LoadGridData()
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Try
            ' The search runs only when dvpSearch's validation rules pass.
            If dvpSearch.Validate() Then
                LoadGridData()
            End If
        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    Private Sub RepositoryItemButtonEdit_ButtonPressed(sender As Object, e As ButtonPressedEventArgs) Handles RepositoryItemButtonEdit.ButtonPressed
        ' The row handle is captured once, before any dialog opens, so every cell read below
        ' refers to the same row even if the focus moves.
        Dim vFocusedRowHandle As Integer = GridView.FocusedRowHandle
        ' The scope commits only when Complete is reached. An exception skips it, so any work
        ' enlisted in the ambient transaction is rolled back.
        Using vScope As New TransactionScope
            Try

                ' Button index 0 reverses the position, 1 opens the split dialog and 2 opens the
                ' edit dialog. Reverse and edit are both refused while SettFlag is set.
                If e.Button.Index = 0 Then
                    If GridView.GetRowCellValue(vFocusedRowHandle, "SettFlag") Then
                        MessageBox.Show(MYLanguage.Str_CannotReverseSettledTransaction, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Else
                        If MessageBox.Show(MYLanguage.Str_AreYouSureToReverse, MYLanguage.Str_Confirm, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                            ' The parcel is reversed first, using its settle and trade dates.
                            ' RollSBL then runs for the same trade date, fund and stock, so it
                            ' operates on the data after the reversal.
                            FendarenServices.RadarPortFolioService.TranReverse(CType(GridView.GetRowCellValue(vFocusedRowHandle, "ParcelID"), String), GridView.GetRowCellValue(vFocusedRowHandle, "SettleDate"), GridView.GetRowCellValue(vFocusedRowHandle, "TradeDate"))
                            FendarenServices.ProcessingService.RollSBL(GridView.GetRowCellValue(vFocusedRowHandle, "TradeDate"), GridView.GetRowCellValue(vFocusedRowHandle, "qFundCode"), GridView.GetRowCellValue(vFocusedRowHandle, "qStockCode"), False, "")

                            MessageBox.Show(MYLanguage.Str_TrnReverseDone, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            LoadGridData()
                        End If
                    End If
                ElseIf e.Button.Index = 1 Then

                    Dim oSBLSplit As New FormSBLSplitTransaction
                    ' The parcel ID has to be passed in before ShowDialog so the split form opens
                    ' on this row.
                    oSBLSplit.Set_ID(CType(GridView.GetRowCellValue(vFocusedRowHandle, "ParcelID"), String))
                    oSBLSplit.ShowDialog()
                    LoadGridData()

                ElseIf e.Button.Index = 2 Then
                    Using oSBLTrn As New FormSBLTransaction
                    If GridView.GetRowCellValue(vFocusedRowHandle, "SettFlag") Then
                        MessageBox.Show(MYLanguage.Str_CannotEditSettledTransaction, MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Else
                        oSBLTrn.Set_ParcelID(CType(GridView.GetRowCellValue(vFocusedRowHandle, "ParcelID"), String))
                        oSBLTrn.ShowDialog()
                        LoadGridData()
                    End If
                    End Using
                End If

                ' Complete is reached only when the chosen branch finishes without throwing,
                ' including the case where the user declines or is stopped.
                vScope.Complete()
            Catch ex As Exception
                vScope.Dispose()
                If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
            End Try
        End Using
    End Sub

    Private Sub LoadGridData()
        Try
            Dim dt As RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable = New RS_Transaction.DsProGenBo.BoAAAPositionTrnDataTable
            Dim sFundCode As String = ""
            Dim sSecCode As String = ""

            ' The ToUpper comparison makes any casing of ALL map to "%%", so the service receives
            ' that pattern rather than the literal word.
            If cmbSecCode.Text.ToUpper = "ALL" Then
                sSecCode = "%%"
            Else
                sSecCode = cmbSecCode.Text
            End If

            If cmbFundCode.Text.ToUpper = "ALL" Then
                sFundCode = "%%"
            Else
                sFundCode = cmbFundCode.Text
            End If

            ' GetBoBizDate(0, 0) supplies the business date that the outstanding positions are
            ' read as of.
            dt = FendarenServices.TransactionService.GetBoAAAPositionTrn_SBL_Outstanding(FendarenServices.UtilityService.GetBoBizDate(0, 0), sSecCode, sFundCode)

            ' Each call gets a fresh table from the service, so adding the computed TranType
            ' column here does not collide with a column from an earlier load.
            dt.Columns.Add(New DataColumn("TranType", GetType(String)))

            For i As Integer = 0 To dt.Rows.Count - 1
                ' Only trade code ZO is shown as "Lending To". Every other code, including an
                ' unexpected one, falls through to "Borrowed From".
                If dt(i).qTrnCode = "ZO" Then
                    dt(i).Item("TranType") = "Lending To"
                Else
                    dt(i).Item("TranType") = "Borrowed From"
                End If

            Next

            ' The old table is unbound before the new one, which carries the added TranType
            ' column, is bound. BestFitColumns then sizes the columns to the new data.
            GridSecLending.DataSource = Nothing
            GridSecLending.DataSource = dt
            GridView.BestFitColumns()

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds an offsetting journal for an existing one. If the ID returns no lines, nothing is
    ''' written.
    ''' </summary>
    Private Sub ReverseManualJournal(ByVal v_sJournalID As String)
        Try
            Dim vdtJournals As FendarenServiceRef.RS_Accounting.DsProGenBo.BoAAAManualJournalTrnDataTable = New FendarenServiceRef.RS_Accounting.DsProGenBo.BoAAAManualJournalTrnDataTable
            vdtJournals = FendarenServices.AccountingService.GetBoAAAManualJournalTrnByJournalID(v_sJournalID)
            If vdtJournals.Rows.Count > 0 Then
                ' A single JV number is drawn once and shared by every reversal line, so the lines
                ' group as one new journal. Each line still draws its own MAN GL key.
                Dim sJournalID As String = FendarenServices.UtilityService.GetFendarenRunNo("JV")
                Dim dtJournal As FendarenServiceRef.RS_Accounting.DsProGenBo.BoAAAManualJournalTrnDataTable = New FendarenServiceRef.RS_Accounting.DsProGenBo.BoAAAManualJournalTrnDataTable
                For i As Integer = 0 To vdtJournals.Rows.Count - 1
                    Dim drNew As FendarenServiceRef.RS_Accounting.DsProGenBo.BoAAAManualJournalTrnRow = dtJournal.NewRow
                    drNew.GLKey = FendarenServices.UtilityService.GetFendarenRunNo("MAN")
                    drNew.JournalID = sJournalID
                    drNew.GLCode = vdtJournals(i).GLCode
                    drNew.qFundCode = vdtJournals(i).qFundCode
                    drNew.qCurrencyCode = vdtJournals(i).qCurrencyCode
                    drNew.AccDate = vdtJournals(i).AccDate
                    drNew.Description = "Reversal for - " & vdtJournals(i).JournalID
                    ' Negating each amount cancels the original line. For example, 150.00 becomes
                    ' -150.00 on the same GL code, fund and currency.
                    drNew.Amount = vdtJournals(i).Amount * -1
                    drNew.TrialBalanceRef = vdtJournals(i).TrialBalanceRef
                    drNew.UnitPricingFlag = vdtJournals(i).UnitPricingFlag
                    ' Approval details are copied from the original line, while key-in time and
                    ' user are stamped fresh from the system clock and the current user.
                    drNew.ApprovalStatus = vdtJournals(i).ApprovalStatus
                    drNew.AppDtTime = vdtJournals(i).AppDtTime
                    drNew.AppOrRejBy = vdtJournals(i).AppOrRejBy
                    drNew.AutoPostFlag = vdtJournals(i).AutoPostFlag
                    drNew.KeyInDate = FendarenServices.UtilityService.g_dtSysNow
                    drNew.KeyInBy = SecurityManager.CurrentUser.U_ID
                    dtJournal.Rows.Add(drNew)
                Next
                ' All reversal lines are sent together in one update call after the loop.
                FendarenServices.AccountingService.UpdateBoAAAManualJournalTrn(dtJournal)
            End If

        Catch ex As Exception
            If (ExceptionPolicy.HandleException(ex, "PresentationPolicy")) Then Throw
        End Try

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)

    End Sub
End Class
