' Downloads settled maturity cash transactions for a trade date and an optional fund, lets the
' user enter an interest or profit adjustment per row in a grid, and writes confirmed adjustments
' back through two service calls. The constructor applies localized text and wires the fund lookup
' events, and Load resets the filters. The download button fills dt through GridBinding, which
' also adds the client-only Selection, Total and TranIncomeAdj columns. Editing TranIncomeAdj
' recalculates Total, and the save button walks the selected grid rows. dt is both the grid's data
' source and the table that select-all writes into.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports FendarenServiceRef
Public Class UCRCSettlementAdjForMaturity

    ''' <summary>
    ''' Replaced on every download by GridBinding. Select-all writes into it by data source index,
    ''' so it must be the table currently bound to GridControl1.
    ''' </summary>
    Private dt As New FendarenServiceRef.RS_CashService.DsProCshBo.pBoCshDownloadAllSettledMaturityTransactionDataTable
    ''' <summary>
    ''' A field initializer, so it is read once when the control is constructed; Init keeps using
    ''' that value for the life of the instance.
    ''' </summary>
    Private dtBoBizDate As Date = FendarenServices.UtilityService.GetBoBizDate()
    ''' <summary>
    ''' Converted with CType; when True, ApplyUIText switches interest wording to profit wording.
    ''' </summary>
    Public bIslamicGlobalFlag As Boolean = CType(FendarenServices.UtilityService.GetCompanySetting("CoIslamicFlag"), Boolean)

    ''' <summary>
    ''' This and the following message strings stay empty until ApplyUIText fills them. The message
    ''' boxes in GridBinding and btnSaveAdjustment_Click are built from them.
    ''' </summary>
    Public strNoRecord As String = ""
    Public strMsgTotal As String = ""
    Public strMsgInterestAdjustSuccessful As String = ""
    Public strConfirmToAdjustInterst As String = ""
    Public strTranID As String = ""
    Public strAdjustment As String = ""
    Public strSettleAmount As String = ""
    Public strUseAtOwnRisk As String = ""
    Public strReAdjustConfirmation As String = ""
    Public strMsgSelectOneRow As String = ""
    Public strMsgHdrSelectOneRow As String = ""


    ''' <summary>
    ''' The Islamic block runs after the default captions and overwrites the interest captions and
    ''' strSettleAmount. Moving it earlier would let the defaults win.
    ''' </summary>
    Private Sub ApplyUIText()
        lblFund.Text = MYLanguage.Lbl_Fund
        lblTradeDate.Text = MYLanguage.Lbl_TradeDate
        GvSelection.Caption = MYLanguage.Col_Select
        GvFund.Caption = MYLanguage.Col_Fund
        GvPrinciple.Caption = MYLanguage.Col_Principle
        GvInterestReceived.Caption = MYLanguage.Col_InterestReceived
        GvAdjustmentInterest.Caption = MYLanguage.Col_AdjustmentInterest
        GvTotalPI.Caption = MYLanguage.Col_TotalPI
        GvRate.Caption = MYLanguage.Col_Rate
        GvFinancialInstitution.Caption = MYLanguage.Col_FinancialInstitition
        GvPaymentEntity.Caption = MYLanguage.Col_PaymentEntity
        GvTransactionCode.Caption = MYLanguage.Col_TransactionCode
        GvCashEventID.Caption = MYLanguage.Col_CashEventID
        GvStockCode.Caption = MYLanguage.Col_StockCode
        GvMatureDate.Caption = MYLanguage.Col_MaturityDate
        GvSettleID.Caption = MYLanguage.Col_SettleID
        chkSelectAll.Text = MYLanguage.Str_SelectAll
        btnLoadAll.Text = MYLanguage.Btn_Download
        btnSaveAdjustment.Text = MYLanguage.Btn_SaveAdjustment
        strNoRecord = MYLanguage.Str_NoRecord
        strMsgTotal = MYLanguage.Str_MsgTotal
        strMsgInterestAdjustSuccessful = MYLanguage.Str_MsgInterestAdjustSuccessful
        strConfirmToAdjustInterst = MYLanguage.Str_ConfirmToAdjustInterst
        strTranID = MYLanguage.Str_TranID
        strAdjustment = MYLanguage.Str_Adjustment
        strSettleAmount = MYLanguage.Str_SettleAmount
        strUseAtOwnRisk = MYLanguage.Str_UseAtOwnRisk
        strReAdjustConfirmation = MYLanguage.Str_ReAdjustConfirmation
        strMsgHdrSelectOneRow = MYLanguage.Str_NoRowSelected
        strMsgSelectOneRow = MYLanguage.Str_NoRowSelectedContent
        chkSelectAll.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SelectAll, MYLanguage.Stc_SelectAll)
        btnLoadAll.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_DownloadForAdjustment, MYLanguage.Stc_DownloadForAdjustment)
        btnSaveAdjustment.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_SaveAdjustmentProfit, MYLanguage.Stc_SaveAdjustmentProfit)
        If bIslamicGlobalFlag = True Then
            GvInterestReceived.Caption = MYLanguage.Col_ProfitReceived
            GvAdjustmentInterest.Caption = MYLanguage.Col_AdjustmentProfit
            GvTotalPI.Caption = MYLanguage.Col_TotalPP
            GvRate.Caption = MYLanguage.Col_Rate
            strSettleAmount = MYLanguage.Str_SettleAmountProfit
        End If
    End Sub

    ''' <summary>
    ''' InitializeComponent must come first, because ApplyUIText and AddHandler touch controls that
    ''' exist only after it runs.
    ''' </summary>
    Sub New()
        Try
            InitializeComponent()
            ApplyUIText()
            AddHandler cmbFundCode.ButtonPressed, AddressOf cmbControl_ButtonPressed
            AddHandler cmbFundCode.ProcessNewValue, AddressOf CmbControl_ProcessNewValue
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Matches the control name case-insensitively through UCase; any control other than
    ''' cmbFundCode is left untouched. The filter limits funds to those returned by
    ''' fn_GetFundListByUser for the current user. Single quotes in the user ID are doubled so the
    ''' ID stays inside one SQL string literal.
    ''' </summary>
    Private Sub LoadCMB(ByVal v_ObjCmb As DevExpress.XtraEditors.LookUpEdit, Optional ByVal v_sKey As String = Nothing)
        Select Case UCase(v_ObjCmb.Name)
            Case "CMBFUNDCODE"
                ModClientUtility.QuickCMBLoad("FUNDSDF", v_ObjCmb, v_sKey, " qFundCode IN (SELECT qFundCode FROM dbo.fn_GetFundListByUser('" & Replace(FendarenServiceRef.SecurityManager.CurrentUser.U_ID, "'", "''") & _
                "'))")
        End Select
    End Sub

    ''' <summary>
    ''' Both branches do the same thing: any button press reloads the fund list and opens the popup.
    ''' sender is used late-bound as the editor.
    ''' </summary>
    Private Sub cmbControl_ButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
        Try
            If e.Button.Kind = ButtonPredefines.Plus Then
                LoadCMB(sender)
                sender.ShowPopup()
            Else
                LoadCMB(sender)
                sender.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs when typed text does not match a list entry; the typed text is passed as the lookup key
    ''' before the popup opens. Empty text compares equal to Nothing in Visual Basic, so it is
    ''' skipped.
    ''' </summary>
    Private Sub CmbControl_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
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


    Private Sub UCRCSettlementAdjForMaturity_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Init()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Resets the fund filter and the select-all box, and sets the trade date to the business date
    ''' captured at construction.
    ''' </summary>
    Sub Init()
        Try
            cmbFundCode.Text = ""
            chkSelectAll.Checked = False
            dtTradeDate.DateTime = dtBoBizDate
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub btnLoadAll_Click(sender As Object, e As EventArgs) Handles btnLoadAll.Click
        Try
            GridControl1.DataSource = Nothing
            GridBinding()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' An empty fund box is sent to the service as Nothing instead of an empty string.
    ''' </summary>
    Sub GridBinding()
        GridControl1.DataSource = Nothing
        Dim strFund As String
        If cmbFundCode.Text.Length > 0 Then strFund = cmbFundCode.Text Else strFund = Nothing
        dt = FendarenServices.CashService.DownloadAllSettledMaturity(MdlGlobalVariable.g_CurrentCompanyID, dtTradeDate.DateTime, strFund, FendarenServiceRef.SecurityManager.CurrentUser.U_ID)

        ' These three columns exist only on the client and are added to each downloaded table
        ' before it is bound.
        dt.Columns.Add(New DataColumn("Selection", GetType(Boolean)))
        dt.Columns.Add(New DataColumn("Total", GetType(Decimal)))
        dt.Columns.Add(New DataColumn("TranIncomeAdj", GetType(Decimal)))
        For i As Integer = 0 To dt.Rows.Count - 1
            dt(i).Item("Selection") = False
            ' Amounts are made positive before Total is computed. For example, UnitFaceValue
            ' -10000 and TranIncome -250 become 10000 and 250, giving Total 10250. The adjustment
            ' starts at 0.
            dt(i).Item("UnitFaceValue") = Math.Abs(dt(i).Item("UnitFaceValue"))
            dt(i).Item("TranIncome") = Math.Abs(dt(i).Item("TranIncome"))
            dt(i).Item("TranIncomeAdj") = 0
            dt(i).Item("Total") = CDbl(dt(i).Item("UnitFaceValue") + dt(i).Item("TranIncome"))
        Next
        ' With no rows the grid stays unbound, since DataSource was cleared at the top, and only
        ' the no-record message appears.
        If dt.Rows.Count > 0 Then
            GridControl1.DataSource = dt
            GridControl1.ForceInitialize()
            GridView1.BestFitColumns()
            chkSelectAll.Checked = False
        Else
            MsgBox(strNoRecord)
        End If
    End Sub

    ''' <summary>
    ''' Keeps Total in step with an edited adjustment. Zero restores face value plus original
    ''' income. A nonzero value replaces the original income, with its sign as typed: face 10000 and
    ''' adjustment 300 give 10300. A blank value is reset to 0.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Dim objGridView As GridView = CType(sender, GridView)
        If e.Column.FieldName = "TranIncomeAdj" Then
            If e.Value.ToString <> "" Then
                If e.Value = 0 Then
                    objGridView.SetRowCellValue(e.RowHandle, "Total", CDbl(objGridView.GetRowCellValue(e.RowHandle, "TranIncome") + objGridView.GetRowCellValue(e.RowHandle, "UnitFaceValue")))
                Else
                    objGridView.SetRowCellValue(e.RowHandle, "Total", CDbl(e.Value + objGridView.GetRowCellValue(e.RowHandle, "UnitFaceValue")))
                End If
            Else
                objGridView.SetRowCellValue(e.RowHandle, "TranIncomeAdj", 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only rows visible in the view are changed. Each view handle is mapped to its data source
    ''' index so that sorted or filtered rows update the right dt row. CBool of CheckState gives
    ''' False for Unchecked and True for both Checked and Indeterminate.
    ''' </summary>
    Private Sub chkSelectAll_CheckStateChanged(sender As Object, e As EventArgs) Handles chkSelectAll.CheckStateChanged
        Try
            Dim dataSourceIndex As Integer
            For i As Integer = 0 To GridView1.RowCount - 1
                dataSourceIndex = GridView1.ViewRowHandleToDataSourceIndex(i)
                dt(dataSourceIndex)("Selection") = CBool(chkSelectAll.CheckState)
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub



    ''' <summary>
    ''' Each selected row is confirmed and saved on its own. The new settle amount is face value
    ''' plus the absolute adjustment: face 10000 with adjustment -300 or 300 gives 10300.
    ''' </summary>
    Private Sub btnSaveAdjustment_Click(sender As Object, e As EventArgs) Handles btnSaveAdjustment.Click
        Try
            Dim objGridView As GridView = CType(GridView1, GridView)
            Dim intCount As Integer = 0
            Dim bResult, bSelect As Boolean
            bResult = False
            bSelect = False
            ' Walks row handles 0 to RowCount-1 in view order, so only rows visible in the view
            ' are considered.
            For i As Integer = 0 To CInt(objGridView.RowCount - 1)
                If objGridView.GetRowCellValue(i, "Selection") = True Then
                    bSelect = True
                    Dim decInterest As Decimal = objGridView.GetRowCellValue(i, "TranIncomeAdj")
                    Dim i_settleamount As String() = New String(1) {}

                    Dim dtTBDate As Date = CDate(objGridView.GetRowCellValue(i, "TradeDate"))
                    Dim strSettleID As String = (objGridView.GetRowCellValue(i, "SettleID"))
                    Dim dblAdjNewProcess As Double = Convert.ToDouble(CDec(objGridView.GetRowCellValue(i, "UnitFaceValue") + Math.Abs(decInterest)))

                    i_settleamount(0) = String.Format("{0},{1},{2},,CSH", CStr(objGridView.GetRowCellValue(i, "qEventTrxID")), CStr(dblAdjNewProcess), CStr(0))
                    Dim intCloseCycle As Integer
                    Dim dtTBBizDate As Date
                    intCloseCycle = FendarenServices.UtilityService.GetCloseCycle(objGridView.GetRowCellValue(i, "qFundCode"), objGridView.GetRowCellValue(i, "qStockCode"))
                    dtTBBizDate = FendarenServices.UtilityService.GetBoBizDate(intCloseCycle)
                    ' The prompt lines are joined with CR LF. Answering No leaves the row selected
                    ' and unsaved.
                    If MsgBox(strConfirmToAdjustInterst & Chr(13) & Chr(10) & strTranID & objGridView.GetRowCellValue(i, "qEventTrxID") & Chr(13) & Chr(10) & strAdjustment & decInterest & Chr(13) & Chr(10) & strSettleAmount & dblAdjNewProcess & Chr(13) & Chr(10) & strUseAtOwnRisk, vbYesNo, strReAdjustConfirmation) = vbYes Then
                        ' The settlement and the position are updated in one TransactionScope,
                        ' completed only when the position update answers True, so a position
                        ' update that fails or answers False leaves the settlement as it was too.
                        ' Only the position update's return value counts towards intCount.
                        Using ts As New Transactions.TransactionScope
                            FendarenServices.RadarPortFolioService.UpdateSettlementTrnBySettleIDForCshMaturity(strSettleID, dblAdjNewProcess)

                            ' Sends the adjustment negated, with 300 becoming -300, together with
                            ' the same face-plus-absolute-adjustment amount used for the
                            ' settlement.
                            bResult = FendarenServices.RadarCashService.UpdatePostionTrnTranIncomeByEventID(objGridView.GetRowCellValue(i, "qEventTrxID"), objGridView.GetRowCellValue(i, "TranIncomeAdj") * -1, objGridView.GetRowCellValue(i, "UnitFaceValue") + Math.Abs(objGridView.GetRowCellValue(i, "TranIncomeAdj")), FendarenServiceRef.SecurityManager.CurrentUser.U_ID)
                            If bResult = True Then ts.Complete()
                        End Using
                        ' bResult ends up holding the last confirmed row's result; the summary
                        ' message below depends on intCount.
                        If bResult = True Then intCount += 1 : bResult = True Else bResult = False
                        ' Runs after every confirmed row, whether or not the save succeeded, so a
                        ' failed row must be reselected before it is tried again.
                        objGridView.SetRowCellValue(i, "Selection", False)
                    End If
                End If
            Next
            ' Shown only when no row was selected at all; rows the user declined still count as
            ' selected.
            If bSelect = False Then
                MsgBox(strMsgSelectOneRow, vbExclamation, strMsgHdrSelectOneRow)
            End If
            ' The summary appears only when at least one row's position update returned True.
            If intCount > 0 Then
                MsgBox(strMsgTotal & intCount & strMsgInterestAdjustSuccessful)
            End If
            objGridView = Nothing
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
