' Loads settlement or reversal transactions from the portfolio service into the gcUnsettleTran
' grid and manages row selection and bank account edits on that grid. btnListTran_Click is the
' entry point: depending on CmbAction it calls LoadUnsettleTrnIntoGrid, which fills DT, or
' LoadSettlementView, which fills DTSett. Both loaders add client-only columns such as Selection
' and turn pipe-separated document paths in the remarks into clickable file links. Later handlers
' read the GridView1 rows built here, for example to collect the selected settlement and fund
' currencies or to copy one bank account to related rows. ShowWaitForm and SetWaitFormText wrap
' the slower service calls in a wait form.
Imports System.ComponentModel
Imports FendarenServiceRef
Imports FendarenServiceRef.RS_RadarPortFolio.TransactionService
Imports FendarenServiceRef.RS_RadarPortFolio.CodeService
Imports FendarenServiceRef.RS_RadarPortFolio.PortfolioManagementService
Imports FendarenServiceRef.RS_UtilityService
Imports DevExpress.XtraEditors.Controls
Imports FendarenCommonLib.ModClientUtility

Imports System.IO
Imports System.Xml.Serialization
Imports FendarenServiceRef.RS_RadarPortFolio.DsProUserSecurityControl
Imports FendarenServiceRef.RS_RadarPortFolio
Imports System.Security.Permissions
Imports System.Data.SqlTypes
Imports FendarenCommonLib.FendarenTrnType
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports FendarenControls
Imports FendarenServiceRef.RS_RadarPortFolio.DsProUnitTrust
Imports DevExpress.XtraCharts
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports FendarenCommonLib.FendarenTrnType.Trn_Type
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Imports FendarenCommonLib.Common.Enums
Imports System.Deployment.Application
Imports FendarenCommonLib.Common.HTML

