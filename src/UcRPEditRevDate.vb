' Lets the user change the reversal date on transaction or settlement records. The type selector
' decides which grid view and which service query are used. Browse or Refresh fetches rows for the
' chosen date and the optional fund, stock and product filters, adds an unchecked Selection
' column, and binds the result to the shared grid. Ticking rows feeds a custom summary whose
' running total is kept in iTotalChecked. Save checks that total, then sends one update per ticked
' row with the chosen reversal date. Select-all and save work on whatever tables were last loaded
' into DTTran and DTSett.
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_RadarPortFolio.DsProGenBo
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports FendarenServiceRef

Public Class UcRPEditRevDate

#Region "Var Declaration"
    ''' <summary>
    ''' Fills every label, grid caption, summary format and tooltip from the MYLanguage resources.
    ''' It is called from the constructor after InitializeComponent, because the controls must exist
    ''' before their text can be set.
    ''' </summary>
    Private Sub ApplyUIText()
        GeneralInfo.Text = MYLanguage.Hdr_RecordTypeDetails
        FilterInfo.Text = MYLanguage.Hdr_FilterInformation
        GroupControl2.Text = MYLanguage.Hdr_ReversalInformation
        LblDate.Text = MYLanguage.Lbl_TransactionDate
        LblRecordType.Text = MYLanguage.Lbl_Type
        LblFundCode.Text = MYLanguage.Lbl_FundCode
        LblStockCode.Text = MYLanguage.Lbl_StockCode
        LblProductType.Text = MYLanguage.Lbl_ProductType
        Lbl_RevDate.Text = MYLanguage.Lbl_ReversalDate
        chkSelectAll.Text = MYLanguage.Str_SelectAll
        btnListTran.Text = MYLanguage.Btn_Browse
        btnRefresh.Text = MYLanguage.Btn_Refresh
        btnSave.Text = MYLanguage.Btn_Save
        'Transaction
        gccTranID.Caption = MYLanguage.Col_TranID
        gccTranCode.Caption = MYLanguage.Col_TransactionCode
        gccFundCode.Caption = MYLanguage.Col_FundCode
        gccStockCode.Caption = MYLanguage.Col_StockCode
        gccTradeDate.Caption = MYLanguage.Col_TradeDate
        gccAccDate.Caption = MYLanguage.Col_AccDate
        gccReversalDate.Caption = MYLanguage.Col_ReversalDate
        gccSelection.SummaryItem.DisplayFormat = MYLanguage.Str_SelectionSummaryItem

        'Settlement
        gccSettleID.Caption = MYLanguage.Col_SettleID
        gcFundCode.Caption = MYLanguage.Col_FundCode
        gcSettleDate.Caption = MYLanguage.Col_SettleDate
        gcAccDate.Caption = MYLanguage.Col_AccDate
        gcRevDate.Caption = MYLanguage.Col_ReversalDate
        gccSettleAmt.Caption = MYLanguage.Col_Settlement
        gccCParty.Caption = MYLanguage.Col_CounterPartyCode
        gcTranCode.Caption = MYLanguage.Col_TransactionCode
        gcStockCode.Caption = MYLanguage.Col_StockCode
        gccSettleBnkAcc.Caption = MYLanguage.Col_SettlementBankAccount
        gccKeyInBy.Caption = MYLanguage.Col_KeyInBy
        gccKeyInDate.Caption = MYLanguage.Col_KeyInDate
        gccSelect.SummaryItem.DisplayFormat = MYLanguage.Str_SelectionSummaryItem

        'Tooltip
        Me.CmbAction.SuperTip = GetSuperTips(MYLanguage.Stt_RecordType, MYLanguage.Stc_RecordType)
        Me.cmbFundCode.SuperTip = GetSuperTips(MYLanguage.Stt_FundCode, MYLanguage.Stc_FundCode)
        Me.cmbStockCode.SuperTip = GetSuperTips(MYLanguage.Stt_StockCode, MYLanguage.Stc_StockCode)
        Me.CmbProductType.SuperTip = GetSuperTips(MYLanguage.Stt_ProductType, MYLanguage.Stc_ProductType)
        Me.dtpDate.SuperTip = GetSuperTips(MYLanguage.Stt_RecordTypeDate, MYLanguage.Stc_RecordTypeDate)
        Me.btnListTran.SuperTip = GetSuperTips(MYLanguage.Stt_Browse, MYLanguage.Stc_ListRecordType)
        Me.btnSave.SuperTip = GetSuperTips(MYLanguage.Stt_Save, MYLanguage.Stc_Save)
        Me.btnRefresh.SuperTip = GetSuperTips(MYLanguage.Stt_Refresh, MYLanguage.Stc_RefreshtoFilter)
        Me.dtpReversalDate.SuperTip = GetSuperTips(MYLanguage.Stt_ReversalDate, MYLanguage.Stc_ReversalDate)
    End Sub

    ''' <summary>
    ''' Hold the tables from the most recent load so that select-all can write the Selection flag
    ''' straight into the bound rows. Each load replaces them with new instances returned by the
    ''' service.
    ''' </summary>
    Private DTTran As New BoAAAPositionTrnDataTable
    Private DTSett As New pBoAAASettTranDataTable
    ''' <summary>
    ''' A running figure shared by the grid's custom summary, which rebuilds it, and the save
    ''' handler, which refuses to save while it is zero and reports it afterwards.
    ''' </summary>
    Private iTotalChecked As Integer = 0
