' Loads a program-investor trade from an Excel template with "Summary" and "Client List" sheets,
' shows it for review, checks its codes and then uploads it. BtnBrowse_Click reads the pool-level
' values from Summary into the m_ fields and the per-client rows into dataTable, which is bound to
' the grid. BtnUpload_Click uses that same shared state. It checks every stock and fund code
' against the matching engine service, then sends the serialized table together with the pool
' fields to the transaction service. Browse must run before upload, and a successful upload calls
' Initial, which empties that state again.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports FendarenCommonLib
Imports FendarenServiceRef
Imports Excel = Microsoft.Office.Interop.Excel

Public Class UcRPPITranUpload
    ' Template Declaration
    Private m_sStockCodeMarket As String
    ''' <summary>
    ''' Together with the market code, these three stock codes come from row 4 of the Summary sheet,
    ''' columns 3, 4 and 5, and each must map to a local code before upload.
    ''' </summary>
    Private m_sStockCodeUT As String
    Private m_sStockCodePM As String
    Private m_sStockCodePI As String
    Private m_sFundCodePool As String
    Private m_dtTradeDate As Date
    Private m_dtSettleDate As Date
    ''' <summary>
    ''' Read from cell C5 of the Client List sheet, not from Summary, and passed as the settlement
    ''' date at upload.
    ''' </summary>
    Private m_dtSettleDatePI As Date
    ''' <summary>
    ''' Holds "SP" when Summary B2 reads BUY in any letter case and "SS" otherwise; it decides which
    ''' client columns are negated.
    ''' </summary>
    Private m_sBuySell As String
    ''' <summary>
    ''' Pool price, gross, units and net come from Summary column B, rows 7 to 10; brokerage, stamp
    ''' duty, clearing fee and sales tax come from row 12, columns B to E.
    ''' </summary>
    Private m_dPoolPrice As Double
    Private m_dPoolUnit As Double
    Private m_dPoolNP As Double
    Private m_dPoolSD As Double
    Private m_dPoolCF As Double
    Private m_dPoolBF As Double
    Private m_dPoolGP As Double
    Private m_dPoolST As Double
    Private m_sBroker As String
    ''' <summary>
    ''' Nothing until a file is browsed and again after a successful upload; BtnUpload_Click relies
    ''' on that to refuse an empty upload.
    ''' </summary>
    Dim dataTable As DataTable

    ''' <summary>
    ''' Handles the Click event of the BtnBrowse control to open a file dialog for selecting a template file and processes it.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The event data.</param>
    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        ' Declared outside the Try so the Finally block can close and release whatever was opened
        ' before any failure.
        Dim Excel As Excel.Application = Nothing
        Dim Workbook As Excel.Workbook = Nothing
        Dim SummarySheets As Excel.Worksheet = Nothing
        Dim ClientListSheets As Excel.Worksheet = Nothing
        Dim IsExcelInitialized As Boolean = False

        Try
            If OfdTemplateFile.ShowDialog = DialogResult.OK Then
                ' Set only once a file is chosen, so a cancelled dialog skips the Excel cleanup in
                ' Finally.
                IsExcelInitialized = True

                ' Enabled before parsing starts; the Catch turns it off again if any read below
                ' fails.
                BtnUpload.Enabled = True

                ' Any splash left open is closed first, then the processing form is shown for the
                ' length of the load.
                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False)
                Threading.Thread.Sleep(300)

                Excel = New Excel.Application
                Workbook = Excel.Workbooks.Open(OfdTemplateFile.FileName)
                ' Both sheet names must match exactly; a missing sheet throws and is handled by
                ' the Catch below.
                SummarySheets = CType(Workbook.Sheets("Summary"), Excel.Worksheet)
                ClientListSheets = CType(Workbook.Sheets("Client List"), Excel.Worksheet)

                ' A blank cell gives a Nothing Value, so ToString throws and the whole load fails
                ' into the Catch rather than leaving a field empty.
                m_sFundCodePool = SummarySheets.Cells(1, 2).Value.ToString()
                ' For example "Buy" or "BUY" gives "SP"; "SELL", or any other text, gives "SS".
                m_sBuySell = IIf(SummarySheets.Cells(2, 2).Value.ToString.ToUpper = "BUY", "SP", "SS")
                m_sStockCodeMarket = SummarySheets.Cells(4, 2).Value.ToString()
                m_sStockCodeUT = SummarySheets.Cells(4, 3).Value.ToString()
                m_sStockCodePM = SummarySheets.Cells(4, 4).Value.ToString()
                m_sStockCodePI = SummarySheets.Cells(4, 5).Value.ToString()
                ' The cell must hold an eight-digit yyyyMMdd value; see ConvertDateStringToDate.
                m_dtTradeDate = ConvertDateStringToDate(SummarySheets.Cells(6, 2).Value.ToString())
                ' CDbl parses the cell text under the current culture's number format.
                m_dPoolPrice = CDbl(SummarySheets.Cells(7, 2).Value.ToString())
                m_dPoolNP = CDbl(SummarySheets.Cells(10, 2).Value.ToString())
                m_dPoolGP = CDbl(SummarySheets.Cells(8, 2).Value.ToString())
                m_dPoolUnit = CDbl(SummarySheets.Cells(9, 2).Value.ToString())
                m_dPoolBF = CDbl(SummarySheets.Cells(12, 2).Value.ToString())
                m_dPoolSD = CDbl(SummarySheets.Cells(12, 3).Value.ToString())
                m_dPoolCF = CDbl(SummarySheets.Cells(12, 4).Value.ToString())
                m_dPoolST = CDbl(SummarySheets.Cells(12, 5).Value.ToString())
                m_sBroker = SummarySheets.Cells(13, 2).Value.ToString()

                txtWrapperCode.Text = m_sFundCodePool
                ' The wrapper name shown to the user is looked up on the server from the pool fund
                ' code.
                LblWrapperName.Text = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", m_sFundCodePool, "")
                txtTranType.Text = SummarySheets.Cells(2, 2).Value.ToString.ToUpper
                ' Shown in the order Market, PI, PM, UT, which differs from the order the codes
                ' are read in.
                txtStockCode.Text = m_sStockCodeMarket & " | " & m_sStockCodePI & " | " & m_sStockCodePM & " | " & m_sStockCodeUT
                txtTradeDate.Text = m_dtTradeDate.ToString("dd-MMM-yyyy")
                txtPrice.Text = m_dPoolPrice.ToString("N12")
                txtUnit.Text = m_dPoolUnit.ToString("N2")
                txtNetInvestmentAmount.Text = m_dPoolNP.ToString("N4")
                txtBrokerage.Text = m_dPoolBF.ToString("N2")
                txtSD.Text = m_dPoolSD.ToString("N2")
                txtCF.Text = m_dPoolCF.ToString("N2")
                txtSalesTax.Text = m_dPoolST.ToString("N2")

                ' The settlement date is parsed the same way as the trade date.
                m_dtSettleDatePI = ConvertDateStringToDate(ClientListSheets.Cells(5, 3).Value.ToString())

                ' Initialize DataTable
                dataTable = New DataTable()

                ' Define headers
                Dim columnHeaders As String() = {"NO", "Portfolio Code", "Name Of Client", "No Of Share",
                                              "Tran Price", "Gross Investment Amount", "Net Investment Amount",
                                              "Brokerage", "Service Tax", "Clearing Fee", "Stamp Duty", "Custodian",
                                              "Bank Account"}
                ' The header order matches spreadsheet columns 1 to 13, so cell column i fills
                ' table column i-1. Four columns are text and the rest are Double.
                For Each header In columnHeaders
                    If header = "Custodian" OrElse header = "Bank Account" OrElse header = "Portfolio Code" OrElse header = "Name Of Client" Then
                        dataTable.Columns.Add(header, GetType(String))
                    Else
                        dataTable.Columns.Add(header, GetType(Double))
                    End If
                Next

                ' Customer Data
                Dim iRow As Integer = 0
                ' Client rows start at row 13 and stop at the first empty cell in column A, so a
                ' blank row ends reading even if rows follow it.
                iRow = 13
                Do While ClientListSheets.Cells(iRow, 1).Value IsNot Nothing
                    Dim rowOrder As DataRow = dataTable.NewRow()

                    ' Populate row values
                    For i As Integer = 1 To columnHeaders.Length
                        ' Raw cell value, stored without conversion apart from the sign changes
                        ' below.
                        Dim O As Object = ClientListSheets.Cells(iRow, i).Value
                        Select Case columnHeaders(i - 1)
                            ' On a sell, share counts turn negative, e.g. 1,000 becomes -1,000. On
                            ' a buy, gross and net amounts turn negative instead, e.g. 5,000.00
                            ' becomes -5,000.00. The multiply is late-bound on the Object value.
                            Case "No Of Share"
                                If m_sBuySell = "SS" Then
                                    rowOrder(i - 1) = O * -1
                                Else
                                    rowOrder(i - 1) = O
                                End If
                            Case "Gross Investment Amount", "Net Investment Amount"
                                If m_sBuySell = "SP" Then
                                    rowOrder(i - 1) = O * -1
                                Else
                                    rowOrder(i - 1) = O
                                End If
                            Case Else
                                rowOrder(i - 1) = O
                        End Select
                    Next


                    ' Add the new row to the DataTable
                    dataTable.Rows.Add(rowOrder)

                    iRow += 1
                Loop

                ' The grid shows the table directly, so what is reviewed is exactly what gets
                ' serialized at upload.
                GcTran.DataSource = dataTable
                GvTran.BestFitColumns()

                SplashScreenManager.CloseForm(False)
            End If

        Catch ex As Exception
            ' HandleException returning True means the policy asks for the exception to propagate,
            ' so it is rethrown.
            BtnUpload.Enabled = False
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        Finally
            ' The workbook is closed without saving and Excel is quit. The sheets, workbook and
            ' application are then released so no Excel process is left running.
            If IsExcelInitialized Then
                ' Release all Excel COM objects
                If Not Workbook Is Nothing Then Workbook.Close(False)
                If Not Excel Is Nothing Then Excel.Quit()
                ReleaseObject(ClientListSheets) ' release worksheets
                ReleaseObject(SummarySheets)
                ReleaseObject(Workbook)
                ReleaseObject(Excel)
            End If

            ' The splash is closed here as well, so it does not stay open after an exception.
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Releases the COM object and forces garbage collection.
    ''' </summary>
    ''' <param name="obj">The COM object to release.</param>
    Private Sub ReleaseObject(ByVal obj As Object)
        Try
            ' If the argument is Nothing, for example a sheet that was never fetched because
            ' opening failed, ReleaseComObject throws and the Catch swallows it. GC.Collect still
            ' runs in Finally.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Converts a date string in yyyyMMdd format to a DateTime object.
    ''' </summary>
    ''' <param name="dateString">The date string to convert.</param>
    ''' <returns>The DateTime object representing the parsed date.</returns>
    Private Function ConvertDateStringToDate(ByVal dateString As String) As DateTime

        ' Parse the year, month, and day from the string
        Dim year As Integer = Integer.Parse(dateString.Substring(0, 4))
        ' Reads fixed positions: characters 0-3 are the year, 4-5 the month and 6-7 the day;
        ' anything after position 8 is ignored.
        Dim month As Integer = Integer.Parse(dateString.Substring(4, 2))
        ' Input shorter than eight characters makes Substring throw. Non-digits make Integer.Parse
        ' throw, and an impossible month or day makes the DateTime constructor throw.
        Dim day As Integer = Integer.Parse(dateString.Substring(6, 2))

        ' Create a DateTime object from the parsed components
        Dim dateTime As New DateTime(year, month, day)

        Return dateTime
    End Function

    ''' <summary>
    ''' Handles the Click event of the BtnUpload control to validate data and upload to the server.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The event data.</param>
    Private Sub BtnUpload_Click(sender As Object, e As EventArgs) Handles BtnUpload.Click
        Try
            SplashScreenManager.CloseForm(False)
            SplashScreenManager.ShowForm(Me, GetType(FormProcessing), False, False)
            Threading.Thread.Sleep(300)

            ' Validate if dataTable exists and contains data
            If dataTable Is Nothing OrElse dataTable.Rows.Count = 0 Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(
                "No data available to upload. Please ensure that data is correctly loaded before attempting the upload.",
                "Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Stock validations
            Dim invalidStockCodes As New List(Of String)

            ' A result of "N/A" means no local code was found. All four codes are checked so that
            ' one message lists every failure before aborting.
            If FendarenServices.MatchingEngineService.GetStockLocalCodeByExtCode(m_sStockCodeMarket) = "N/A" Then invalidStockCodes.Add(
                "Market Stock Code: " & m_sStockCodeMarket)

            If FendarenServices.MatchingEngineService.GetStockLocalCodeByExtCode(m_sStockCodeUT) = "N/A" Then invalidStockCodes.Add(
                "UT Stock Code: " & m_sStockCodeUT)

            If FendarenServices.MatchingEngineService.GetStockLocalCodeByExtCode(m_sStockCodePM) = "N/A" Then invalidStockCodes.Add(
                "PM Stock Code: " & m_sStockCodePM)

            If FendarenServices.MatchingEngineService.GetStockLocalCodeByExtCode(m_sStockCodePI) = "N/A" Then invalidStockCodes.Add(
                "PI Stock Code: " & m_sStockCodePI)

            If invalidStockCodes.Count > 0 Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show("The following Stock Codes were not found: " & String.Join(", ", invalidStockCodes),
                                    "Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Fund validations
            Dim invalidFundCodes As New List(Of String)

            ' Each client portfolio code is checked, and then the pool fund code. A code that is
            ' missing on several rows appears once per row in the message.
            For Each row As DataRow In dataTable.Rows
                Dim portfolioCode As String = row("Portfolio Code").ToString()
                If FendarenServices.MatchingEngineService.GetFundLocalCodeByExtCode(portfolioCode) = "N/A" Then invalidFundCodes.Add(
                    portfolioCode)
            Next

            If FendarenServices.MatchingEngineService.GetFundLocalCodeByExtCode(m_sFundCodePool) = "N/A" Then invalidFundCodes.Add(
                m_sFundCodePool)

            If invalidFundCodes.Count > 0 Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(
                    "The following Portfolio Codes were not found: " & String.Join(", ", invalidFundCodes),
                    "Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Attempt to upload the transaction data
            If FendarenServices.TransactionService.ImportFromProgramInvestorTranUploadFile(
            ModClientUtility.ConvertTableSerialization("PI", dataTable),
            m_sStockCodeMarket, m_sStockCodeUT, m_sStockCodePM, m_sStockCodePI, m_dtTradeDate,
            m_dtSettleDatePI, m_sBuySell, m_dPoolPrice, m_dPoolUnit, m_dPoolNP, m_dPoolSD,
            m_dPoolCF, m_dPoolBF, m_dPoolST, m_dPoolGP, m_sFundCodePool, m_sBroker) Then

                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show("The transaction data has been successfully uploaded.",
                                    "Upload Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clears the loaded state so the same file cannot be uploaded twice without
                ' browsing it again.
                Initial()
            Else
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(
                    "An error occurred while uploading the transaction data. Please try again or contact support if the issue persists.",
                    "Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            SplashScreenManager.CloseForm(False)
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            ' The details are shown to the user before the exception is rethrown.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                XtraMessageBox.Show(
                "A critical error occurred. Please contact support with the following details: " & ex.Message,
                    "Critical Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Initializes the control by resetting variables and clearing data.
    ''' </summary>
    Private Sub Initial()
        ' Clears the pool fields and date fields, drops dataTable and unbinds the grid. The text
        ' boxes keep their last values.
        Try
            m_sStockCodeMarket = String.Empty
            m_sStockCodeUT = String.Empty
            m_sStockCodePM = String.Empty
            m_sStockCodePI = String.Empty
            m_sFundCodePool = String.Empty
            m_dtTradeDate = Date.MinValue
            m_dtSettleDate = Date.MinValue
            m_dtSettleDatePI = Date.MinValue
            m_sBuySell = String.Empty
            m_dPoolPrice = 0
            m_dPoolUnit = 0
            m_dPoolNP = 0
            m_dPoolSD = 0
            m_dPoolCF = 0
            m_dPoolBF = 0
            m_dPoolGP = 0
            m_dPoolST = 0

            dataTable = Nothing
            GcTran.DataSource = Nothing
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
End Class
