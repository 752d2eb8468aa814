' Posts corporate-event rows from the grid as "SZ" equity transactions through the transaction
' service. Rows come either from the manual calculation screen or from an imported Excel workbook.
' btnSave_Click picks the path by the shared bExcel flag, which btnImport_Click sets to True
' before RunProcess loads the workbook and GridBinding rebinds the grid. Both save paths walk the
' grid by row handle, post one call per row, report a count, clear the grid's data source and call
' Initialize(False). The import path quits the Excel instance in xlApp and then kills the process
' that owns its window.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports FendarenServiceRef
Imports System.Runtime.ExceptionServices
Imports System.Security
Imports System.Security.Permissions

Partial Public Class UCRPMultiPurposeCorpExe
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The wait form is shown first and hidden on every exit: the early return for a missing date,
    ''' normal completion, and the catch block.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            ShowWaitForm(True)
            SetWaitFormText("Saving Data", "")

            ' bExcel is True only after an import, so imported rows go to SaveExcel, which takes
            ' codes and dates from each row instead of from the screen controls.
            If bExcel = True Then
                SaveExcel()
            Else

                Dim Handle2 As Integer
                Dim iNumRows As Integer
                Dim Holding As Double
                Dim CostSC As Double
                Dim CostFC As Double
                Dim dblProceed As Double
                Dim Gain As Double
                Dim dblExpenses As Double
                Dim dblExchangeRate As Double
                Dim UnitFaceValue As Double
                Dim sFundCode As String
                Dim MasterID As String = ""
                Dim lngHoldBasis As Integer = 0
                Dim dblTaxFreeIncome2 As Double = 0.0

                ' RowCount - 1 is the last row handle; with an empty grid the loop does not run
                ' and the message reports 0 records.
                iNumRows = gvMPCorpEvt.RowCount - 1

                ' The accounting date is checked only on this manual path and before any row is
                ' posted, so a missing date posts nothing.
                If dtAccDate.Text = "" Then
                    ShowWaitForm(False)
                    MsgBox(MYLanguage.Str_AccDateNotFound, MsgBoxStyle.Critical, MYLanguage.Hdr_MissingAccDate)
                    Exit Sub
                End If

                ' Ctr counts qualifying grid rows, not service calls.
                Dim Ctr As Integer = 0

                For Handle2 = 0 To iNumRows

                    sFundCode = gvMPCorpEvt.GetRowCellValue(Handle2, FundCode)
                    Holding = gvMPCorpEvt.GetRowCellValue(Handle2, gvTotalHolding)
                    CostSC = gvMPCorpEvt.GetRowCellValue(Handle2, gvTotalCost)
                    UnitFaceValue = gvMPCorpEvt.GetRowCellValue(Handle2, TranUnitFaceValue)

                    CostSC = gvMPCorpEvt.GetRowCellValue(Handle2, TranCostSC)
                    CostFC = gvMPCorpEvt.GetRowCellValue(Handle2, TranCostFC)
                    dblProceed = gvMPCorpEvt.GetRowCellValue(Handle2, Proceed)
                    Gain = gvMPCorpEvt.GetRowCellValue(Handle2, Gains)
                    dblTaxFreeIncome2 = gvMPCorpEvt.GetRowCellValue(Handle2, TaxFreeIncome)
                    dblExpenses = gvMPCorpEvt.GetRowCellValue(Handle2, Expenses)
                    dblExchangeRate = gvMPCorpEvt.GetRowCellValue(Handle2, ExchangeRate)
                    MasterID = gvMPCorpEvt.GetRowCellValue(Handle2, gvMasterID)

                    ' A row is skipped and not counted when face value, cost, gain, tax-free
                    ' income and expenses are all zero; for example, a row with only Proceed = 500
                    ' is skipped.
                    If UnitFaceValue <> 0 OrElse CostSC <> 0 OrElse Gain <> 0 OrElse dblTaxFreeIncome2 <> 0 OrElse dblExpenses <> 0 Then
                        ' Index 0 of the hold-basis combo maps to 0 and any other selection maps
                        ' to 1; the value goes into the transaction call.
                        If cboHoldBasis.SelectedIndex = 0 Then
                            lngHoldBasis = 0
                        Else
                            lngHoldBasis = 1
                        End If

                        ' The first posting uses OutputStockCode.Text as the stock, the screen's
                        ' value, settle and accounting dates and remarks, plus the row's MasterID.
                        ' The final argument is "DF", where SaveExcel passes the row's bank
                        ' account number.
                        FendarenServices.TransactionService.UpdateEqtTransaction(String.Empty, "SZ", sFundCode, OutputStockCode.Text, dtValueDate.DateTime, dblExchangeRate, UnitFaceValue, dblProceed, "N/A", 0, 0, 0, 0, 0, String.Empty, 0, dtSettleDate.DateTime, String.Empty, 0, MemoEditRemarks.Text, FendarenServices.UtilityService.g_dtSysNow(), FendarenServices.SecurityManager.CurrentUser.U_ID, True, dtAccDate.DateTime, 0, "", "", "", 0, Gain, dblTaxFreeIncome2, dblExpenses, "", CType("1-Jan-3000", Date), 0, 0, lngHoldBasis, False, 0, 0, 0, 0, 0, 0, 0, 0, 0, CType("1-Jan-3000", Date), "", 0, CmbStock.Text, MasterID, False, "", 0, "", "DF")

                        ' Transfer Cost
                        If chkTransferCost.Checked = True Then

                            ' With transfer cost checked, a second posting is made against the
                            ' stock in CmbStock with every amount negated but the exchange rate
                            ' kept as is. For example, face value 1000 and gain 50 post as -1000
                            ' and -50.
                            UnitFaceValue = -gvMPCorpEvt.GetRowCellValue(Handle2, TranUnitFaceValue)
                            CostSC = -gvMPCorpEvt.GetRowCellValue(Handle2, TranCostSC)
                            CostFC = -gvMPCorpEvt.GetRowCellValue(Handle2, TranCostFC)
                            dblProceed = -gvMPCorpEvt.GetRowCellValue(Handle2, Proceed)
                            Gain = -gvMPCorpEvt.GetRowCellValue(Handle2, Gains)
                            dblTaxFreeIncome2 = -gvMPCorpEvt.GetRowCellValue(Handle2, TaxFreeIncome)
                            dblExpenses = -gvMPCorpEvt.GetRowCellValue(Handle2, Expenses)
                            dblExchangeRate = gvMPCorpEvt.GetRowCellValue(Handle2, ExchangeRate)

                            FendarenServices.TransactionService.UpdateEqtTransaction(String.Empty, "SZ", sFundCode, CStr(CmbStock.EditValue), dtValueDate.DateTime, dblExchangeRate, UnitFaceValue, dblProceed, "N/A", 0, 0, 0, 0, 0, String.Empty, 0, dtSettleDate.DateTime, String.Empty, 0, MemoEditRemarks.Text, FendarenServices.UtilityService.g_dtSysNow(), FendarenServices.SecurityManager.CurrentUser.U_ID, True, dtAccDate.DateTime, 0, "", "", "", 0, Gain, dblTaxFreeIncome2, dblExpenses, "", CType("1-Jan-3000", Date), 0, 0, lngHoldBasis, False, 0, 0, 0, 0, 0, 0, 0, 0, 0, CType("1-Jan-3000", Date), "", 0, CmbStock.Text, MasterID, False, "", 0, "", "DF")

                        End If
                        ' This counts once per qualifying row even when transfer cost adds a
                        ' second posting, so 3 rows produce 6 calls but the message reports 3.
                        Ctr = Ctr + 1
                    End If
                Next

                ShowWaitForm(False)
                MsgBox(Ctr.ToString & " " & MYLanguage.Str_RecordSaved, MsgBoxStyle.Information, MYLanguage.Hdr_RecordSaved)

                ' Clearing the data source before Initialize(False) empties the grid so saved rows
                ' cannot be posted a second time from the same view.
                gcMPCorpEvt.DataSource = Nothing

                Call Initialize(False)
            End If

            ShowWaitForm(False)
        Catch ex As Exception
            ' The wait form is hidden before the exception policy runs, and the exception is
            ' rethrown only when the policy returns True. This method does not reverse rows posted
            ' before the failure.
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Every imported row is posted with no zero-amount filter and no accounting-date check. The
    ''' trade date serves as both value date and accounting date, the pay date serves as settle
    ''' date, hold basis is 0 and MasterID is empty.
    ''' </summary>
    Private Sub SaveExcel()
        Try
            Dim Handle2 As Integer
            Dim iNumRows As Integer
            Dim qFundCode As String
            Dim qAssetClass As String
            Dim qCurrency As String
            Dim qStockCode As String
            Dim qRemark As String
            Dim qTradeDate As Date
            Dim qPayDate As Date
            Dim qOrigPar As Double
            Dim qCostSC As Double
            Dim qProceed As Double
            Dim qGain As Double
            Dim qTaxFreeIncome As Double = 0
            Dim qExpenses As Double
            Dim qExchangeRate As Double
            Dim rePortfolioCurrency As String
            Dim sBankAccNo As String

            iNumRows = gvMPCorpEvt.RowCount - 1

            For Handle2 = 0 To iNumRows

                qFundCode = gvMPCorpEvt.GetRowCellValue(Handle2, FundCode)
                qAssetClass = gvMPCorpEvt.GetRowCellValue(Handle2, AssetClass)
                qCurrency = gvMPCorpEvt.GetRowCellValue(Handle2, Currency)
                qStockCode = gvMPCorpEvt.GetRowCellValue(Handle2, StockCode)
                qRemark = gvMPCorpEvt.GetRowCellValue(Handle2, Remark)
                qTradeDate = gvMPCorpEvt.GetRowCellValue(Handle2, TradeDate)
                qPayDate = gvMPCorpEvt.GetRowCellValue(Handle2, PayDate)

                qOrigPar = gvMPCorpEvt.GetRowCellValue(Handle2, TranUnitFaceValue)
                qCostSC = gvMPCorpEvt.GetRowCellValue(Handle2, TranCostSC)
                qProceed = gvMPCorpEvt.GetRowCellValue(Handle2, Proceed)
                qGain = gvMPCorpEvt.GetRowCellValue(Handle2, Gains)
                qTaxFreeIncome = gvMPCorpEvt.GetRowCellValue(Handle2, TaxFreeIncome)
                qExpenses = gvMPCorpEvt.GetRowCellValue(Handle2, Expenses)
                qExchangeRate = gvMPCorpEvt.GetRowCellValue(Handle2, ExchangeRate)
                ' The Currency column is read a second time here and passed as the
                ' portfolio-currency argument.
                rePortfolioCurrency = gvMPCorpEvt.GetRowCellValue(Handle2, Currency)
                sBankAccNo = gvMPCorpEvt.GetRowCellValue(Handle2, qBankAccNo)

                FendarenServices.TransactionService.UpdateEqtTransaction(String.Empty, "SZ", qFundCode, qStockCode, qTradeDate, qExchangeRate, qOrigPar, qProceed, "N/A", 0, 0, 0, 0, 0, String.Empty, 0, qPayDate, String.Empty, 0, qRemark, FendarenServices.UtilityService.g_dtSysNow(), FendarenServices.SecurityManager.CurrentUser.U_ID, True, qTradeDate, 0, "", "", "", 0, qGain, qTaxFreeIncome, qExpenses, "", CType("1-Jan-3000", Date), 0, 0, 0, False, 0, 0, 0, 0, 0, 0, 0, 0, 0, CType("1-Jan-3000", Date), rePortfolioCurrency, 0, CmbStock.Text, "", False, "", 0, "", sBankAccNo)

            Next

            ShowWaitForm(False)
            ' iNumRows + 1 equals the full row count, because this path skips no rows.
            MsgBox(iNumRows + 1 & " " & MYLanguage.Str_RecordSaved, MsgBoxStyle.Information, MYLanguage.Hdr_RecordSaved)
            gcMPCorpEvt.DataSource = Nothing
            Call Initialize(False)

        Catch bex As Exception
            ShowWaitForm(False)
            If ExceptionPolicy.HandleException(bex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Loads a workbook into the grid, switches the screen to import mode, and then shuts down the
    ''' Excel instance used for reading.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Try
            Dim openFileDialog1 As New OpenFileDialog()

            openFileDialog1.Title = MYLanguage.Hdr_OpenFileDialog
            openFileDialog1.InitialDirectory = "C:\"

            If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                If openFileDialog1.FileName <> "" Then

                    ShowWaitForm(True)
                    SetWaitFormText("Importing Data", "")

                    Dim sFileName As String
                    Dim bIsRWByRow As Boolean = False

                    sFileName = openFileDialog1.FileName

                    ' The flag is set before loading so that the next Save click routes to
                    ' SaveExcel.
                    bExcel = True
                    Call SetExcelImportScreen()

                    ' bIsRWByRow is always False here and is passed to RunProcess together with
                    ' the chosen path.
                    Call RunProcess(sFileName, bIsRWByRow)

                    ' The manual-entry grids are disabled while imported rows are shown.
                    gcCorpEvtDetail.Enabled = False
                    gcOutputDetails.Enabled = False
                    gcCalculationRatio.Enabled = False

                    Call GridBinding()

                    gvMPCorpEvt.BestFitColumns()

                End If

                ' Alerts are turned off so closing the workbooks does not stop on a save prompt.
                ' This cleanup runs for any OK dialog result.
                xlApp.DisplayAlerts = False
                xlApp.Workbooks.Close()
                xlApp.Quit()

                Dim LpdwProcessId As Integer
                Dim Handle As IntPtr

                Handle = New IntPtr(0)

                ' The Excel application's window handle is wrapped in an IntPtr so that the owning
                ' process can be looked up.
                Dim ExcelHWND As New IntPtr(xlApp.Parent.Hwnd)

                ' Forcing a collection and waiting for finalizers lets released COM wrappers for
                ' Excel objects finalize before the process is ended.
                GC.Collect()
                GC.WaitForPendingFinalizers()

                ' The Win32 call writes the id of the process that owns the Excel window into
                ' LpdwProcessId.
                GetWindowThreadProcessId(ExcelHWND, LpdwProcessId)

                Dim p As Process = Process.GetProcessById(LpdwProcessId)
                ' The process is killed outright so that no Excel instance is left running if Quit
                ' did not end it.
                p.Kill()
                ShowWaitForm(False)
            End If
            ShowWaitForm(False)
        Catch bex As Exception
            ShowWaitForm(False)


            ' Excel cleanup in the catch block runs only when the policy asks for a rethrow. Here
            ' the window handle is read before Quit.
            If ExceptionPolicy.HandleException(bex, "PresentationPolicy") Then

                Dim LpdwProcessId As Integer
                Dim Handle As IntPtr

                Handle = New IntPtr(0)

                Dim ExcelHWND As New IntPtr(xlApp.Parent.Hwnd)

                xlApp.DisplayAlerts = False
                xlApp.Workbooks.Close()
                xlApp.Quit()

                GC.Collect()
                GC.WaitForPendingFinalizers()

                GetWindowThreadProcessId(ExcelHWND, LpdwProcessId)

                Dim p As Process = Process.GetProcessById(LpdwProcessId)
                p.Kill()

                ' A bare Throw rethrows the original exception with its stack trace after Excel
                ' has been shut down.
                Throw

            End If
        End Try

    End Sub

End Class