#End Region

#Region "Form Events"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Apply all text setting
        ApplyUIText()

        'Add any initialization after the InitializeComponent() call.
        'Set some of default value during load
        Init()
        ' These handlers let the Clear button on each lookup reset its value. The Ellipsis button
        ' on each lookup is handled separately.
        AddHandler cmbFundCode.ButtonPressed, AddressOf ClearCMB
        AddHandler cmbStockCode.ButtonPressed, AddressOf ClearCMB
        AddHandler CmbProductType.ButtonPressed, AddressOf ClearCMB

    End Sub

    ''' <summary>
    ''' Set some of the initial value once loaded
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Init()
        Try
            ' Index 0 means transactions, and any other index means settlements. Setting it here
            ' can raise SelectedValueChanged, which swaps the grid to GridView1.
            CmbAction.SelectedIndex = 0                                                                      'Type
            ' Both dates default to the business date from the utility service. The reversal date
            ' is stored as text, and save later parses that text back with CDate.
            dtpReversalDate.Text = CStr(FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0))    'Reversal Date
            dtpDate.DateTime = FendarenServiceRef.FendarenServices.UtilityService.GetBoBizDate(0, 0)               'Date
            chkSelectAll.Checked = False
            ' Unbinding the grid after a save leaves no stale ticked rows to be sent a second
            ' time.
            gcTranList.DataSource = Nothing
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    '''  Load Button Clicked
    '''  Call Proc LoadSettle, LoadTran
    '''  Added: Listing for Filter
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnListTran_Click(sender As System.Object, e As System.EventArgs) Handles btnListTran.Click, btnRefresh.Click
        Try
            ' Both the Browse and Refresh buttons come here. An empty date raises an
            ' ApplicationException, which the local catch passes to the presentation policy
            ' instead of loading anything.
            If dtpDate.Text <> "" Then
                If CmbAction.SelectedIndex = 0 Then
                    Call LoadTranView()
                Else
                    Call LoadSettlementView()
                End If
            Else
                Throw New ApplicationException("Please Select Date!")
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadcmbStockCode(ByVal v_sStock As String, ByVal v_sTop As String)
        Try
            Dim dtSecuLookUp As FendarenServiceRef.RS_SDFTran.dsSDFTran.paaAAASecuritySdfLookUpDataTable = FendarenServiceRef.FendarenServices.SDFTranService.GetSecurityLookUp(v_sStock, v_sTop)
            ' When the lookup returns no rows, the previous column layout and data source stay in
            ' place and the popup does not open.
            If dtSecuLookUp.Rows.Count > 0 Then
                cmbStockCode.Properties.Columns.Clear()
                cmbStockCode.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qStockCode", 100, MYLanguage.Col_StockCode))
                cmbStockCode.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("StockName", 250, MYLanguage.Col_StockName))
                ' DisplayMember and ValueMember differ here, so the edit value after a pick is the
                ' stock name while the text shows the code. The grid filters read Text, so they
                ' receive the code.
                cmbStockCode.Properties.DisplayMember = "qStockCode" 'To have value in the Text part after the selection
                cmbStockCode.Properties.ValueMember = "StockName"
                cmbStockCode.Properties.DataSource = dtSecuLookUp
                ' The popup opens right after rebinding so the user sees the matching list at
                ' once.
                cmbStockCode.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub LoadcmbProductType(ByVal v_sProductType As String, ByVal v_sTop As String)
        Try
            ' Product types come from the generic dynamic lookup. The table and column names are
            ' passed as strings, and the typed text is the filter.
            Dim dtProductType As FendarenServiceRef.RS_SDFCommon.dsSDFCommon.pDynamicLookUpDataTable = FendarenServiceRef.FendarenServices.SDFCommonService.GetLookUpDataDynamically("aaAAAProductTypeSdf", "qProductType", "ProductTypeDesc", "", v_sProductType, "", v_sTop)
            If dtProductType.Rows.Count > 0 Then
                CmbProductType.Properties.Columns.Clear()
                CmbProductType.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("qProductType", 250, "Product Type"))
                CmbProductType.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ProductTypeDesc", 100, "Description"))
                CmbProductType.Properties.DisplayMember = "qProductType"
                CmbProductType.Properties.ValueMember = "qProductType"
                CmbProductType.Properties.DataSource = dtProductType
                CmbProductType.ShowPopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub cmbFundCode_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFundCode.ButtonPressed
        If e.Button.Kind = ButtonPredefines.Ellipsis Then
            ' The shared quick-load helper is given the key "FUNDSDF" and the editor itself. The
            ' code then opens the popup so the loaded list is shown.
            Call ModClientUtility.QuickCMBLoad("FUNDSDF", sender, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0)
            Call sender.ShowPopup()
        End If
    End Sub

    Private Sub cmbFundCode_ProcessNewValue(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFundCode.ProcessNewValue
        If cmbFundCode.Text <> "" Then
            ' When the user types a value that is not in the list, the typed text is passed to the
            ' same loader to narrow the fund list.
            Call ModClientUtility.QuickCMBLoad("FUNDSDF", sender, sender.Text, Nothing, Nothing, Nothing, Nothing, 0, 0)
            Call sender.ShowPopup()
        End If
    End Sub

    Private Sub cmbStockCode_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbStockCode.ButtonPressed
        If e.Button.Kind = ButtonPredefines.Ellipsis Then
            ' The Ellipsis button lists stock codes with "%%" as the filter and an empty top
            ' argument. Typing a new value instead passes the text with "Top".
            Call LoadcmbStockCode("%%", "")
        End If
    End Sub

    Private Sub cmbStockCode_ProcessNewValue(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStockCode.ProcessNewValue
        If cmbStockCode.Text <> "" Then
            LoadcmbStockCode(cmbStockCode.Text.ToString, "Top")
        End If
    End Sub

    Private Sub CmbProductType_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles CmbProductType.ButtonPressed
        If e.Button.Kind = ButtonPredefines.Ellipsis Then
            Call LoadcmbProductType("%%", "")
        End If
    End Sub

    Private Sub CmbProductType_ProcessNewValue(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbProductType.ProcessNewValue
        If CmbProductType.Text <> "" Then
            LoadcmbProductType(CmbProductType.Text.ToString, "Top")
        End If
    End Sub

    ''' <summary>
    ''' Call proc Get Transaction Record Detail By Transaction Date
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadTranView()
        Try
            ' CDate(Nothing) is DateTime.MinValue, so the load stops quietly when the date editor
            ' holds that value.
            If dtpDate.EditValue.Equals(CDate(Nothing)) Then
                Exit Sub
            End If

            ' An empty fund or stock box is sent as "%%", and an empty product type as "%%%", in
            ' place of a blank filter. The Text values are sent, not the lookup edit values.
            DTTran = FendarenServices.RadarPortFolioService.GetTranByTradeDate(dtpDate.EditValue.Date, IIf(cmbFundCode.Text = "", "%%", cmbFundCode.Text), IIf(cmbStockCode.Text = "", "%%", cmbStockCode.Text), IIf(CmbProductType.Text = "", "%%%", CmbProductType.Text))
            ' The service table has no place for the user's ticks, so a Boolean column is added on
            ' the client. Its default of False makes every row start unticked. The grid's check
            ' column and the save loop both read it by the name "Selection".
            Dim col As DataColumn = New DataColumn("Selection", GetType(Boolean))
            col.DefaultValue = False
            DTTran.Columns.Add(col)
            If DTTran.Rows.Count > 0 Then
                gcTranList.DataSource = DTTran
            Else
                'Catch the blank record
                MsgBox(MYLanguage.Str_NoRecord)
                gcTranList.DataSource = Nothing
                gcTranList.Refresh()
            End If
            ' Unticking Select All after each load keeps the check box in step with the new,
            ' all-False rows.
            chkSelectAll.Checked = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Call Get Settlement Record Detail By Accounting Date
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadSettlementView()
        Try
            If dtpDate.EditValue.Equals(CDate(Nothing)) Then
                Exit Sub
            End If

            ' Same filters as the transaction load, but the query is by accounting date and
            ' returns settlement rows.
            DTSett = FendarenServices.RadarPortFolioService.GetSettByAccDate(dtpDate.EditValue.date, IIf(cmbFundCode.Text = "", "%%", cmbFundCode.Text), IIf(cmbStockCode.Text = "", "%%", cmbStockCode.Text), IIf(CmbProductType.Text = "", "%%%", CmbProductType.Text))
            Dim col As DataColumn = New DataColumn("Selection", GetType(Boolean))
            col.DefaultValue = False
            DTSett.Columns.Add(col)
            If DTSett.Rows.Count > 0 Then
                gcTranList.DataSource = DTSett
                ' Only the settlement view is best-fitted after binding, because its columns vary
                ' in width with the data.
                GridView2.BestFitColumns()
            Else
                'Catch the blank record
                MsgBox(MYLanguage.Str_NoRecord)
                gcTranList.DataSource = Nothing
                gcTranList.Refresh()
            End If
            chkSelectAll.Checked = False
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
    ''' <summary>
    ''' Action changed and switch between the transaction and settlement views
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CmbAction_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbAction.SelectedValueChanged
        ' Unbinding first stops a table of one kind from being shown in the other kind's view. The
        ' user must browse again after switching.
        gcTranList.DataSource = Nothing
        If CmbAction.SelectedIndex = 0 Then
            gcTranList.MainView = GridView1
            LblDate.Text = MYLanguage.Lbl_TransactionDate
        Else
            gcTranList.MainView = GridView2
            ' The date label changes with the type, but both loads read the same dtpDate value.
            LblDate.Text = MYLanguage.Lbl_SettlementDate
        End If
    End Sub

    Private Sub ClearCMB(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cmbFundCode.ButtonPressed, CmbProductType.ButtonPressed, cmbStockCode.ButtonPressed
        ' Only the Clear button resets the value. Other buttons, such as Ellipsis, pass through to
        ' the loaders above.
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Clear Then
            'clear the edited value but append the clear value according to Lookupedit propertie
            sender.editvalue = ""
        End If
    End Sub
    ''' <summary>
    ''' Calculation of the Total Selected Transaction
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridView_CustomSummaryCalculate(ByVal sender As Object, ByVal e As DevExpress.Data.CustomSummaryEventArgs) Handles GridView2.CustomSummaryCalculate, GridView1.CustomSummaryCalculate
        Try
            ' One handler serves both views. The total is reset at Start, updated per row at
            ' Calculate, and published at Finalize. Because it is stored in the shared field, save
            ' can read the last figure without recomputing it.
            If e.SummaryProcess = CustomSummaryProcess.Start Then
                iTotalChecked = 0
            End If
            If e.SummaryProcess = CustomSummaryProcess.Calculate Then
                ' Each row's Selection flag is read from both views by the same row handle. For a
                ' row whose flag is True, the summarised field value is added; for example, three
                ' ticked rows each contributing 1 give a total of 3.
                If CBool(GridView1.GetRowCellValue(e.RowHandle, "Selection")) Or CBool(GridView2.GetRowCellValue(e.RowHandle, "Selection")) Then
                    iTotalChecked += Convert.ToInt32(e.FieldValue)
                ElseIf Not CBool(GridView1.GetRowCellValue(e.RowHandle, "Selection")) Or Not CBool(GridView2.GetRowCellValue(e.RowHandle, "Selection")) Then
                    iTotalChecked -= Convert.ToInt32(e.FieldValue)
                End If
            End If
            If e.SummaryProcess = CustomSummaryProcess.Finalize Then
                e.TotalValue = iTotalChecked
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' The confirmation comes before any validation. Answering No reloads the current view, which
    ''' replaces the table and so drops all ticks.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Try
            If MessageBox.Show(MYLanguage.Str_ConfirmChangeRevDate, MYLanguage.Str_ConfirmReversalDate, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' In VB, comparing a string with Nothing by = treats Nothing as an empty string,
                ' so this catches a blank reversal date.
                If dtpReversalDate.Text = Nothing Then
                    MessageBox.Show("Please Select Reversal Date!", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' The summary total acts as the guard against saving with nothing ticked, so it
                ' must have been recalculated after the latest ticks.
                If iTotalChecked = 0 Then
                    MessageBox.Show("Please Select Transaction To Change the Reversal Date(s)!", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                If CmbAction.SelectedIndex = 0 Then     'Transaction
                    ' The loop walks row handles 0 to RowCount-1 of the visible view, so rows
                    ' hidden by a grid filter are not sent. Each ticked row makes one service call
                    ' keyed by its qEventTrxID text.
                    For ilp As Integer = 0 To (GridView1.RowCount() - 1)
                        If CBool(GridView1.GetRowCellValue(ilp, "Selection")) Then
                            Call FendarenServiceRef.FendarenServices.RadarPortFolioService.UpdateTranReverse(GridView1.GetRowCellValue(ilp, "qEventTrxID").ToString, CDate(dtpReversalDate.Text))
                        End If
                    Next ilp
                    ' The message reports the summary total, not a count taken during the loop.
                    MessageBox.Show(iTotalChecked & MYLanguage.Str_RevDate, MYLanguage.Str_RevDateResult, MessageBoxButtons.OK)
                Else    'Settlement
                    For ilp As Integer = 0 To (GridView2.RowCount() - 1)
                        If CBool(GridView2.GetRowCellValue(ilp, "Selection")) Then
                            ' Settlement rows are keyed by qSettleID. Every call uses the same
                            ' reversal date, parsed from the editor text with the current culture.
                            Call FendarenServiceRef.FendarenServices.RadarPortFolioService.UpdateSettReverse(GridView2.GetRowCellValue(ilp, "qSettleID").ToString, CDate(dtpReversalDate.Text))
                        End If
                    Next ilp
                    MessageBox.Show(iTotalChecked & MYLanguage.Str_RevDate, MYLanguage.Str_RevDateResult, MessageBoxButtons.OK)
                End If
                ' Init resets the type, the dates and the check box, and unbinds the grid, so the
                ' user has to browse again to see the result.
                Call Init()
            Else
                If CmbAction.SelectedIndex = 0 Then     'Transaction
                    Call LoadTranView()
                Else    'Settlement
                    Call LoadSettlementView()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub chkSelectAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            ' Only the table for the current type is changed, and the loop writes to the data
            ' rows, not the view cells.
            If CmbAction.SelectedIndex = 0 Then 'transactions
                For i As Integer = 0 To GridView1.RowCount - 1
                    ' Row handles follow the view's sorting and filtering, so each handle is
                    ' mapped to its data-source index before the row in DTTran is written. This
                    ' way the flag lands on the row the user sees, and hidden rows stay as they
                    ' were.
                    Dim itmp As Integer = GridView1.ViewRowHandleToDataSourceIndex(i)
                    ' CBool of CheckState gives False for Unchecked (0) and True for Checked (1).
                    ' It also gives True for Indeterminate (2).
                    DTTran(itmp).Item("Selection") = CBool(chkSelectAll.CheckState)
                Next
            Else 'settlement
                For i As Integer = 0 To GridView2.RowCount - 1
                    Dim itmp As Integer = GridView2.ViewRowHandleToDataSourceIndex(i)
                    DTSett(itmp).Item("Selection") = CBool(chkSelectAll.CheckState)
                Next
                ' The settlement view is refitted after the bulk change, just as it is after a
                ' settlement load.
                GridView2.BestFitColumns()
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
#End Region

End Class