Partial Public Class UcRPSimpleSettlement
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Fills DTSett for the reversal view. Early Exit Sub calls inside the Try still pass through
    ''' Finally, so the wait form shown at the start is closed on every path.
    ''' </summary>
    Private Sub LoadSettlementView()
        Try
            ShowWaitForm(True)
            SetWaitFormText("Loading Settlement Transactions")

            ' An unset date editor equals the default Date value, so nothing is loaded and no
            ' message is shown.
            If dtpSettleDate.EditValue.Equals(New Date) Then Exit Sub

            If IsDate(dtpSettleDate.EditValue) Then
                ' The allowed range matches the SQL Server datetime type range, so out-of-range
                ' dates are rejected before they reach the service.
                If dtpSettleDate.EditValue < CDate("1-1-1753") Or dtpSettleDate.EditValue > CDate("31-Dec-9999") Then
                    MessageBox.Show("Settlement Date must be between 1/1/1753 and 12/31/9999 ", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                MessageBox.Show("Settlement Date must be between 1/1/1753 and 12/31/9999 ", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Empty fund and stock combos are sent as the "ALLFUNDS" and "%%" defaults, so the
            ' service gets a value for every filter.
            DTSett = FendarenServices.RadarPortFolioService.GetSettlementView(CmbProductType.Text, dtpSettleDate.DateTime, IIf(cmbFundCode.Text = "", "ALLFUNDS", cmbFundCode.Text), IIf(cmbStockCode.Text = "", "%%", cmbStockCode.Text))
            '*****for reversal
            Dim dcRightStockQty As New DataColumn("Selection", GetType(Boolean))
            ' DefaultValue makes every existing and new row start unselected, so no per-row loop
            ' is needed here, unlike in LoadUnsettleTrnIntoGrid.
            dcRightStockQty.DefaultValue = False
            DTSett.Columns.Add(dcRightStockQty)

            Dim dcRightStockQtyHidden As New DataColumn("SelectionHidden", GetType(Boolean))
            dcRightStockQtyHidden.DefaultValue = False
            DTSett.Columns.Add(dcRightStockQtyHidden)

            ' The reversal remarks column is always rendered as hypertext, even for FRX, where the
            ' remark text stays unchanged.
            gccRemarksRev.ColumnEdit = New RepositoryItemHypertextLabel

            For i As Integer = 0 To DTSett.Rows.Count - 1
                If (CmbProductType.Text = "FRX") Or DTSett(i).TrnRemark.Length = 0 Then
                    DTSett(i)("TrnRemark") = DTSett(i).TrnRemark
                Else
                    ' Each pipe-separated part becomes a file link only if it is a rooted path
                    ' with no invalid path characters. For example, "C:\docs\a.pdf|note" gives a
                    ' single link for C:\docs\a.pdf, and "note" is dropped.
                    Dim aRemark() As String = DTSett(i).TrnRemark.Split("|")
                    Dim output = String.Empty
                    For s = 0 To aRemark.Length - 1
                        If Not String.IsNullOrEmpty(aRemark(s)) Then
                            Dim remarkPath = aRemark(s)

                            If (Not remarkPath.Any(Function(c) Path.GetInvalidPathChars().Contains(c)) AndAlso Path.IsPathRooted(aRemark(s))) Then
                                output += "<a href='file:///" + aRemark(s) + "'>" + aRemark(s) + "</a><br>"
                            End If
                        End If
                    Next

                    ' If no part qualified as a path, the original remark text is kept instead of
                    ' being blanked.
                    If Not output = "" Then
                        DTSett(i)("TrnRemark") = output
                    End If
                End If

            Next

            gcUnsettleTran.DataSource = DTSett
            Me.GridViewReversal.BestFitColumns()
            ShowWaitForm(False)

        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ShowWaitForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a lookup combo through QuickCMBLoad, based on the control's Name. Only cmbCurrPair is
    ''' handled. Its list is limited to currency pairs beginning with sFXSettCurr and, when given,
    ''' narrowed by v_skey.
    ''' </summary>
    Private Sub LoadCmbCtrl(ByVal v_ObjCtrl As LookUpEdit, Optional ByVal v_skey As String = Nothing)

        Dim v_oCMBProp As RepositoryItemLookUpEdit = v_ObjCtrl.Properties
        Dim vTable As New RS_UtilityService.dsSDFGeneral.GeneralLookUpDataTable
        Try

            Dim v_sCMBName As String = v_ObjCtrl.Name

            Select Case v_sCMBName
                Case "cmbCurrPair"
                    QuickCMBLoad("CURRENCYPAIRSDF", v_ObjCtrl, v_skey, "qCurrencyPair Like '" + sFXSettCurr + "%'", Nothing, Nothing, Nothing, 0, 0)
            End Select


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
        End Try
    End Sub

    Private Sub comboControl_ButtonPressed(sender As Object, e As ButtonPressedEventArgs)
        Try
            ' The glyph button reloads the list before opening the popup, so the choices reflect
            ' the current sFXSettCurr. The left button opens the currency pair maintenance dialog
            ' modally and does not reload the list afterwards.
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph Then
                LoadCmbCtrl(sender)
                sender.showpopup()
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Left Then
                Select Case UCase(sender.Name)
                    Case "CMBCURRPAIR"
                        Using frm As New FormCurrencyPairSdf
                            frm.ShowDialog()
                        End Using
                End Select
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Text typed into the combo that is not in its list is used as the lookup key, and the
    ''' narrowed list is then shown.
    ''' </summary>
    Private Sub comboControl_ProcessNewValue(ByVal sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            If sender.text <> Nothing Then
                LoadCmbCtrl(sender, sender.text)
                sender.showpopup()
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' After a bank account is picked on the focused row, the user is offered to copy it to every
    ''' other row with the same payment entity, settlement currency, transaction code and stock
    ''' code. Nothing happens unless the first two are present and at least two rows match.
    ''' </summary>
    Private Sub cmbBankAcc_EditValueChanged(sender As Object, e As EventArgs)
        Dim rowHandle As Integer = Me.GridView1.FocusedRowHandle
        Dim paymentEntity As String = Me.GridView1.GetRowCellValue(rowHandle, "PaymentEntity")?.ToString
        Dim settCurrency As String = Me.GridView1.GetRowCellValue(rowHandle, "SettCurrency")?.ToString
        Dim transactionCode As String = Me.GridView1.GetRowCellValue(rowHandle, "qTrnCode")?.ToString
        Dim stockCode As String = Me.GridView1.GetRowCellValue(rowHandle, "qStockCode")?.ToString
        Dim bankAccountNo As String = sender.text
        ' Starts as No, so when there is no matching set and no prompt is shown, the bulk change
        ' is skipped.
        Dim dgResult As DialogResult = System.Windows.Forms.DialogResult.No

        If paymentEntity IsNot Nothing AndAlso settCurrency IsNot Nothing Then
            If (bankAccountSetExist(paymentEntity, settCurrency, transactionCode, stockCode)) Then
                dgResult = MessageBox.Show("Are you sure to change all bank account by payment entity, currency, transaction code and stockcode in screen?", "Bank Account Set Found", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            End If

            If dgResult = System.Windows.Forms.DialogResult.Yes Then
                changeAllBankAccounts(paymentEntity, settCurrency, transactionCode, stockCode, bankAccountNo)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks every row of GridView1 and sets both the bank account and the Selection flag on each
    ''' row whose four key values match. Matched rows, including the focused one, therefore become
    ''' selected for settlement.
    ''' </summary>
    Private Sub changeAllBankAccounts(paymentEntity As String, settCurrency As String, transactionCode As String, stockCode As String, bankAccountNo As String)
        ShowWaitForm(True)
        SetWaitFormText("Changing Multiple Bank Accounts")

        For r = 0 To GridView1.RowCount - 1
            Dim rowPaymentEntity As String = Me.GridView1.GetRowCellValue(r, "PaymentEntity")?.ToString()
            Dim rowSettCurrency As String = Me.GridView1.GetRowCellValue(r, "SettCurrency")?.ToString()
            Dim rowTransactionCode As String = Me.GridView1.GetRowCellValue(r, "qTrnCode")?.ToString()
            Dim rowStockCode As String = Me.GridView1.GetRowCellValue(r, "qStockCode")?.ToString()

            ' String.Equals treats Nothing and an empty string as different, so a row with an
            ' empty cell does not match a key of Nothing.
            If (String.Equals(rowPaymentEntity, paymentEntity) AndAlso String.Equals(rowSettCurrency, settCurrency) AndAlso String.Equals(rowTransactionCode, transactionCode) AndAlso String.Equals(rowStockCode, stockCode)) Then
                GridView1.SetRowCellValue(r, "qBankAccNo", bankAccountNo)
                GridView1.SetRowCellValue(r, "Selection", True)
            End If
        Next

        ' RefreshData redraws the grid so all bulk-edited cells and checkboxes show at once.
        GridView1.RefreshData()
        ShowWaitForm(False)
    End Sub

    ''' <summary>
    ''' Counts the rows that share all four key values. The focused row matches itself, so a result
    ''' above one means at least one other row would be affected. For example, three matching rows
    ''' give a count of 3 and True, while the focused row alone gives 1 and False.
    ''' </summary>
    Private Function bankAccountSetExist(paymentEntity As String, settCurrency As String, transactionCode As String, stockCode As String) As Boolean
        Dim count As Integer = 0

        For r = 0 To GridView1.RowCount - 1

            Dim rowPaymentEntity As String = Me.GridView1.GetRowCellValue(r, "PaymentEntity")?.ToString()
            Dim rowSettCurrency As String = Me.GridView1.GetRowCellValue(r, "SettCurrency")?.ToString()
            Dim rowTransactionCode As String = Me.GridView1.GetRowCellValue(r, "qTrnCode")?.ToString()
            Dim rowStockCode As String = Me.GridView1.GetRowCellValue(r, "qStockCode")?.ToString()

            ' The Visual Basic = operator on strings treats Nothing and an empty string as equal,
            ' unlike the String.Equals checks in changeAllBankAccounts.
            If (rowPaymentEntity = paymentEntity AndAlso rowSettCurrency = settCurrency AndAlso rowTransactionCode = transactionCode AndAlso rowStockCode = stockCode) Then
                count = count + 1
            End If
        Next

        Return count > 1
    End Function

    ''' <summary>
    ''' True shows the processing wait form over this control and False closes it. Any form that is
    ''' already open is closed first, so repeated calls keep only one wait form open.
    ''' CloseForm(False) does not throw when no form is open.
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
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
        End Try
    End Sub

    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            ' The fixed " Please wait..." suffix is always appended to the description.
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc + " Please wait...")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Fills DT with the unsettled transactions for the chosen date, product type, fund, stock and
    ''' broker. It adds client-side working columns and switches the column layout between FRX and
    ''' other products.
    ''' </summary>
    Private Sub LoadUnsettleTrnIntoGrid()
        Try
            ShowWaitForm(True)
            SetWaitFormText("Loading Settlement Transactions")

            If dtpSettleDate.EditValue.Equals(New Date) Then Exit Sub

            If IsDate(dtpSettleDate.EditValue) Then
                If dtpSettleDate.EditValue < CDate("1-1-1753") Or dtpSettleDate.EditValue > CDate("31-Dec-9999") Then
                    MessageBox.Show("Settlement Date must be between 1/1/1753 and 12/31/9999 ", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                MessageBox.Show("Settlement Date must be between 1/1/1753 and 12/31/9999 ", MYLanguage.Str_Error, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' These defaults are sent when the matching combo is empty, so every filter always has
            ' a value.
            Dim sFundCode As String = "ALLFUNDS"
            Dim sStockCode As String = "%%"
            Dim sBrokerCode As String = "%%"

            If cmbFundCode.EditValue <> "" Then
                sFundCode = cmbFundCode.EditValue
            End If

            If cmbStockCode.EditValue <> "" Then
                sStockCode = cmbStockCode.EditValue
            End If

            If cmbBroker.EditValue <> "" Then
                sBrokerCode = cmbBroker.EditValue
            End If

            DT = FendarenServices.RadarPortFolioService.GetUnsettleTrnByPayDateProdtypeFundStockCPCodeUTFlag(dtpSettleDate.DateTime, CmbProductType.Text.ToString, sFundCode, sStockCode, sBrokerCode)

            ' These added columns exist only in the client table. The loop below sets their
            ' starting value on every row.
            Dim dcSelection As New DataColumn("Selection", GetType(Boolean))
            DT.Columns.Add(dcSelection)

            Dim dcSelectionHidden As New DataColumn("SelectionHidden", GetType(Boolean))
            DT.Columns.Add(dcSelectionHidden)

            Dim dcAdjustment As New DataColumn("Adjustment", GetType(Double))
            DT.Columns.Add(dcAdjustment)

            Dim SCNetProceed2 As New DataColumn("SCNetProceed2", GetType(Double))
            DT.Columns.Add(SCNetProceed2)

            Dim CurrExchgRate As New DataColumn("CurrExchgRate", GetType(Double))
            DT.Columns.Add(CurrExchgRate)

            Dim FXCP As New DataColumn("FXCP", GetType(String))
            DT.Columns.Add(FXCP)

            Dim qBankAccNo2 As New DataColumn("qBankAccNo2", GetType(String))
            DT.Columns.Add(qBankAccNo2)

            ' For FRX, a second bank account column is shown and remarks are edited as plain text.
            ' Other products hide it and render remarks as document links.
            If CmbProductType.Text = "FRX" Then
                gccBankAcc2.Visible = True
                gccBankAcc2.VisibleIndex = 6
                gccBankAcc.Caption = MYLanguage.Col_BankAccNo1
                gccBankAcc2.Caption = MYLanguage.Col_BankAccNo2
                gccRemarks.Caption = "Remarks"
                gccRemarks.ColumnEdit = New RepositoryItemTextEdit

            Else
                gccBankAcc2.Visible = False
                gccBankAcc.Caption = MYLanguage.Col_BankAccNo
                gccRemarks.Caption = "Remark/Supporting Documents"
                gccRemarks.ColumnEdit = New RepositoryItemHypertextLabel
            End If

            Dim listViewItems As New List(Of ListViewItem)()

            For i = 0 To DT.Rows.Count - 1
                DT(i)("Adjustment") = 0

                ' When the last six characters of AccSCNetProceed are "999999", SCNetProceed is
                ' replaced by TranProceed. SCNetProceed2 holds the value that is finally used, so
                ' it always equals SCNetProceed after this step.
                If Strings.Right(DT(i).AccSCNetProceed, 6) = "999999" Then
                    DT(i)("SCNetProceed2") = DT(i).TranProceed
                    DT(i).SCNetProceed = DT(i).TranProceed
                Else
                    DT(i)("SCNetProceed2") = DT(i).SCNetProceed
                End If

                DT(i)("Selection") = False
                DT(i)("SelectionHidden") = False
                ' CurrExchgRate starts as a copy of the row's ExchgRate, so the original rate
                ' stays in ExchgRate.
                DT(i)("CurrExchgRate") = DT(i).ExchgRate
                DT(i)("FXCP") = "N/A"
                DT(i)("qBankAccNo2") = "DF"

                ' Remarks are turned into file links in the same way as in LoadSettlementView.
                ' Parts that are not valid rooted paths are dropped, and the raw text is kept when
                ' none qualify.
                If CmbProductType.Text = "FRX" Or DT(i).Remarks.Length = 0 Then
                    DT(i)("Remarks") = DT(i).Remarks
                Else
                    Dim aRemark() As String = DT(i).Remarks.Split("|")
                    Dim output = String.Empty
                    For s = 0 To aRemark.Length - 1
                        If Not String.IsNullOrEmpty(aRemark(s)) Then
                            Dim remarkPath = aRemark(s)

                            If (Not remarkPath.Any(Function(c) Path.GetInvalidPathChars().Contains(c)) AndAlso Path.IsPathRooted(aRemark(s))) Then
                                output += "<a href='file:///" + aRemark(s) + "'>" + aRemark(s) + "</a><br>"
                            End If
                        End If
                    Next

                    If Not output = "" Then
                        DT(i)("Remarks") = output
                    End If
                End If

            Next

            gcUnsettleTran.DataSource = DT

            ' The maturity date column is shown only for the CSH product type.
            If CmbProductType.Text = "CSH" Then
                gccMaturityDate.Visible = True
            Else
                gccMaturityDate.Visible = False
            End If

            Me.GridView1.BestFitColumns()

            ' The future settlement checkbox is offered only when the settlement date is later
            ' than the business date dtBizDate.
            If dtpSettleDate.EditValue > dtBizDate Then
                chkFutureSettlement.Visible = True

            Else
                chkFutureSettlement.Visible = False

            End If

            ShowWaitForm(False)

        Catch ex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ShowWaitForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the settlement currency shared by all selected rows, using the function name as the
    ''' result variable. If no row is selected, nothing is assigned. For example, selected rows in
    ''' USD and USD return "USD". USD and EUR return "" after an error message, and ChkForex is
    ''' unchecked.
    ''' </summary>
    Private Function SelectedSettCurrency() As String
        Try
            For i = 0 To GridView1.RowCount - 1
                If CBool(GridView1.GetRowCellValue(i, "Selection")) Then
                    ' The result starts as Nothing, which the = operator treats as equal to "", so
                    ' the first selected row sets the currency.
                    If SelectedSettCurrency = "" Then
                        SelectedSettCurrency = GridView1.GetRowCellValue(i, "SettCurrency")
                    Else
                        If SelectedSettCurrency = GridView1.GetRowCellValue(i, "SettCurrency") Then
                        Else
                            SelectedSettCurrency = ""
                            MessageBox.Show("Multiple Settlement Currency Detected! Please Select Trades with same Settlement Currency!", "Validation Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ChkForex.Checked = False
                            Exit Function
                        End If
                    End If
                End If
            Next

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Builds a comma-separated list of the distinct fund currencies of the selected rows, in the
    ''' order first seen. For example, selected funds in MYR, USD and MYR give "MYR,USD".
    ''' GetFundCurrency is called through the service for each selected row, more than once per row
    ''' after the first.
    ''' </summary>
    Private Function SelectedFundCurrency() As String
        Try
            For i = 0 To GridView1.RowCount - 1
                If CBool(GridView1.GetRowCellValue(i, "Selection")) Then
                    If SelectedFundCurrency = "" Then
                        SelectedFundCurrency = FendarenServices.UtilityService.GetFundCurrency(GridView1.GetRowCellValue(i, "qFundCode"))
                    Else
                        If Not SelectedFundCurrency.Split(","c).Contains(FendarenServices.UtilityService.GetFundCurrency(GridView1.GetRowCellValue(i, "qFundCode"))) Then
                            SelectedFundCurrency += "," & FendarenServices.UtilityService.GetFundCurrency(GridView1.GetRowCellValue(i, "qFundCode"))
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Shared by the list and refresh buttons. CmbAction index 0 loads unsettled trades for
    ''' settlement, and any other index loads settled trades for reversal.
    ''' </summary>
    Private Sub btnListTran_Click(sender As Object, e As EventArgs) Handles btnListTran.Click, btnRefresh.Click
        If CmbAction.SelectedIndex = 0 Then ' Settlement
            ' For SBL, maturity interest is rolled through the service before the grid is loaded,
            ' so the loaded trades include the result.
            If CmbProductType.Text = "SBL" Then
                ShowWaitForm(True)
                SetWaitFormText("Rolling SBL maturity interest.")
                FendarenServices.TransactionService.RollSBLMaturityInterest()
                ShowWaitForm(False)
            End If

            ' The forex option stays disabled for FRX trades and in reversal mode.
            If CmbProductType.Text = "FRX" Then
                ChkForex.Enabled = False
            Else
                ChkForex.Enabled = True
            End If
            ' The future settlement checkbox is reset here. LoadUnsettleTrnIntoGrid then shows it
            ' again if the date is after the business date.
            chkFutureSettlement.Checked = False
            chkFutureSettlement.Visible = False
            LoadUnsettleTrnIntoGrid()
            ' Select-all is enabled and cleared only when rows were loaded. With no rows, it keeps
            ' its previous state.
            If DT IsNot Nothing AndAlso DT.Rows.Count > 0 Then
                chkSelectAll.Enabled = True
                chkSelectAll.Checked = False
            End If
        Else ' Reversal
            ChkForex.Enabled = False
            Me.LoadSettlementView()
            If Me.DTSett IsNot Nothing AndAlso Me.DTSett.Rows.Count > 0 Then
                chkSelectAll.Enabled = True
                chkSelectAll.Checked = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Copies the checkbox state into both Selection and SelectionHidden on the focused row of
    ''' GridView1, so both columns stay in step for that row.
    ''' </summary>
    Private Sub RepositoryItemCheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles RepositoryItemCheckEdit1.CheckedChanged
        Dim rowHandle As Integer = Me.GridView1.FocusedRowHandle
        If DT.Rows.Count > 0 Then
            Me.GridView1.SetRowCellValue(rowHandle, "Selection", sender.checked)
            Me.GridView1.SetRowCellValue(rowHandle, "SelectionHidden", sender.checked)
        End If
    End Sub
End Class
