' Reads equity transactions from an Excel workbook the user picks, checks each row against
' lookups, a veto check and the business date, and loads the accepted rows into a grid-bound
' DataTable. After a fully valid read, UploadTran stages the rows and a batch limit check runs.
' Order mode is used when the file's net proceeds sum to zero, allocation mode otherwise. Any
' negative available limit marks the batch Failed. Save then builds one position transaction per
' Pending row, filling order or allocation fields by the mode the last upload stored, and writes
' them in one call. Initial must run first, on Load, because every other method relies on the
' columns it adds.
Imports FendarenServiceRef
Imports FendarenServiceRef.FendarenServices
Imports FendarenServiceRef.RS_LimitEngine.DsProRskMo
Imports FendarenServiceRef.RS_RadarStock
Imports System.Runtime.InteropServices

Public Class UcRPFOBatchTranUpload
    ''' <summary>
    ''' Columns are added once in Initial; each upload clears the rows, and a row's Uploaded value
    ''' moves from Pending to Uploaded only after Save's write succeeds.
    ''' </summary>
    Dim dtBatchTran As New DataTable("Tran") 'data table for batch tran upload 
    ''' <summary>
    ''' Shared by the Try and Catch of the upload handler; it is set to Nothing once Excel has been
    ''' killed, which is how the Catch knows whether cleanup is still owed.
    ''' </summary>
    Dim xlApp As Microsoft.Office.Interop.Excel.Application 'open excel 
    ''' <summary>
    ''' Recomputed for every spreadsheet row from that row's fund and stock, so rows of different
    ''' close cycles can carry different valid trade dates.
    ''' </summary>
    Dim dtBizDate As Date 'current working (last close) date
    ''' <summary>
    ''' Holds the limit results of the last successful upload; View Breach shows it, and it is
    ''' cleared at the start of every upload attempt.
    ''' </summary>
    Dim DT As New sp_LimitEngineDataTable
    ''' <summary>
    ''' "O" for order mode or "A" for allocation mode, set after a valid upload and read by Save to
    ''' choose which quantity and value fields to fill.
    ''' </summary>
    Dim strOrderAllo As String = ""

    ''' <summary>
    ''' Reading stops at the first invalid row: a message is shown, iValid becomes False and the
    ''' loop exits, so rows accepted before it stay in the grid but no limit check runs and Save
    ''' stays disabled.
    ''' </summary>
    Private Sub btnBatchUpload_Click(sender As Object, e As EventArgs) Handles btnBatchUpload.Click
        Try
            Dim iValid As Boolean = True
            Dim NetProceed_Total As Double
            Dim FileSelector As New OpenFileDialog
            Dim FileLoc As String
            Dim ProcessId As Integer
            Dim wHandle As IntPtr
            ' Resetting the label matters because Save decides acceptance only from whether this
            ' text reads Failed.
            DT.Clear()
            lblResult.Text = "-"
            strOrderAllo = ""
            lblResult.ForeColor = Color.Black
            'initial net proceed total = 0
            NetProceed_Total = 0

            FileSelector.ShowDialog()

            ' Cancelling the dialog leaves FileName empty, so the method returns before Excel
            ' starts and the grid keeps its previous rows.
            If FileSelector.FileName = "" Then
                Exit Sub
            Else
                FileLoc = FileSelector.FileName
            End If

            xlApp = New Microsoft.Office.Interop.Excel.Application

            Dim iRow As Integer 'for excel loop

            'handle excel file's process ID
            wHandle = IntPtr.Zero
            ' The handle of Excel's main window is taken before the workbook opens so that later
            ' the owning process ID can be found and the process killed.
            wHandle = New IntPtr(xlApp.Parent.Hwnd)

            xlApp.Workbooks.Open(FileLoc)


            'delete previous data
            dtBatchTran.Rows.Clear()
            ' Save is disabled for the whole read and enabled again only at the end of a fully
            ' valid pass; data rows are read from spreadsheet row 5 up to row 5000.
            btnSave.Enabled = False

            'loop through all record
            For iRow = 5 To 5000
                ' an empty cell A marks the end of the records
                If xlApp.Range("A" & iRow).Value = Nothing Then Exit For

                ' determine proper bizdate from the close cycle of the fund and stock
                dtBizDate = UtilityService.GetBoBizDate(UtilityService.GetCloseCycle(CStr(xlApp.Range("B" & iRow).Value.ToString), xlApp.Range("G" & iRow).Value.ToString), 0)
                ' The row is built here but added to the table only after every check below
                ' passes, so a rejected row never reaches the grid.
                Dim dtr As DataRow = dtBatchTran.NewRow
                'validation
                dtr.Item("TranCode") = CStr(xlApp.Range("A" & iRow).Value.ToString)
                'Check transaction code: must be SS or SP
                If dtr.Item("TranCode").ToString = "SS" Or dtr.Item("TranCode").ToString = "SP" Then
                    ' Valid 
                Else
                    ' Only the exact codes SS and SP pass; any other text, lower case included,
                    ' stops the whole read.
                    MessageBox.Show("Invalid Transaction Code at Row " + iRow.ToString + " - " + dtr.Item("TranCode").ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    iValid = False
                    Exit For
                End If
                dtr.Item("FundCode") = CStr(xlApp.Range("B" & iRow).Value.ToString)
                'check fund 
                If UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", xlApp.Range("B" & iRow).Value.ToString, "") = "0" Then
                    ' A lookup result of "0" is taken to mean the fund code was not found.
                    MessageBox.Show("Invalid Fund Code at Row " + iRow.ToString + " - " + dtr.Item("FundCode").ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    iValid = False
                    Exit For
                End If
                ' TradeDate is a DateTime column, so the cell text is converted on assignment;
                ' text that does not convert throws and lands in the Catch, which closes Excel.
                dtr.Item("TradeDate") = CStr(xlApp.Range("C" & iRow).Value.ToString)
                'Check TradeDate = Run date
                If dtr.Item("TradeDate") <> dtBizDate Then
                    MessageBox.Show("Invalid Trade Date at Row " + iRow.ToString + " - " + dtr.Item("TradeDate").ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    iValid = False
                    Exit For
                End If
                dtr.Item("PayDate") = CStr(xlApp.Range("D" & iRow).Value.ToString)
                'Check paydate is not earlier than trade date
                If dtr.Item("PayDate") < dtBizDate Then
                    MessageBox.Show("Pay Date is less than Trade Date at Row " + iRow.ToString + " - " + dtr.Item("PayDate").ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    iValid = False
                    Exit For
                End If
                ' Price and exchange rate get no range checks; they only have to convert to Double
                ' for the column.
                dtr.Item("TranPrice") = CStr(xlApp.Range("E" & iRow).Value.ToString)
                dtr.Item("ExchangeRate") = CStr(xlApp.Range("F" & iRow).Value.ToString)
                dtr.Item("StockCode") = CStr(xlApp.Range("G" & iRow).Value.ToString)
                'Check stock code
                If UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", xlApp.Range("G" & iRow).Value.ToString, " AND qProductType='EQT'") = "0" Then
                    ' The stock must exist in the security lookup with product type EQT.
                    MessageBox.Show("Invalid Stock Code at Row " + iRow.ToString + " - " + dtr.Item("StockCode").ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    iValid = False
                    Exit For
                End If
                dtr.Item("UnitFaceValue") = CStr(xlApp.Range("H" & iRow).Value.ToString)
                dtr.Item("GrossProceed") = CStr(xlApp.Range("I" & iRow).Value.ToString)
                'net proceed
                dtr.Item("NetProceed") = CStr(xlApp.Range("J" & iRow).Value.ToString)
                dtr.Item("BrokerageFee") = CStr(xlApp.Range("K" & iRow).Value.ToString)
                dtr.Item("ClearingFee") = CStr(xlApp.Range("L" & iRow).Value.ToString)
                dtr.Item("StampDuty") = CStr(xlApp.Range("M" & iRow).Value.ToString)
                dtr.Item("BrokerCode") = CStr(xlApp.Range("N" & iRow).Value.ToString)
                'Check broker code
                If UtilityService.GetDesc("qCPCode", "FoEqtBrokerPdf", "qFundCode", xlApp.Range("B" & iRow).Value.ToString, " AND qCPCode ='" + xlApp.Range("N" & iRow).Value.ToString.Replace("'", "''") + "'") = "0" Then
                    MessageBox.Show("Invalid Broker Code OR Invalid Broker for This Fund at Row " + iRow.ToString + " - " + dtr.Item("BrokerCode").ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    iValid = False
                    Exit For
                End If

                ' Save writes only rows carrying this value.
                dtr.Item("Uploaded") = "Pending"
                'Veto
                Dim strErrVeto As String = ""
                ' strErrVeto is filled by the service; any non-empty text counts as a veto on this
                ' fund and stock.
                LimitEngineService.GetVetoByFundStock(dtr.Item("FundCode"), dtr.Item("StockCode"), strErrVeto, "EQT")
                If strErrVeto <> "" Then
                    MessageBox.Show("Veto Failed at Row " + iRow.ToString + " - " + strErrVeto + ", Stock Code = " + dtr.Item("StockCode").ToString, "Veto Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    iValid = False
                    Exit For
                End If
                dtBatchTran.Rows.Add(dtr)

            Next iRow

            ' close excel
            xlApp.Workbooks.Close()
            ' After collecting so pending COM wrappers are finalized, the process found from the
            ' saved window handle is killed outright.
            xlApp.Quit()

            GC.Collect()
            GC.WaitForPendingFinalizers()
            GetWindowThreadProcessId(wHandle, ProcessId)
            Process.GetProcessById(ProcessId).Kill()
            ' Excel is gone now, so an error from here on leaves it alone in the Catch.
            xlApp = Nothing


            ' The limit check and later Save happen only when every row up to the first empty
            ' column A cell passed.
            If iValid = True Then
                'grid best fit
                CType(gcTrans.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()

                ' Calculate the total net proceed for the all of the order in the file 
                For i As Integer = 0 To dtBatchTran.Rows.Count - 1
                    ' Example: rows with NetProceed 1500 and -1500 total 0, which selects order
                    ' mode even though both rows carry amounts.
                    NetProceed_Total = NetProceed_Total + CDbl(dtBatchTran(i).Item("NetProceed"))
                Next

                ' Staging runs before the limit query, so the staged batch is replaced before
                ' GetLimit_Batch is asked.
                UploadTran()
                ' A zero total calls the limit check in order mode with no amount; any other
                ' total, negative included, uses allocation mode with that total.
                If NetProceed_Total = 0 Then
                    strOrderAllo = "O"
                    DT = LimitEngineService.GetLimit_Batch("O", 0)
                Else
                    strOrderAllo = "A"
                    DT = LimitEngineService.GetLimit_Batch("A", NetProceed_Total)
                End If

                ' verify the tran to learn the tran is pass/fail
                For i As Integer = 0 To DT.Rows.Count - 1
                    'Breach  - show -ve value
                    If DT(i).Available_Limit < 0 Then
                        ' The first negative available limit marks the batch Failed; later rows
                        ' are not examined.
                        lblResult.Text = "Failed"
                        lblResult.ForeColor = Color.Crimson
                        Exit For
                    End If
                Next i

                'Passed - show +ve values  -NO Breach
                If lblResult.Text <> "Failed" Then
                    lblResult.Text = "Pass"
                    lblResult.ForeColor = Color.LightGreen
                End If

                ' Both buttons are enabled even on Failed so the breaches can be viewed; Save
                ' itself refuses a Failed batch.
                btnSave.Enabled = True
                btnViewBreach.Enabled = True

            End If
        Catch ex As Exception
            ' Excel, while still open, is closed and its process killed before the error is
            ' handled, so the process does not outlive the failure.
            If xlApp IsNot Nothing Then
                ' This cleanup runs only if Excel was started and the failure came before the
                ' success path released it.
                Dim wHandleErr As IntPtr = IntPtr.Zero
                wHandleErr = New IntPtr(xlApp.Parent.Hwnd)
                xlApp.Workbooks.Close()
                xlApp.Quit()
                xlApp = Nothing

                GC.Collect()
                GC.WaitForPendingFinalizers()
                Dim errProcessID As Integer
                GetWindowThreadProcessId(wHandleErr, errProcessID)
                Process.GetProcessById(errProcessID).Kill()
            End If
            ' True from the exception policy rethrows with the original stack; False ends the
            ' handler quietly.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else : Exit Sub
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Trigger before form show and build the datatable structure 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Initial()
        ' Runs once from Load; running it again would add duplicate column names, which the
        ' DataTable rejects with an exception.
        Try
            'disable the buttons
            btnViewBreach.Enabled = False
            btnSave.Enabled = False
            'build the data table columns
            Dim ColTranCode As DataColumn = New DataColumn("TranCode", GetType(String))
            dtBatchTran.Columns.Add(ColTranCode)
            Dim ColFundCode As DataColumn = New DataColumn("FundCode", GetType(String))
            dtBatchTran.Columns.Add(ColFundCode)
            ' The DateTime and Double column types make the DataTable convert the text values
            ' written during upload and reject text that does not parse.
            Dim ColTradeDate As DataColumn = New DataColumn("TradeDate", GetType(DateTime))
            dtBatchTran.Columns.Add(ColTradeDate)
            Dim ColPayDate As DataColumn = New DataColumn("PayDate", GetType(DateTime))
            dtBatchTran.Columns.Add(ColPayDate)
            Dim ColTranPrice As DataColumn = New DataColumn("TranPrice", GetType(Double))
            dtBatchTran.Columns.Add(ColTranPrice)
            Dim ColExchangeRate As DataColumn = New DataColumn("ExchangeRate", GetType(Double))
            dtBatchTran.Columns.Add(ColExchangeRate)
            Dim ColStockCode As DataColumn = New DataColumn("StockCode", GetType(String))
            dtBatchTran.Columns.Add(ColStockCode)
            Dim ColUFV As DataColumn = New DataColumn("UnitFaceValue", GetType(Double))
            dtBatchTran.Columns.Add(ColUFV)
            Dim ColGrossProceed As DataColumn = New DataColumn("GrossProceed", GetType(Double))
            dtBatchTran.Columns.Add(ColGrossProceed)
            Dim ColNetProceed As DataColumn = New DataColumn("NetProceed", GetType(Double))
            dtBatchTran.Columns.Add(ColNetProceed)
            Dim ColBrokerageFee As DataColumn = New DataColumn("BrokerageFee", GetType(Double))
            dtBatchTran.Columns.Add(ColBrokerageFee)
            Dim ColClearingFee As DataColumn = New DataColumn("ClearingFee", GetType(Double))
            dtBatchTran.Columns.Add(ColClearingFee)
            Dim ColStampDuty As DataColumn = New DataColumn("StampDuty", GetType(Double))
            dtBatchTran.Columns.Add(ColStampDuty)
            Dim ColBrokerCode As DataColumn = New DataColumn("BrokerCode", GetType(String))
            dtBatchTran.Columns.Add(ColBrokerCode)
            Dim ColUploaded As DataColumn = New DataColumn("Uploaded", GetType(String))
            dtBatchTran.Columns.Add(ColUploaded)

            'Binding datatable with grid control
            gcTrans.DataSource = dtBatchTran
            ' The grid is bound before any rows exist; columns are fitted again after each valid
            ' upload.
            CType(gcTrans.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
                Exit Sub
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Building the table here guarantees the columns exist before the upload button can be used.
    ''' </summary>
    Private Sub UcRPFOBatchTranUpload_Load(sender As Object, e As EventArgs) Handles Me.Load
        Initial()
    End Sub

    ''' <summary>
    ''' Clears the staged transactions, reads the staging table back and fills it from the grid only
    ''' if it came back empty; if rows remain after the delete, nothing is copied and those rows are
    ''' sent back unchanged.
    ''' </summary>
    Private Sub UploadTran()
        Try
            RadarStockService.DeleteAllTran()
            Dim FoEqtBatchTrnDetails As New DsProEqtFo.FoEqtBatchTrnDataTable
            FoEqtBatchTrnDetails = RadarStockService.GetFoEqtBatchTrn
            Dim oRowBoBulkTrans As DsProEqtFo.FoEqtBatchTrnRow
            If FoEqtBatchTrnDetails.Rows.Count <= 0 Then
                'Copy to Temp Table
                For i As Integer = 0 To dtBatchTran.Rows.Count - 1
                    oRowBoBulkTrans = FoEqtBatchTrnDetails.NewFoEqtBatchTrnRow
                    oRowBoBulkTrans.qTranCode = dtBatchTran(i).Item("TranCode").ToString
                    oRowBoBulkTrans.qFundCode = dtBatchTran(i).Item("FundCode").ToString
                    oRowBoBulkTrans.qStockCode = dtBatchTran(i).Item("StockCode").ToString
                    ' Only seven fields are staged; dates, fees, exchange rate and broker stay in
                    ' the grid table alone.
                    oRowBoBulkTrans.UnitFaceValue = dtBatchTran(i).Item("UnitFaceValue").ToString
                    'Tran price is Price in FendarenMo
                    oRowBoBulkTrans.Price = dtBatchTran(i).Item("TranPrice").ToString
                    oRowBoBulkTrans.GrossProceed = dtBatchTran(i).Item("GrossProceed").ToString
                    oRowBoBulkTrans.NetProceed = dtBatchTran(i).Item("NetProceed").ToString
                    FoEqtBatchTrnDetails.Rows.Add(oRowBoBulkTrans)
                Next i
            End If
            ' Called even when no rows were copied.
            RadarStockService.UpdateFoEqtBatchTran(FoEqtBatchTrnDetails)

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
                Exit Sub
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shows the limit results from the last upload; a Failed batch is inspected here.
    ''' </summary>
    Private Sub btnViewBreach_Click(sender As Object, e As EventArgs) Handles btnViewBreach.Click
        Try
            Dim FormViewBreach As New FormBreachDetails_Batch
            FormViewBreach.SetDataTable(DT)
            FormViewBreach.ShowDialog()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
                Exit Sub
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes every Pending grid row as one position transaction, using the order/allocation mode
    ''' stored by the last upload.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Acceptance depends only on the label text set by the last upload.
            If lblResult.Text = "Failed" Then
                MessageBox.Show("The Upload is Rejected Because of the Breaches.", "Rejected", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If MessageBox.Show("Confirm Upload Transaction(s)?", "Save", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Counts rows written, for the closing message.
                Dim i As Integer = 0
                Dim FilteredDT As New DsProEqtFo.FoEqtPositionTrnDataTable
                For iRow As Integer = 0 To dtBatchTran.Rows.Count - 1
                    If dtBatchTran(iRow).Item("Uploaded") = "Pending" Then

                        Dim FoEqtPositionTrnDetail_Upload_Row As DsProEqtFo.FoEqtPositionTrnRow
                        FoEqtPositionTrnDetail_Upload_Row = FilteredDT.NewFoEqtPositionTrnRow

                        ' Each row gets its own order number, reused as its stock transaction ID,
                        ' and its own order group number.
                        FoEqtPositionTrnDetail_Upload_Row.qOrderID = UtilityService.GetFendarenRunNo("SOR")
                        FoEqtPositionTrnDetail_Upload_Row.qStkTrnID = FoEqtPositionTrnDetail_Upload_Row.qOrderID
                        FoEqtPositionTrnDetail_Upload_Row.OrderGrpID = UtilityService.GetFendarenRunNo("SOG")
                        FoEqtPositionTrnDetail_Upload_Row.qTrnCode = dtBatchTran(iRow).Item("TranCode").ToString
                        FoEqtPositionTrnDetail_Upload_Row.qFundCode = dtBatchTran(iRow).Item("FundCode").ToString
                        FoEqtPositionTrnDetail_Upload_Row.qStockCode = dtBatchTran(iRow).Item("StockCode").ToString
                        ' Settlement currency, issuer and issuer group come from lookups on the
                        ' row's stock rather than from the spreadsheet.
                        FoEqtPositionTrnDetail_Upload_Row.SettCurrency = UtilityService.GetDesc("StockCurrency", "aaAAASecuritySdf", "qStockCode", dtBatchTran(iRow).Item("StockCode").ToString, "")
                        ' Order mode: quantity is the absolute unit face value and value is
                        ' quantity times price; UnitFaceValue -200 at price 3.5 gives OrderQty
                        ' 200, OrderMV 700 and OrderCost 700, while allocation fields stay zero.
                        If strOrderAllo = "O" Then
                            FoEqtPositionTrnDetail_Upload_Row.OrderQty = CDbl(Math.Abs(dtBatchTran(iRow).Item("UnitFaceValue")))
                            FoEqtPositionTrnDetail_Upload_Row.OrderMV = CDbl(Math.Abs(dtBatchTran(iRow).Item("UnitFaceValue"))) * CDbl(dtBatchTran(iRow).Item("TranPrice"))
                            FoEqtPositionTrnDetail_Upload_Row.OrderCost = CDbl(Math.Abs(dtBatchTran(iRow).Item("UnitFaceValue"))) * CDbl(dtBatchTran(iRow).Item("TranPrice"))
                            FoEqtPositionTrnDetail_Upload_Row.OrderPrice = dtBatchTran(iRow).Item("TranPrice")
                        Else
                            FoEqtPositionTrnDetail_Upload_Row.OrderQty = 0
                            FoEqtPositionTrnDetail_Upload_Row.OrderMV = 0
                            FoEqtPositionTrnDetail_Upload_Row.OrderCost = 0
                            FoEqtPositionTrnDetail_Upload_Row.OrderPrice = 0
                        End If

                        FoEqtPositionTrnDetail_Upload_Row.WSPrice = 0
                        FoEqtPositionTrnDetail_Upload_Row.qIssuerCode = UtilityService.GetDesc("qIssuerCode", "aaAAASecuritySdf", "qStockCode", dtBatchTran(iRow).Item("StockCode").ToString, "")
                        FoEqtPositionTrnDetail_Upload_Row.qIssuerGrpCode = UtilityService.GetDesc("qIssuerGrpCode", "aaAAAIssuerSdf", "qIssuerCode", FoEqtPositionTrnDetail_Upload_Row.qIssuerCode, "")
                        ' Allocation mode mirrors the order calculation into the allocation fields
                        ' and leaves the order fields at zero.
                        If strOrderAllo = "O" Then
                            FoEqtPositionTrnDetail_Upload_Row.AlloQty = 0
                            FoEqtPositionTrnDetail_Upload_Row.AlloMv = 0
                            FoEqtPositionTrnDetail_Upload_Row.AlloCost = 0
                            FoEqtPositionTrnDetail_Upload_Row.AlloPrice = 0
                        Else
                            FoEqtPositionTrnDetail_Upload_Row.AlloQty = CDbl(Math.Abs(dtBatchTran(iRow).Item("UnitFaceValue")))
                            FoEqtPositionTrnDetail_Upload_Row.AlloMv = CDbl(Math.Abs(dtBatchTran(iRow).Item("UnitFaceValue"))) * CDbl(dtBatchTran(iRow).Item("TranPrice"))
                            FoEqtPositionTrnDetail_Upload_Row.AlloCost = CDbl(Math.Abs(dtBatchTran(iRow).Item("UnitFaceValue"))) * CDbl(dtBatchTran(iRow).Item("TranPrice"))
                            FoEqtPositionTrnDetail_Upload_Row.AlloPrice = dtBatchTran(iRow).Item("TranPrice")
                        End If

                        FoEqtPositionTrnDetail_Upload_Row.WSProfit = 0
                        FoEqtPositionTrnDetail_Upload_Row.WSSettledValue = 0
                        ' Absolute values drop the sign, so the direction of the trade is carried
                        ' only by the transaction code.
                        FoEqtPositionTrnDetail_Upload_Row.GrossProceed = CDbl(Math.Abs(dtBatchTran(iRow).Item("GrossProceed")))
                        FoEqtPositionTrnDetail_Upload_Row.NetProceed = CDbl(Math.Abs(dtBatchTran(iRow).Item("NetProceed")))
                        FoEqtPositionTrnDetail_Upload_Row.TradeDate = dtBatchTran(iRow).Item("TradeDate")
                        FoEqtPositionTrnDetail_Upload_Row.SettleDate = dtBatchTran(iRow).Item("PayDate")
                        ' Value date is set to the trade date, not the pay date.
                        FoEqtPositionTrnDetail_Upload_Row.ValueDate = dtBatchTran(iRow).Item("TradeDate")
                        FoEqtPositionTrnDetail_Upload_Row.qManagerCode = UtilityService.GetDesc("qManagerCode", "aaAAAFundSdf", "qFundCode", FoEqtPositionTrnDetail_Upload_Row.qFundCode, "")
                        FoEqtPositionTrnDetail_Upload_Row.MarriedDeal = "NO"
                        FoEqtPositionTrnDetail_Upload_Row.MarriedBroRate = 0
                        FoEqtPositionTrnDetail_Upload_Row.qCPCode = dtBatchTran(iRow).Item("BrokerCode").ToString
                        FoEqtPositionTrnDetail_Upload_Row.ExchgRateSF = dtBatchTran(iRow).Item("ExchangeRate")
                        FoEqtPositionTrnDetail_Upload_Row.BrokerageFee = CDbl(dtBatchTran(iRow).Item("BrokerageFee"))
                        FoEqtPositionTrnDetail_Upload_Row.ClearingFee = CDbl(dtBatchTran(iRow).Item("ClearingFee"))
                        FoEqtPositionTrnDetail_Upload_Row.StampDuty = CDbl(dtBatchTran(iRow).Item("StampDuty"))
                        ' The custodian is the fund's qCpCode from the fund lookup, separate from
                        ' the row's broker in qCPCode.
                        FoEqtPositionTrnDetail_Upload_Row.CustodianCode = UtilityService.GetDesc("qCpCode", "aaAAAFundSdf", "qFundCode", FoEqtPositionTrnDetail_Upload_Row.qFundCode, "")
                        ' Order-mode rows are stored with A, allocation-mode rows with F.
                        If strOrderAllo = "O" Then
                            FoEqtPositionTrnDetail_Upload_Row.Uploaded = "A"
                        Else
                            FoEqtPositionTrnDetail_Upload_Row.Uploaded = "F"
                        End If

                        FoEqtPositionTrnDetail_Upload_Row.Inactive = 0
                        FoEqtPositionTrnDetail_Upload_Row.ErrDesc = ""
                        ' Approval and breach fields get fixed default values here rather than
                        ' real approval or breach data.
                        FoEqtPositionTrnDetail_Upload_Row.ApprovedDate = "01-Jan-1900"
                        FoEqtPositionTrnDetail_Upload_Row.ApprovedBy = "N/A"
                        FoEqtPositionTrnDetail_Upload_Row.qOrderBreachID = "N/A"
                        FoEqtPositionTrnDetail_Upload_Row.qAlloBreachID = "N/A"
                        FoEqtPositionTrnDetail_Upload_Row.GTC = 0
                        FoEqtPositionTrnDetail_Upload_Row.OrderChannel = "Manual"
                        ' Dealer and key-in fields get the same user; the time is fetched by two
                        ' separate calls.
                        FoEqtPositionTrnDetail_Upload_Row.DealerKeyInDate = UtilityService.g_dtSysNow()
                        FoEqtPositionTrnDetail_Upload_Row.DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                        FoEqtPositionTrnDetail_Upload_Row.KeyInDate = UtilityService.g_dtSysNow()
                        FoEqtPositionTrnDetail_Upload_Row.KeyInBy = SecurityManager.CurrentUser.U_ID
                        FilteredDT.Rows.Add(FoEqtPositionTrnDetail_Upload_Row)
                        ' The grid row is marked only after the single save call below returns.
                        i += 1
                    End If
                Next
                ' All rows go in one call; if it throws, no grid row is marked and the success
                ' message is not shown.
                RadarStockService.UpdateFoEqtPositionTrn(FilteredDT)
                For iRow As Integer = 0 To dtBatchTran.Rows.Count - 1
                    ' After marking, a second Save without a new upload finds no Pending rows,
                    ' writes an empty table and reports 0.
                    If dtBatchTran(iRow).Item("Uploaded") = "Pending" Then dtBatchTran(iRow).Item("Uploaded") = "Uploaded"
                Next
                MessageBox.Show(i & " Transaction Successfully Uploaded.", "Uploaded", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            Else
                Exit Sub
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Win32 call that writes the ID of the process owning the window into lpdwProcessId; the
    ''' returned thread ID is ignored by the callers.
    ''' </summary>
    Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer

End Class
