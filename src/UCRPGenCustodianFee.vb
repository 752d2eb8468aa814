' Lists the position transactions and their settlements for a chosen date, fund, stock or
' transaction ID, and reverses the ticked transactions or settlements through the portfolio
' service. The filter combos fill their drop-downs from lookup calls, and the transaction ID combo
' needs the fund and stock to be chosen first. LoadTrnIntoGrid links the transaction table and the
' settlement table as master and detail in one grid. A custom summary on the Selection column
' counts the ticked transactions into iTotalChecked, which btnReverse_Click then checks and
' reports. Both reverse buttons pass dtAccDate as the accounting date, and chkDate and the
' accounting date picker keep that value up to date.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.pBoAAAPositionTranSettMasterDetailSelectDataTable
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenBo.pBoAAAPositionSettMasterDetailSelectDataTable

Public Class UCRPGenCustodianFee

    ''' <summary>
    ''' Master rows of the grid; LoadTrnIntoGrid replaces it on every load and adds the Selection
    ''' and Settled columns.
    ''' </summary>
    Private DTTran As New FendarenServiceRef.RS_RadarPortFolio.dsProGenBo.pBoAAAPositionTranSettMasterDetailSelectDataTable
    ''' <summary>
    ''' Detail rows shown under each transaction; btnRevSett_Click reads the Selection ticks
    ''' straight from this table.
    ''' </summary>
    Private DTSett As New FendarenServiceRef.RS_RadarPortFolio.dsProGenBo.pBoAAAPositionSettMasterDetailSelectDataTable

    ''' <summary>
    ''' Filled only by GridView1_CustomSummaryCalculate; btnReverse_Click refuses to run while it is
    ''' zero and shows it as the number reversed.
    ''' </summary>
    Private iTotalChecked As Integer = 0
    ''' <summary>
    ''' Accounting date passed to both reversal calls; it starts at the business date and is changed
    ''' by chkDate and the accounting date picker.
    ''' </summary>
    Private dtAccDate As Date = UtilityService.GetBoBizDate(0, 0)

    Public Sub Initialize()
        Try
            Me.dtpAccountingDate.Text = UtilityService.GetBoBizDate(0, 0)
            Me.dtpReversalDate.Text = UtilityService.GetBoBizDate(0, 0)

            Me.dtpTranDate.Text = UtilityService.GetBoBizDate(0, 0)

            ' Clears both tables so no rows from an earlier load stay when the control starts.
            DTSett.Clear()
            DTTran.Clear()

            Dim tsRefreshInterval As New TimeSpan(0, 0, 40)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try
    End Sub

    Private Sub ApplyUIText()
        ' Labels
        LabelControl1.Text = MYLanguage.Lbl_TransactionDate
        LabelControl9.Text = MYLanguage.Lbl_FundCode
        LabelControl10.Text = MYLanguage.Lbl_StockCode
        LabelControl2.Text = MYLanguage.Lbl_TransactionID
        LabelControl7.Text = MYLanguage.Lbl_AccountingDate
        LabelControl8.Text = MYLanguage.Lbl_ReversalDate

        ' Buttons
        btnListTran.Text = MYLanguage.Btn_ListTran
        btnReverse.Text = MYLanguage.Btn_Reverse
        btnRevSett.Text = MYLanguage.Btn_SettlementS

        ' GroupControls
        GroupControl1.Text = MYLanguage.Hdr_TransactionFilterInformation
        GroupControl2.Text = MYLanguage.Hdr_ReversalInformation

        ' Grid Columns
        Selection.Caption = MYLanguage.Col_Select
        TranID.Caption = MYLanguage.Col_TranID
        TranCode.Caption = MYLanguage.Col_TransactionCode
        FundCode.Caption = MYLanguage.Col_FundCode
        StockCode.Caption = MYLanguage.Col_StockCode
        TradeDate.Caption = MYLanguage.Col_TradeDate

        ' Grid Summary

        Selection.SummaryItem.DisplayFormat = MYLanguage.Str_SelectionSummaryItem

        ' SuperTips
        btnListTran.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_ViewTrans, MYLanguage.Stc_ViewTrans)
        btnReverse.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Reverse, MYLanguage.Stc_Reverse)
        btnRevSett.SuperTip = ModClientUtility.GetSuperTips(MYLanguage.Stt_Reverse, MYLanguage.Stc_ReverseSettOnly)
    End Sub

    Private Sub LoadTrnIntoGrid()

        Try
            Dim _qEventTrxID As String = cmbTranID.Text
            Dim _FundCode As String = cmbFundCode.Text
            Dim _StockCode As String = cmbStockCode.Text
            ' Implicit conversion of the picker text; btnListTran_Click only calls this when that
            ' text is not empty.
            Dim _SelectDate As Date = dtpTranDate.Text

            ' When a transaction ID is typed, the date sent to both service calls becomes 1 Jan
            ' 1900 and not the picked date.
            If _qEventTrxID.Length > 0 Then
                _SelectDate = "1-1-1900"
            End If

            ' Any empty text filter is sent as Nothing, so each filter is used only when the user
            ' fills it in.
            DTSett = FendarenServices.RadarPortFolioService.GetSettMasterDetails(If(_qEventTrxID.Length > 0, _qEventTrxID, Nothing), If(_FundCode.Length > 0, _FundCode, Nothing), If(_StockCode.Length > 0, _StockCode, Nothing), If(_SelectDate.ToString.Length > 0, _SelectDate, Nothing))
            DTTran = FendarenServices.RadarPortFolioService.GetTranSettMasterDetails(If(_qEventTrxID.Length > 0, _qEventTrxID, Nothing), If(_FundCode.Length > 0, _FundCode, Nothing), If(_StockCode.Length > 0, _StockCode, Nothing), If(_SelectDate.ToString.Length > 0, _SelectDate, Nothing))

            ' Selection and Settled exist only on the client; the grid's check boxes bind to
            ' Selection.
            DTSett.Columns.Add("Selection", GetType(System.Boolean))
            DTTran.Columns.Add("Selection", GetType(System.Boolean))
            DTTran.Columns.Add("Settled", GetType(System.Boolean))

            If DTTran.Rows.Count > 0 Then
                For i As Integer = 0 To DTTran.Rows.Count - 1
                    DTTran.Item(i)("Selection") = False

                    ' A transaction counts as settled when its SettleID has any text apart from
                    ' spaces, e.g. " S12 " gives True and "   " gives False.
                    If Trim(DTTran.Item(i).SettleID).Length > 0 Then
                        DTTran.Item(i)("Settled") = True
                    Else
                        DTTran.Item(i)("Settled") = False
                    End If

                Next

                ' Settlement ticks are reset only when transactions were found; with none, the
                ' grid is cleared and nothing is bound.
                For i As Integer = 0 To DTSett.Rows.Count - 1
                    DTSett.Item(i)("Selection") = False
                Next

                ' Both tables go into one DataSet so that a relation can link each transaction to
                ' its settlement rows.
                Dim ds As DataSet = New DataSet()
                ds.Tables.Add(DTTran)
                ds.Tables.Add(DTSett)

                Dim col1 As DataColumn = ds.Tables(0).Columns("SettleID")
                Dim colEvent As DataColumn = ds.Tables(0).Columns("qEventTrxID")

                Dim col2 As DataColumn = ds.Tables(1).Columns("qSettleID")
                ' Each pair of transaction ID and SettleID must be unique in the master table; a
                ' duplicate pair raises an error, which the Catch below handles.
                ds.Tables(0).PrimaryKey = New DataColumn() {colEvent, col1}
                ' The last argument, False, creates no constraints, so many transactions may share
                ' a SettleID and settlement rows with no matching transaction do not cause an
                ' error.
                ds.Relations.Add("Settlement", col1, col2, False)

                Me.gcTranList.DataSource = ds.Tables(0)
                Me.gcTranList.ForceInitialize()
                Me.GridView1.BestFitColumns()

                ' The node name must match the relation name "Settlement" so that GridView2 shows
                ' each transaction's settlement rows.
                Me.gcTranList.LevelTree.Nodes.Add("Settlement", Me.GridView2)
            Else
                MsgBox(MYLanguage.Str_NoRecord)
                Me.gcTranList.DataSource = Nothing
                Me.gcTranList.Refresh()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    Private Sub btnListTran_Click(sender As Object, e As EventArgs) Handles btnListTran.Click
        Try

            ' An empty date is raised as an error, and the same exception policy as in the other
            ' handlers deals with it.
            If dtpTranDate.Text <> "" Then

                LoadTrnIntoGrid()

            Else
                Throw New ApplicationException("Please Select Date!")
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    '================================================================================To enable the combo box search based on stockcode
    Private Sub LoadcmbStockCode(ByVal v_sStock As String, ByVal v_sTop As String)
        Try
            ' Fills the stock combo from the "STOCKSDF" lookup, filtered by v_sStock; the button
            ' passes "%%", while typing passes the typed text.
            ModClientUtility.QuickCMBLoad("STOCKSDF", cmbStockCode, v_sStock, Nothing, Nothing, Nothing, Nothing, 0, 0)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    Private Sub cmbFundCode_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFundCode.ButtonPressed
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
            ' sender is used late-bound here, so ShowPopup is found on the combo at run time.
            ModClientUtility.QuickCMBLoad("FUNDSDF", sender, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0)
            sender.ShowPopup()
        End If
    End Sub

    Private Sub cmbFundCode_ProcessNewValue(sender As Object, e As EventArgs) Handles cmbFundCode.ProcessNewValue
        If cmbFundCode.Text <> "" Then
            ModClientUtility.QuickCMBLoad("FUNDSDF", sender, sender.Text, Nothing, Nothing, Nothing, Nothing, 0, 0)
            sender.ShowPopup()
        End If
    End Sub


    Private Sub cmbStockCode_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbStockCode.ButtonPressed
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
            LoadcmbStockCode("%%", "")
            sender.showpopup()
        End If
    End Sub

    Private Sub cmbStockCode_ProcessNewValue(ByVal sender As Object, ByVal e As EventArgs) Handles cmbStockCode.ProcessNewValue
        If cmbStockCode.Text <> "" Then

            LoadcmbStockCode(cmbStockCode.Text.ToString, "Top")
            sender.showpopup()
        End If
    End Sub

    ''' <summary>
    ''' Builds the drop-down columns from three pipe-separated lists that match by position, e.g.
    ''' "qEventTrxID|TradeDate" with widths "150|200". Each width must parse as an integer, and the
    ''' widths list needs at least as many items as the columns list; if not, the loop raises an
    ''' error.
    ''' </summary>
    Private Sub SetCMB(ByVal v_ObjCMB As DevExpress.XtraEditors.LookUpEdit, ByVal v_DT As DataTable, ByVal v_sCol As String, ByVal v_sColName As String, ByVal v_sWidth As String)
        Try
            If v_DT.Rows.Count > 0 Then
                Dim i As Integer
                Dim v_arrCol() As String = v_sCol.Split("|")
                Dim v_arrColName() As String = v_sColName.Split("|")
                Dim v_arrWidth() As String = v_sWidth.Split("|")
                With v_ObjCMB.Properties
                    If .Columns.Count > 0 Then .Columns.Clear()
                    For i = 0 To v_arrCol.Length - 1
                        .Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(v_arrCol(i), CInt(v_arrWidth(i)), v_arrColName(i)))
                    Next
                    ' The first listed column is both the stored value and the shown text, so the
                    ' combo's Text is the transaction ID.
                    .ValueMember = v_arrCol(0)
                    .DisplayMember = v_arrCol(0)
                    .DataSource = v_DT
                End With
                ' Clears the old choice so that a value from an earlier list does not stay
                ' selected.
                v_ObjCMB.EditValue = Nothing
            Else
                v_ObjCMB.Properties.DataSource = Nothing
                MsgBox(MYLanguage.Str_NoRecord)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub LoadcmbTranID(Optional ByVal v_sKey As String = Nothing)
        Dim strColCodes As String
        Dim strColNames As String
        Dim strColSize As String

        Dim dtT As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable

        strColCodes = "qEventTrxID|TradeDate"
        strColNames = MYLanguage.Col_TranID & "|" & MYLanguage.Col_TradeDate
        strColSize = "150|200"

        ' In VB, Nothing compares equal to an empty string, so an empty key takes the fund and
        ' stock branch.
        If v_sKey <> Nothing Then
            ' A typed ID is matched exactly, limited to accounting dates on or after the
            ' transaction date picker; single quotes are doubled so the text stays inside the
            ' quoted string.
            dtT = UtilityService.GetLookUpData(strColCodes, "BoAAAPositionTrn", v_sKey, " qEventTrxID='" & Replace(v_sKey, "'", "''") & "' AND AccDate >='" & dtpTranDate.DateTime & "'", "qEventTrxID", Nothing)
        ElseIf v_sKey = Nothing Then
            ' With no key, the list holds the chosen fund and stock transactions whose
            ' ReversalFlag is 0, on or after the picked date.
            dtT = UtilityService.GetLookUpData(strColCodes, "BoAAAPositionTrn", v_sKey, " qFundCode='" & Replace(cmbFundCode.Text, "'", "''") & "' and qStockCode='" & Replace(cmbStockCode.Text, "'", "''") & "' and ReversalFlag=0 AND AccDate >='" & dtpTranDate.DateTime & "'", "qEventTrxID", Nothing)
        End If
        SetCMB(cmbTranID, dtT, strColCodes, strColNames, strColSize)
    End Sub

    Private Sub cmbTranID_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbTranID.ButtonPressed
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo Then
            ' The no-key lookup filters on fund and stock, so both must be chosen before the list
            ' can load.
            If (cmbFundCode.Text = "") Or (cmbStockCode.Text = "") Then
                MsgBox(MYLanguage.Str_SelectFundNStock)
            Else
                LoadcmbTranID()
                cmbTranID.ShowPopup()
            End If
        End If
    End Sub

    Private Sub cmbTranID_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles cmbTranID.ProcessNewValue
        If cmbTranID.Text <> Nothing Then
            LoadcmbTranID(cmbTranID.Text)
            cmbTranID.ShowPopup()
        End If
    End Sub

    Private Sub chkDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDate.CheckedChanged
        ' When checked, the user's accounting date is used; when unchecked, it goes back to the
        ' business date and the picker is locked.
        If chkDate.Checked = True Then
            Me.dtpAccountingDate.Enabled = True
            dtAccDate = Me.dtpAccountingDate.EditValue
        ElseIf chkDate.Checked = False Then
            Me.dtpAccountingDate.Enabled = False
            dtAccDate = UtilityService.GetBoBizDate(0, 0)
        End If
    End Sub

    Private Sub GridView1_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridView1.CustomSummaryCalculate

        Try

            ' The grid calls this in three steps: Start resets the count, Calculate runs once per
            ' row, and Finalize shows the result.
            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Start Then
                'set to zero when it start
                iTotalChecked = 0
            End If
            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate Then

                ' When the summed field is the Selection flag, Convert.ToInt32 gives 1 for a tick
                ' and 0 for no tick. So three rows with two ticked give 1 + 1 - 0 = 2.
                If CBool(GridView1.GetRowCellValue(e.RowHandle, "Selection")) = True Then
                    iTotalChecked += Convert.ToInt32(e.FieldValue)
                ElseIf CBool(GridView1.GetRowCellValue(e.RowHandle, "Selection")) = False Then
                    iTotalChecked -= Convert.ToInt32(e.FieldValue)
                End If

            End If
            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
                'pass the value to Text
                e.TotalValue = iTotalChecked
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    Private Sub btnReverse_Click(sender As Object, e As EventArgs) Handles btnReverse.Click

        Try

            ' Reversal goes ahead when the company setting is "0" or converts to True; otherwise
            ' the error message below is shown.
            If UtilityService.GetCompanySetting("EODCompleted_OP_UW") = "0" OrElse UtilityService.GetCompanySetting("EODCompleted_OP_UW") = True Then
                If MessageBox.Show(MYLanguage.Str_ConfirmReverseTransaction, MYLanguage.Str_ConfirmReverse, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    If dtpReversalDate.Text = Nothing Then
                        Throw New ApplicationException("Please Select Reversal Date!")
                    ElseIf iTotalChecked = 0 Then
                        Throw New ApplicationException("Please Select Transaction To Reverse!")
                    Else
                        ' Walks the grid's row handles, so the rows looked at are the rows the
                        ' view shows. If a call raises an error, the loop stops, but reversals
                        ' already sent are not undone.
                        For i As Integer = 0 To GridView1.RowCount - 1
                            If CBool(GridView1.GetRowCellValue(i, "Selection")) = True Then
                                FendarenServices.RadarPortFolioService.TranReverse(GridView1.GetRowCellValue(i, "qEventTrxID").ToString, dtAccDate, dtpReversalDate.Text)
                            End If
                        Next

                        MessageBox.Show(iTotalChecked & MYLanguage.Str_TransactionReversed, MYLanguage.Str_ReversalResult, MessageBoxButtons.OK)
                        ' Reloading sets every Selection back to False, which also brings the
                        ' summary count back to zero.
                        LoadTrnIntoGrid()
                    End If
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("End of day integration for OnePortfolio and UWealth is in process, cannot proceed at this time.", "Cannot Proceed", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If

        End Try

    End Sub

    Private Sub UcRPTranReversal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Initialize()

    End Sub

    Private Sub dtpAccountingDate_EditValueChanged(sender As Object, e As EventArgs) Handles dtpAccountingDate.EditValueChanged
        ' Keeps dtAccDate the same as the picker whenever its value changes, including the change
        ' made by Initialize.
        dtAccDate = Me.dtpAccountingDate.EditValue
    End Sub

    Private Sub btnRevSett_Click(sender As Object, e As EventArgs) Handles btnRevSett.Click
        Try
            ' Here only a setting that converts to True lets settlement reversal go ahead.
            If UtilityService.GetCompanySetting("EODCompleted_OP_UW") = True Then
                If MessageBox.Show(MYLanguage.Str_ConfirmReverseSettlement, MYLanguage.Str_ConfirmReverse, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Dim iTotalSettleRow As Integer = 0

                    ' Ticks made in the GridView2 detail rows are written into DTSett, so the
                    ' table itself is read here rather than a grid view.
                    For i As Integer = 0 To Me.DTSett.Rows.Count - 1

                        If CBool(DTSett.Item(i).Item("Selection")) = True Then

                            Dim _qSettleID As String = DTSett.Item(i).Item("qSettleID")

                            ' Each ticked settlement is reversed with its own transaction code;
                            ' this handler counts the rows itself and does not use iTotalChecked.
                            FendarenServices.RadarPortFolioService.SettReverse(_qSettleID, dtpReversalDate.Text, dtAccDate, DTSett.Item(i).Item("qTrnCode"))
                            iTotalSettleRow = iTotalSettleRow + 1

                        End If
                    Next

                    ' The message and the reload happen only when at least one settlement was
                    ' reversed.
                    If iTotalSettleRow > 0 Then
                        MessageBox.Show(iTotalSettleRow & MYLanguage.Str_SettlementReversed, MYLanguage.Str_ReversalResult, MessageBoxButtons.OK)
                        LoadTrnIntoGrid()
                    End If
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("End of day integration for OnePortfolio and UWealth is in process, cannot proceed at this time.", "Cannot Proceed", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        ' A tick in Selection changes the count of checked transactions that btnReverse reads.
        If e.Column.FieldName = "Selection" Then GridView1.UpdateTotalSummary()
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' Apply UI Text
        ApplyUIText()

        ' The handler is attached here because its method has no Handles clause; without it,
        ' ticking a row would not update the count.
        AddHandler GridView1.CellValueChanged, AddressOf GridView1_CellValueChanged
    End Sub

End Class
