' Reads fund transactions from a chosen Excel workbook, checks each row against reference lookups,
' and shows the rows as a preview grid built from an in-memory table. Whenever the preview is
' loaded or a row is deleted, rows with transaction code UP are totalled by fund and currency and
' compared with cash balances. The Save button is enabled only when that check passes. Saving
' reads each grid row back, rounds the amounts, stamps audit fields and sends each row to the
' service on its own. A separate button writes an empty template workbook with the expected column
' headers. The flag m_bCashCheckPassed and BtnSave.Enabled are the shared state that controls
' whether saving is allowed.
Imports System.Runtime.InteropServices
Imports DevExpress.XtraGrid
Imports Excel = Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop
Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports DevExpress.XtraEditors
Imports DevExpress.Spreadsheet
Imports FendarenServiceRef
Imports FendarenCommonLib.ClassCommonLib

''' <summary>
''' User control for uploading transactions. Its workflow is pick a file, preview, run the balance
''' check, then save. Preview and delete both re-run the balance check, so the Save button always
''' reflects the rows currently in the grid.
''' </summary>
Public Class UcRPExternalUploadTrn
    Private sFundCode As String
    Private sAgentcode As String
    Private sAccountcode As String
    Private sChargeCode As String
    Private sTrnCode As String
    Private sChequeNo As String
    Private sSettleMethod As String
    Private sOrderID As String
    Private dGrossProceed As Double
    Private dUpFrontAmount As Double
    Private dCommAmount As Double
    Private dOrderUnit As Double
    Private dUpfrontGST As Double
    Private dUpFrontRate As Double
    Public dtDataTemp As DataTable
    ''' <summary>
    ''' Far-future sentinel date, written to GroupDate on every saved row.
    ''' </summary>
    Public g_dtDefaultDate As Date = ConvertStrToDate("01-Jan-3000 00:00:00")
    ''' <summary>
    ''' Read once when the control is constructed. CheckCashBalance enforces the balance limit only
    ''' when this setting is the exact text "False"; any other value lets every check pass.
    ''' </summary>
    Private sAllowNegativeBankBalance As String = FendarenServices.UtilityService.GetCompanySetting("AllowNegativeBankBalance")

    ''' <summary>
    ''' Set to True only by RunUploadedCashCheck when no fund and currency group is short of cash.
    ''' BtnUpdate_Click refuses to save while it is False.
    ''' </summary>
    Private m_bCashCheckPassed As Boolean = False
    ''' <summary>
    ''' Holds the per-group shortfall text from the latest check, shown in txtInsufficientCash.
    ''' </summary>
    Private m_sInsufficientCashMsg As String = ""

    Private dUpfrontRebate As Double
    Private dCommAdj As Double
    Private dBankCharges As Double
    Private dOrderPrice As Double
    Private dNetProceed As Double
    Private dCommBaseAmt As Double
    Private dCommBaseRate As Double

    Dim dCheckTotalUnit As Double
    Dim dCheckTotalValue As Double

    Private sPlanCode As String
    Private sCampaignCode As String
    Private dtTradeDate As DateTime
    Private dtValueDate As DateTime
    Private dtActSettle As DateTime
    Private dtExpSettle As DateTime

    ''' <summary>
    ''' Win32 call that gives the id of the process owning a window. The preview uses it to find and
    ''' kill the Excel process it started.
    ''' </summary>
    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer

    Private Sub ButtonEditUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim openFileDialog As OpenFileDialog = New OpenFileDialog()
            Dim initDir As String = "csv file (*.*)|*.csv|All files (*.*)|*.*"
            openFileDialog.Filter = initDir
            openFileDialog.Multiselect = False
            openFileDialog.Title = "Select files"
            openFileDialog.ShowDialog()
        Catch ex As Exception
            ' Exceptions go to the "PresentationPolicy" handler and are rethrown only when that
            ' policy asks for it; the same pattern is used throughout the control.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Stores the chosen file path in the edit box. If the dialog is cancelled, the previous path
    ''' stays. The preview button is then enabled or disabled from whatever path text remains.
    ''' </summary>
    Private Sub ButtonEditPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEditPath.Click
        Try
            Dim openFileDialog As OpenFileDialog = New OpenFileDialog()
            Dim initDir As String = "Excel Files|*.xls;*.xlsx;*.xlsm|All files (*.*)|*.*"
            openFileDialog.Filter = initDir
            openFileDialog.Multiselect = False
            openFileDialog.Title = "Select files"
            If openFileDialog.ShowDialog() = DialogResult.OK Then
                ButtonEditPath.Text = openFileDialog.FileName
            End If

            If String.IsNullOrEmpty(ButtonEditPath.Text) Then
                btnUploadNPreview.Enabled = False
            Else
                btnUploadNPreview.Enabled = True
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Both radio handlers lead to the same layout routine, so the selected option does not change
    ''' the layout.
    ''' </summary>
    Private Sub RadioExcel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UploadModeChanged()
    End Sub

    Private Sub RadioEPF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UploadModeChanged()
    End Sub
    Private Sub TxtReportPath_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FolderBrowserDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Creates a new preview table on every successful preview, replacing any earlier one. These
    ''' column names and types are what the grid is bound to. Money columns are Decimal, while
    ''' rates, price and exchange rate are Double.
    ''' </summary>
    Private Sub CreateTemporaryDt()
        dtDataTemp = New DataTable
        dtDataTemp.Columns.Add("qUTFOrderID", GetType(String))
        dtDataTemp.Columns.Add("qTrnCode", GetType(String))
        dtDataTemp.Columns.Add("qFundCode", GetType(String))
        dtDataTemp.Columns.Add("qStockCode", GetType(String))
        dtDataTemp.Columns.Add("qAgentCode", GetType(String))
        dtDataTemp.Columns.Add("qCampaignCode", GetType(String))
        dtDataTemp.Columns.Add("qChargeCode", GetType(String))
        dtDataTemp.Columns.Add("TradeDate", GetType(Date))
        dtDataTemp.Columns.Add("ValueDate", GetType(Date))
        dtDataTemp.Columns.Add("ExpSettleDate", GetType(Date))
        dtDataTemp.Columns.Add("SettleDate", GetType(Date))
        dtDataTemp.Columns.Add("SettleMethod", GetType(String))
        dtDataTemp.Columns.Add("qBankAccNo", GetType(String))
        dtDataTemp.Columns.Add("qCPCode", GetType(String))
        dtDataTemp.Columns.Add("ReconKey", GetType(String))
        dtDataTemp.Columns.Add("OrderUnit", GetType(Decimal))
        dtDataTemp.Columns.Add("OrderProceed", GetType(Decimal))
        dtDataTemp.Columns.Add("TranPrice", GetType(Double))
        dtDataTemp.Columns.Add("TranUnit", GetType(Decimal))
        dtDataTemp.Columns.Add("GrossProceed", GetType(Decimal))
        dtDataTemp.Columns.Add("TranCost", GetType(Decimal))
        dtDataTemp.Columns.Add("NetProceed", GetType(Decimal))
        dtDataTemp.Columns.Add("UpfrontRate", GetType(Double))
        dtDataTemp.Columns.Add("UpfrontCharge", GetType(Decimal))
        dtDataTemp.Columns.Add("CpgUpFrAmt", GetType(Decimal))
        dtDataTemp.Columns.Add("UpfrontRebate", GetType(Decimal))
        dtDataTemp.Columns.Add("BankCharges", GetType(Decimal))
        dtDataTemp.Columns.Add("GSTAmount", GetType(Decimal))
        dtDataTemp.Columns.Add("BaseCommRate", GetType(Double))
        dtDataTemp.Columns.Add("BaseCommAmt", GetType(Decimal))
        dtDataTemp.Columns.Add("CpgCommAmt", GetType(Decimal))
        dtDataTemp.Columns.Add("CommAdj", GetType(Decimal))
        dtDataTemp.Columns.Add("SwitchFee", GetType(Decimal))
        dtDataTemp.Columns.Add("TransferFee", GetType(Decimal))
        dtDataTemp.Columns.Add("ExchgRateSF", GetType(Double))
        dtDataTemp.Columns.Add("ThirdPartyRefId", GetType(String))
        dtDataTemp.Columns.Add("EPFTransactionCode", GetType(String))
        dtDataTemp.Columns.Add("ReleaseControl", GetType(String))
        dtDataTemp.Columns.Add("FullRedemption", GetType(Boolean))
        dtDataTemp.Columns.Add("Remarks", GetType(String))
        dtDataTemp.Columns.Add("Uploaded", GetType(String))
        dtDataTemp.Columns.Add("ErrDesc", GetType(String))
        dtDataTemp.Columns.Add("qBreachID", GetType(String))
        dtDataTemp.Columns.Add("qApprovalID", GetType(String))
        dtDataTemp.Columns.Add("qUTFGroupID", GetType(String))
        dtDataTemp.Columns.Add("qOrderBreachID", GetType(String))
        dtDataTemp.Columns.Add("ExcludeCost", GetType(Boolean))
        dtDataTemp.Columns.Add("NetInvAmt", GetType(Decimal))
        dtDataTemp.Columns.Add("PRSContributeType", GetType(String))
        dtDataTemp.Columns.Add("OrderCurr", GetType(String))
    End Sub

    ''' <summary>
    ''' Builds a blank upload template through late-bound Excel. Headers 1 to 21 line up with
    ''' columns A to U that the preview reads: A is trade date, B transaction code, C
    ''' full-redemption flag, D stock, E fund, F to O amounts, P PRS type, Q payment reference, R
    ''' reference id, S EPF code, T remarks, U exclude-cost flag.
    ''' </summary>
    Private Sub BtnGenUploadFile_Click(sender As Object, e As EventArgs) Handles BtnGenUploadFile.Click
        Dim excelApp As Object = Nothing
        Dim workB As Object = Nothing
        Dim workS As Object = Nothing
        Try
            excelApp = CreateObject("Excel.Application")
            workB = excelApp.Workbooks.Add()
            workS = workB.Worksheets(1)

            With workS
                .Cells(1, 1).Value = "Trade Date"
                .Cells(1, 2).Value = "Transction Code"
                .Cells(1, 3).Value = "Full Redemption"
                .Cells(1, 4).Value = "Stock Code"
                .Cells(1, 5).Value = "Fund Code"
                .Cells(1, 6).Value = "Order Proceed"
                .Cells(1, 7).Value = "Order Unit"
                .Cells(1, 8).Value = "Upfront Charge Amount"
                .Cells(1, 9).Value = "Campaign Disc. Upfront"
                .Cells(1, 10).Value = "Upfront Adjustment"
                .Cells(1, 11).Value = "Upfront GST"
                .Cells(1, 12).Value = "Base Comm Amount"
                .Cells(1, 13).Value = "Campaign Comm Amount"
                .Cells(1, 14).Value = "Comm Adjustment"
                .Cells(1, 15).Value = "Bank Charges"
                .Cells(1, 16).Value = "PRS Contribution Type"
                .Cells(1, 17).Value = "Payment Reference"
                .Cells(1, 18).Value = "Reference Id"
                .Cells(1, 19).Value = "EPF Transaction Code"
                .Cells(1, 20).Value = "Remarks"
                .Cells(1, 21).Value = "Exclude Cost"
                ' Sets the width of 31 columns, which is more than the 21 headers written.
                For i = 1 To 31
                    .Columns(i).ColumnWidth = 15
                Next

                Dim sF As SaveFileDialog
                sF = New SaveFileDialog()
                sF.Filter = "Excel SpreadSheet (*.xlsx)|*.xlsx"
                sF.FileName = "UTF Batch Upload File"
                ' The workbook is saved only when the user confirms a non-empty file name.
                ' Cancelling still falls through to the cleanup in Finally.
                If sF.ShowDialog() = DialogResult.OK AndAlso sF.FileName <> "" Then
                    workB.SaveAs(sF.FileName)
                    MsgBox("Upload file template created successfully.", vbInformation)
                End If
            End With

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        Finally
            ' Close(False) closes without a save prompt. The COM references are released after
            ' Quit, worksheet first, then workbook, then application, so no live reference keeps
            ' the Excel process running.
            If workB IsNot Nothing Then workB.Close(False)
            If excelApp IsNot Nothing Then excelApp.Quit()
            If workS IsNot Nothing Then ReleaseComObject(workS)
            If workB IsNot Nothing Then ReleaseComObject(workB)
            If excelApp IsNot Nothing Then ReleaseComObject(excelApp)
        End Try
    End Sub

    ''' <summary>
    ''' Save starts disabled because no rows have been loaded and checked yet.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Initialize()
        BtnSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets the initial status text, the captions and the layout. Errors go through the
    ''' presentation exception policy.
    ''' </summary>
    Private Sub Initialize()
        Try
            LblStatus.Text = "Uploaded: 0 record(s)"
            ApplyUIText()
            UploadModeChanged()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub


    Private Sub LoadAccGrid()

    End Sub

    ''' <summary>
    ''' Most captions come from the MYLanguage resource object, but the preview and balance-check
    ''' buttons use fixed English text.
    ''' </summary>
    Private Sub ApplyUIText()
        With MYLanguage
            grpTransactionsUpload.Text = .Hdr_TransactionsUpload
            BtnSave.Text = .Btn_Save
            btnUploadNPreview.Text = "Preview Upload"
            btnRunCashCheck.Text = "Run Balance Checking"
            LblUploadPath.Text = .Lbl_UploadPath
        End With

    End Sub

    ''' <summary>
    ''' Loads the selected workbook in two passes. The first pass validates rows and stops at the
    ''' first bad one. The second pass runs only if every row passed, and builds dtDataTemp. The
    ''' effect is all-or-nothing: any invalid row means nothing is loaded. Afterwards the cash check
    ''' runs on whatever the grid holds.
    ''' </summary>
    Private Sub btnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadNPreview.Click
        Try
            Dim dtUploadAcc As DataTable = New DataTable
            gvUploadedTrn.RefreshData()
            gvUploadedTrn.BestFitColumns()
            ' Binding an empty table and clearing the pass flag first means a failed or aborted
            ' preview leaves nothing that can be saved.
            gcUploaded.DataSource = dtUploadAcc
            m_bCashCheckPassed = False
            BtnSave.Enabled = False

            Dim bValidated As Boolean = True
            Dim iCount As Integer = 0

            Dim iSelectedRecord As Integer = 0

            Dim sPath As String = ButtonEditPath.Text

            ' Company setting that decides below whether ValueDate is the trade date or the
            ' far-future sentinel.
            Dim sTradeBank As String = FendarenServices.UtilityService.GetDesc("S_Value", "_Setting", "S_Name", "UTFCompanyType", "")

            Dim egXlApp As Excel.Application
            ' If the file is missing, a message is shown and the grid stays empty. The cash-check
            ' block after this If then clears the status controls.
            If System.IO.File.Exists(sPath) = True Then
                egXlApp = New Excel.Application
                Dim process_id As Integer
                Dim handle As IntPtr = IntPtr.Zero
                ' Captures the Excel window handle now, so the Finally block can find the process
                ' id and kill it even if reading fails partway.
                handle = New IntPtr(egXlApp.Parent.Hwnd)

                Try
                egXlApp.Workbooks.Open(sPath)
                ' Only a worksheet named "Sheet1" is read. Data starts at row 2 because row 1
                ' holds the headers.
                egXlApp.Sheets("Sheet1").Activate()

                ' Validation pass over rows 2 to 5000. It ends at the first row whose column A is
                ' empty. Each failed check shows the row number and the bad value, sets bValidated
                ' to False and stops. Columns C and P to U are not checked.
                For i As Integer = 2 To 5000
                    If egXlApp("A" & i).Value = vbNullString Then Exit For

                    If IsDate(egXlApp("A" & i).Value) = False Then
                        MessageBox.Show("Invalid Trade Date at Row " & i.ToString & " - " & egXlApp("A" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValidated = False
                        Exit For
                    End If

                    ' A lookup result of "0" is treated as "code not found". The stock and fund
                    ' checks below use the same convention.
                    If FendarenServices.UtilityService.GetDesc("qTrnCode", "aaAAATransactionSdf", "qTrnCode", egXlApp("B" & i).Value.ToString, "") = "0" Then
                        MessageBox.Show("Invalid Tran Code at Row " & i.ToString & " - " & egXlApp("B" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValidated = False
                        Exit For
                    End If

                    If FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", egXlApp("D" & i).Value.ToString, "") = "0" Then
                        MessageBox.Show("Invalid Stock Code at Row " & i.ToString & " - " & egXlApp("D" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValidated = False
                        Exit For
                    End If

                    ' Empty fund code is checked before the lookup. This message comes from the
                    ' language resource and does not include the row number.
                    If egXlApp("E" & i).Value = vbNullString Then
                        MessageBox.Show(MYLanguage.Str_MsgHdrEmptyFundCode, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValidated = False
                        Exit For
                    End If

                    ' The extra filter means only funds with Inactive = 0 pass.
                    If FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", egXlApp("E" & i).Value.ToString, " AND Inactive = 0") = "0" Then
                        MessageBox.Show("Invalid Fund Code at Row " & i.ToString & " - " & egXlApp("E" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValidated = False
                        Exit For
                    End If

                    ' Columns F to O must each be numeric. Blank cells are treated as numeric here
                    ' and become 0 in the second pass.
                    If IsNumeric(egXlApp("F" & i).Value) = False Then
                        MessageBox.Show("Invalid Order Proceed at Row " & i.ToString & " - " & egXlApp("F" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValidated = False
                        Exit For
                    End If

                    If IsNumeric(egXlApp("G" & i).Value) = False Then
                        MessageBox.Show("Invalid Order Unit at Row " & i.ToString & " - " & egXlApp("G" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValidated = False
                        Exit For
                    End If

                    If IsNumeric(egXlApp("H" & i).Value) = False Then
                        MessageBox.Show("Invalid UPFront Charge Amt at Row " & i.ToString & " - " & egXlApp("H" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValidated = False
                        Exit For
                    End If

                    If IsNumeric(egXlApp("I" & i).Value) = False Then
                        MessageBox.Show("Invalid Campaign Disc. Upfront at Row " & i.ToString & " - " & egXlApp("I" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValidated = False
                        Exit For
                    End If

                    If IsNumeric(egXlApp("J" & i).Value) = False Then
                        MessageBox.Show("Invalid Upfront Rebate at Row " & i.ToString & " - " & egXlApp("J" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValidated = False
                        Exit For
                    End If

                    If IsNumeric(egXlApp("K" & i).Value) = False Then
                        MessageBox.Show("Invalid GST Amount at Row " & i.ToString & " - " & egXlApp("K" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValidated = False
                        Exit For
                    End If

                    If IsNumeric(egXlApp("L" & i).Value) = False Then
                        MessageBox.Show("Invalid Base Comm Amt at Row " & i.ToString & " - " & egXlApp("L" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValidated = False
                        Exit For
                    End If

                    If IsNumeric(egXlApp("M" & i).Value) = False Then
                        MessageBox.Show("Invalid CpgCommAmt at Row " & i.ToString & " - " & egXlApp("M" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValidated = False
                        Exit For
                    End If

                    If IsNumeric(egXlApp("N" & i).Value) = False Then
                        MessageBox.Show("Invalid CommAdj at Row " & i.ToString & " - " & egXlApp("N" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValidated = False
                        Exit For
                    End If

                    If IsNumeric(egXlApp("O" & i).Value) = False Then
                        MessageBox.Show("Invalid Bank Charges at Row " & i.ToString & " - " & egXlApp("O" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bValidated = False
                        Exit For
                    End If

                Next

                ' Build pass. It reads the same rows again and turns each one into a preview row
                ' with derived codes and amounts.
                If bValidated = True Then
                    CreateTemporaryDt()
                    Dim dRow As DataRow
                    For iRow As Integer = 2 To 5000
                        ' This pass stops at the first column A cell whose value is Nothing.
                        If egXlApp("A" & iRow).Value Is Nothing Then Exit For
                        dRow = dtDataTemp.NewRow
                        ' For rows that passed validation the date branch is taken. CDate then
                        ' turns the object back into a DateTime.
                        Dim sDate As DateTime = CDate(If(IsDate(egXlApp("A" & iRow).Value), CObj(CDate(egXlApp("A" & iRow).Value)), DBNull.Value))
                        ' Cell values that are Nothing become empty strings before Trim, so blank
                        ' text cells give "" instead of throwing.
                        Dim sTrnCode As String = Trim(If(egXlApp("B" & iRow).Value, "")?.ToString())
                        Dim sStock As String = Trim(If(egXlApp("D" & iRow).Value, "")?.ToString())
                        Dim sFund As String = Trim(If(egXlApp("E" & iRow).Value, "")?.ToString())

                        Dim dOrderProceed As Double
                        Dim dOrderUnit As Double
                        ' Sign rules, case-insensitive. UP makes proceeds negative and units
                        ' positive. US makes proceeds positive and units negative. Other codes
                        ' keep the signs as typed. For example, F=1000 and G=-50 give -1000 and 50
                        ' for UP, and 1000 and -50 for US.
                        If sTrnCode.ToUpper = "UP" Then
                            dOrderProceed = -System.Math.Abs(If(IsNumeric(egXlApp("F" & iRow).Value), CDbl(egXlApp("F" & iRow).Value), 0))
                            dOrderUnit = System.Math.Abs(If(IsNumeric(egXlApp("G" & iRow).Value), CDbl(egXlApp("G" & iRow).Value), 0))
                        ElseIf sTrnCode.ToUpper = "US" Then
                            dOrderProceed = System.Math.Abs(If(IsNumeric(egXlApp("F" & iRow).Value), CDbl(egXlApp("F" & iRow).Value), 0))
                            dOrderUnit = -System.Math.Abs(If(IsNumeric(egXlApp("G" & iRow).Value), CDbl(egXlApp("G" & iRow).Value), 0))
                        Else
                            dOrderProceed = If(IsNumeric(egXlApp("F" & iRow).Value), CDbl(egXlApp("F" & iRow).Value), 0)
                            dOrderUnit = If(IsNumeric(egXlApp("G" & iRow).Value), CDbl(egXlApp("G" & iRow).Value), 0)
                        End If

                        ' Charge columns H to O, with non-numeric values falling back to 0.
                        ' Validation has already rejected non-numeric values, so in practice only
                        ' blanks become 0.
                        Dim dUpFrontChargeAmt As Double = If(IsNumeric(egXlApp("H" & iRow).Value), CDbl(egXlApp("H" & iRow).Value), 0)
                        Dim dCampaignDiscUpfront As Double = If(IsNumeric(egXlApp("I" & iRow).Value), CDbl(egXlApp("I" & iRow).Value), 0)
                        Dim dUpfrontAdjust As Double = If(IsNumeric(egXlApp("J" & iRow).Value), CDbl(egXlApp("J" & iRow).Value), 0)
                        Dim dUpFrontGSTAmt As Double = If(IsNumeric(egXlApp("K" & iRow).Value), CDbl(egXlApp("K" & iRow).Value), 0)
                        Dim dBaseCommAmt As Double = If(IsNumeric(egXlApp("L" & iRow).Value), CDbl(egXlApp("L" & iRow).Value), 0)
                        Dim dCampaignCommAmt As Double = If(IsNumeric(egXlApp("M" & iRow).Value), CDbl(egXlApp("M" & iRow).Value), 0)
                        Dim dCommAdjust As Double = If(IsNumeric(egXlApp("N" & iRow).Value), CDbl(egXlApp("N" & iRow).Value), 0)
                        Dim dBankCharges As Double = If(IsNumeric(egXlApp("O" & iRow).Value), CDbl(egXlApp("O" & iRow).Value), 0)

                        ' Eight service lookups per row: stock currency, CP code, the fund's
                        ' agent, the fund's default bank account, the active campaign for the
                        ' trade date and agent, fund currency, FX source, and the exchange rate on
                        ' the trade date between fund and stock currency. A large file means many
                        ' round trips.
                        Dim sCurrency As String = FendarenServices.UtilityService.GetDesc("StockCurrency", "aaAAASecuritySdf", "qStockCode", sStock, "")
                        Dim sCPCode As String = FendarenServices.UtilityService.GetDesc("qCPCode", "aaUTFSecurityPdf", "qUTFLink", sStock, "")
                        Dim sFundAgentCode As String = FendarenServices.UtilityService.GetDesc("AgentCode", "aaAAAFundSdf", "qFundCode", sFund, "")
                        Dim sAccNo As String = FendarenServices.RadarUTFService.GetDefBankAccNo(sFund)
                        Dim sCampaignCode As String = FendarenServices.RadarUTFService.GetAtiveCampaignCode(sDate, sFundAgentCode)
                        Dim sFundCur As String = FendarenServices.UtilityService.GetDesc("FundCurrency", "aaAAAFundSdf", "qFundCode", sFund, "")
                        ' CInt throws if the FX source lookup is not an integer text. The outer
                        ' handler catches it, and the Finally block still shuts Excel down.
                        Dim iFXSource As Integer = CInt(FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", sFund, ""))
                        Dim sExchange As String = FendarenServices.UtilityService.GetExchangeRate(sDate, sFundCur, sCurrency, 1, "T", 1, "", "", iFXSource)

                        ' Net investment is the signed order proceed plus all eight charge columns
                        ' as typed. For example, an UP row with F=1000, H=20 and K=1.2 gives -1000
                        ' + 21.2 = -978.8.
                        Dim dNetInvAmt As Double = dOrderProceed + (dUpFrontChargeAmt + dCampaignDiscUpfront + dUpfrontAdjust + dUpFrontGSTAmt +
                                                                    dBaseCommAmt + dCampaignCommAmt + dCommAdjust + dBankCharges)

                        With dRow
                            ' The temporary order id is the sheet row minus one, so sheet row 2
                            ' gets id 1. It is stored in a String column and is not persisted on
                            ' save.
                            .Item("qUTFOrderID") = iRow - 1
                            .Item("qTrnCode") = sTrnCode
                            .Item("qFundCode") = sFund
                            .Item("qStockCode") = sStock
                            .Item("qAgentCode") = sFundAgentCode
                            .Item("qCampaignCode") = sCampaignCode
                            .Item("qChargeCode") = "N/A"
                            .Item("TradeDate") = sDate
                            ' When the setting equals "UTA", ValueDate gets the 1 Jan 3000
                            ' sentinel. Otherwise it equals the trade date.
                            If sTradeBank = "UTA" Then
                                .Item("ValueDate") = #1/1/3000#  '' 3000
                            Else
                                .Item("ValueDate") = sDate
                            End If
                            ' Both settlement dates are the trade date, and the settle method is
                            ' fixed to "OT".
                            .Item("ExpSettleDate") = sDate
                            .Item("SettleDate") = sDate
                            .Item("SettleMethod") = "OT"
                            .Item("qBankAccNo") = sAccNo
                            .Item("qCPCode") = sCPCode
                            ' Text columns are taken as typed, trimmed: Q becomes ReconKey, R
                            ' ThirdPartyRefId, S EPFTransactionCode, T Remarks and P
                            ' PRSContributeType.
                            .Item("ReconKey") = Trim(If(egXlApp("Q" & iRow).Value, "")?.ToString())
                            .Item("OrderUnit") = dOrderUnit
                            .Item("OrderProceed") = dOrderProceed
                            ' No price is uploaded. Gross, cost and net proceeds all equal the
                            ' signed order proceed, and rates are zero.
                            .Item("TranPrice") = 0
                            .Item("TranUnit") = dOrderUnit
                            .Item("GrossProceed") = dOrderProceed
                            .Item("TranCost") = dOrderProceed
                            .Item("NetProceed") = dOrderProceed
                            .Item("UpfrontRate") = 0
                            .Item("UpfrontCharge") = dUpFrontChargeAmt
                            .Item("CpgUpFrAmt") = dCampaignDiscUpfront
                            .Item("UpfrontRebate") = dUpfrontAdjust
                            .Item("BankCharges") = dBankCharges
                            .Item("GSTAmount") = dUpFrontGSTAmt
                            .Item("BaseCommRate") = 0
                            .Item("BaseCommAmt") = dBaseCommAmt
                            .Item("CpgCommAmt") = dCampaignCommAmt
                            .Item("CommAdj") = dCommAdjust
                            .Item("SwitchFee") = 0
                            .Item("TransferFee") = 0
                            ' The exchange rate arrives as a string. The Double column converts it
                            ' when it is assigned.
                            .Item("ExchgRateSF") = sExchange
                            .Item("ThirdPartyRefId") = Trim(If(egXlApp("R" & iRow).Value, "")?.ToString())
                            ' An empty column S is stored as "0" in this String column.
                            .Item("EPFTransactionCode") = If(String.IsNullOrEmpty(CStr(egXlApp("S" & iRow).Value)), CObj(0), CStr(egXlApp("S" & iRow).Value))
                            .Item("ReleaseControl") = 0
                            ' Column C is read as a flag. Blank or "0" gives False, and "1" gives
                            ' True. Any other text leaves FullRedemption unset (DBNull).
                            Dim m_dtText As String = If(String.IsNullOrEmpty(CStr(egXlApp("C" & iRow).Value)), "0", CStr(egXlApp("C" & iRow).Value))
                            If Trim(m_dtText) = "" Or Trim(m_dtText) = "0" Then
                                .Item("FullRedemption") = False
                            ElseIf Trim(m_dtText) = "1" Then
                                .Item("FullRedemption") = True
                            End If
                            .Item("Remarks") = Trim(If(egXlApp("T" & iRow).Value, "")?.ToString())
                            ' Every uploaded row starts with status "A" and blank error and breach
                            ' fields.
                            .Item("Uploaded") = "A"
                            .Item("ErrDesc") = ""
                            .Item("qBreachID") = ""
                            .Item("qApprovalID") = ""
                            .Item("qUTFGroupID") = ""
                            .Item("qOrderBreachID") = ""

                            ' Column U uses the same blank/"0"/"1" rule. Other text leaves
                            ' ExcludeCost as DBNull, which save later replaces with 0.
                            Dim m_dtExcCst As String = If(String.IsNullOrEmpty(CStr(egXlApp("U" & iRow).Value)), "0", CStr(egXlApp("U" & iRow).Value))
                            If Trim(m_dtExcCst) = "" Or Trim(m_dtExcCst) = "0" Then
                                .Item("ExcludeCost") = False
                            ElseIf Trim(m_dtExcCst) = "1" Then
                                .Item("ExcludeCost") = True
                            End If
                            .Item("NetInvAmt") = dNetInvAmt
                            .Item("PRSContributeType") = Trim(If(egXlApp("P" & iRow).Value, "")?.ToString())
                            .Item("OrderCurr") = sCurrency
                        End With

                        iCount += 1
                        dtDataTemp.Rows.Add(dRow)
                    Next

                    iSelectedRecord = iCount

                    ' The preview is shown only after every row has been built. The status count
                    ' equals the number of rows added.
                    gcUploaded.DataSource = dtDataTemp
                    CType(gcUploaded.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()  ''Resize Col
                    LblStatus.Text = "Uploaded: " & iSelectedRecord & " record(s)"

                End If
                Finally
                ' Cleanup runs even when validation or building throws. It closes the workbooks,
                ' quits Excel, and forces collection so finalizers release the COM wrappers. It
                ' then kills the Excel process found from the saved window handle, so no hidden
                ' Excel instance stays behind.
                egXlApp.Workbooks.Close()
                egXlApp.Quit()

                GC.Collect()
                GC.WaitForPendingFinalizers()

                GetWindowThreadProcessId(handle, process_id)
                Process.GetProcessById(process_id).Kill()
                End Try

            Else
                MsgBox("File not exist!", vbCritical)
            End If

            ' After any preview attempt, a non-empty grid is balance-checked at once. An empty
            ' grid just clears the check state and its messages.
            If gvUploadedTrn.RowCount > 0 Then
                RunUploadedCashCheck()
            Else
                m_bCashCheckPassed = False
                BtnSave.Enabled = False
                txtInsufficientCash.Text = ""
                lblCashCheckStatus.Text = ""
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub GridControlNewAcc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    
    ''' <summary>
    ''' Deletes the focused preview row. Rows whose order id is anything other than "N" or "NEW" ask
    ''' for confirmation first, and preview rows carry numeric ids, so they ask. If the user answers
    ''' No, nothing is deleted, but the count and the balance check are still refreshed.
    ''' </summary>
    Private Sub RPDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RptDelete.Click
        Try
            Dim iFocusRow As Integer
            Dim iGridRowCount As Integer = 0
            Dim sOrderID As String
            Dim dt1 As DataTable = gcUploaded.DataSource

            iFocusRow = gvUploadedTrn.FocusedRowHandle
            sOrderID = gvUploadedTrn.GetFocusedRowCellValue(gccOrderID)

            If sOrderID <> "N" And sOrderID <> "NEW" Then
                If MessageBox.Show("Confirm Delete Order ID: " & sOrderID & "?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    If iFocusRow > -1 Then
                        gvUploadedTrn.DeleteRow(gvUploadedTrn.FocusedRowHandle)
                    End If
                    MessageBox.Show("Order ID: " & sOrderID & " Deleted.", "Delete Order", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                If iFocusRow > -1 Then
                    gvUploadedTrn.DeleteRow(gvUploadedTrn.FocusedRowHandle)
                End If
            End If

            ' Commits the deletion. Until then the removed row stays in Rows marked as Deleted and
            ' would be counted.
            dt1.AcceptChanges()
            iGridRowCount = dt1.Rows.Count

            gcUploaded.DataSource = dt1
            gvUploadedTrn.RefreshData()
            gvUploadedTrn.BestFitColumns()

            ' Deleting can remove an UP row from a fund's total, so the balance check is re-run
            ' and Save may become enabled.
            RunUploadedCashCheck()

            LblStatus.Text = "Uploaded: " & iGridRowCount & " record(s)"
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Saves the previewed rows only after a passed balance check. Each grid row becomes a typed
    ''' row with a new run number from the "UTF" sequence, and is sent to SaveUTFFoTrn in its own
    ''' one-row table. If a save fails partway, the earlier rows are already stored and the grid
    ''' still lists them all.
    ''' </summary>
    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Try
            If Not m_bCashCheckPassed Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Please run cash check and resolve all insufficient cash balance clients before saving.",
                                                           "Cash Check Required",
                                                           MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim dt As New RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnDataTable
            Dim row As RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnRow

            Dim sUTFOrderID As String
            For i As Integer = 0 To gvUploadedTrn.RowCount - 1
                sUTFOrderID = gvUploadedTrn.GetRowCellValue(i, gccOrderID)

                row = dt.NewRow
                row.TradeDate = gvUploadedTrn.GetRowCellValue(i, gccTradeDate)
                With row
                    .qUTFTrnID = FendarenServices.UtilityService.GetFendarenRunNo("UTF")
                    ' The temporary preview order id is not carried over; the order id is stored
                    ' blank.
                    .qUTFOrderID = ""
                    .qTrnCode = gvUploadedTrn.GetRowCellValue(i, gccTrnCode)
                    .qFundCode = gvUploadedTrn.GetRowCellValue(i, gccFundCode)
                    .qStockCode = gvUploadedTrn.GetRowCellValue(i, gccStockCode)
                    .qAgentCode = gvUploadedTrn.GetRowCellValue(i, gccAgentCode)
                    .qCampaignCode = gvUploadedTrn.GetRowCellValue(i, gccCampaignCode)
                    .qChargeCode = gvUploadedTrn.GetRowCellValue(i, gccChargeCode)
                    .TradeDate = gvUploadedTrn.GetRowCellValue(i, gccTradeDate)
                    .ValueDate = gvUploadedTrn.GetRowCellValue(i, gccValueDate)
                    .ExpSettleDate = gvUploadedTrn.GetRowCellValue(i, gccExpSettleDate)
                    .SettleDate = gvUploadedTrn.GetRowCellValue(i, gccSettleDate)
                    .SettleMethod = gvUploadedTrn.GetRowCellValue(i, gccSettleMethod)
                    .qBankAccNo = gvUploadedTrn.GetRowCellValue(i, gccBankAccountNo)
                    .qCPCode = gvUploadedTrn.GetRowCellValue(i, gccCPCode)
                    .ReconKey = gvUploadedTrn.GetRowCellValue(i, gccReconKey)
                    .OrderCurr = gvUploadedTrn.GetRowCellValue(i, gccOrderCurr)
                    ' Units, prices and rates are rounded to 4 decimals and money to 2, with
                    ' midpoint away from zero. For example, 0.125 becomes 0.13 and -0.125 becomes
                    ' -0.13.
                    .OrderUnit = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccOrderUnits), 4, MidpointRounding.AwayFromZero)
                    .OrderProceed = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccOrderProceed), 2, MidpointRounding.AwayFromZero)
                    ' OrderExRate and ExchgRateSF both come from the same grid column, each
                    ' rounded to 2 decimals.
                    .OrderExRate = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccExchgRateSF), 2, MidpointRounding.AwayFromZero)
                    .TranPrice = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccTranPrice), 4, MidpointRounding.AwayFromZero)
                    .TranUnit = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccTranUnit), 4, MidpointRounding.AwayFromZero)
                    .GrossProceed = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccGrossProceed), 2, MidpointRounding.AwayFromZero)
                    .TranCost = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccTranCost), 2, MidpointRounding.AwayFromZero)
                    .NetProceed = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccNetProceed), 2, MidpointRounding.AwayFromZero)
                    .NetInvAmt = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccNetInvAmt), 2, MidpointRounding.AwayFromZero)
                    .UpfrontRate = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccUpfrontRate), 4, MidpointRounding.AwayFromZero)
                    .UpfrontCharge = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccUpfrontCharge), 2, MidpointRounding.AwayFromZero)
                    .CpgUpFrAmt = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccCpgUpFrAmt), 2, MidpointRounding.AwayFromZero)
                    .UpfrontRebate = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccUpfrontRebate), 2, MidpointRounding.AwayFromZero)
                    .BankCharges = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccBankChargesAmt), 2, MidpointRounding.AwayFromZero)
                    .GSTAmount = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccGSTAmount), 2, MidpointRounding.AwayFromZero)
                    .BaseCommRate = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccBaseCommRate), 4, MidpointRounding.AwayFromZero)
                    .BaseCommAmt = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccBaseCommAmt), 2, MidpointRounding.AwayFromZero)
                    .CpgCommAmt = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccCpgCommAmt), 2, MidpointRounding.AwayFromZero)
                    .CommAdj = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccCommAdj), 2, MidpointRounding.AwayFromZero)
                    .SwitchFee = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccSwitchFee), 2, MidpointRounding.AwayFromZero)
                    .TransferFee = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccTransferFee), 2, MidpointRounding.AwayFromZero)
                    .ExchgRateSF = Math.Round(gvUploadedTrn.GetRowCellValue(i, gccExchgRateSF), 2, MidpointRounding.AwayFromZero)
                    .ThirdPartyRefId = gvUploadedTrn.GetRowCellValue(i, gccThirdPartyRefId)
                    ' Fields the upload does not supply get fixed defaults. These are zero
                    ' foreign-currency proceeds, "N/A" breach, approval and group ids, and status
                    ' "A".
                    .FCNetProceed = 0
                    .EPFTransactionCode = gvUploadedTrn.GetRowCellValue(i, gccEPFTransactionCode)
                    .ReleaseControl = gvUploadedTrn.GetRowCellValue(i, gccReleaseControl)
                    .Remarks = gvUploadedTrn.GetRowCellValue(i, gccRemarks)
                    .FullRedemption = gvUploadedTrn.GetRowCellValue(i, gccFullRedemption)
                    .Uploaded = "A"
                    .ErrDesc = ""
                    .qBreachID = "N/A"
                    .qApprovalID = "N/A"
                    ' The approval, dealer key-in and key-in times all use the system time from
                    ' the utility service. The current user is recorded as dealer, canceller and
                    ' keyer.
                    .ApprovedDate = FendarenServices.UtilityService.g_dtSysNow()
                    .qUTFGroupID = "N/A"
                    .qOrderBreachID = "N/A"
                    ' A missing or DBNull exclude-cost value, such as one left by unrecognised
                    ' text in column U, is saved as 0.
                    .ExcludeCost = If(Not IsDBNull(gvUploadedTrn.GetRowCellValue(i, gccExcludeCost)) AndAlso gvUploadedTrn.GetRowCellValue(i, gccExcludeCost) IsNot Nothing, gvUploadedTrn.GetRowCellValue(i, gccExcludeCost), 0)
                    .SettleGroup = ""

                    ' A DBNull or Nothing PRS contribution type is saved as 0.
                    .PRSContributeType = If(DBNull.Value.Equals(gvUploadedTrn.GetRowCellValue(i, gccPRSContributeType)) OrElse gvUploadedTrn.GetRowCellValue(i, gccPRSContributeType) Is Nothing, 0, gvUploadedTrn.GetRowCellValue(i, gccPRSContributeType))
                    .SwitchType = 0
                    .SwithcInPerc = 0

                    .RptSendStatus = "N"
                    .DealerKeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    .DealerKeyInBy = SecurityManager.CurrentUser.U_ID
                    ' Cancellation date gets a far-future sentinel, parsed from text by CDate.
                    .CancelDate = CDate("1-1-3000")
                    .CancelBy = SecurityManager.CurrentUser.U_ID
                    .KeyInDate = FendarenServices.UtilityService.g_dtSysNow()
                    .KeyInBy = SecurityManager.CurrentUser.U_ID

                    .qGroupEmailID = "N/A"
                    .GroupDate = g_dtDefaultDate
                    .GroupBy = "N/A"
                    .Mode = "OFFLINE"

                End With
                dt.Rows.Add(row)
                ' Saved immediately for this row. A fresh table is then created so the next call
                ' sends only one row.
                FendarenServices.RadarUTFService.SaveUTFFoTrn(dt, "")



                dt = New RS_RadarUTF.DsProUTFFo.FoUTFPositionTrnDataTable
            Next

            ' After the loop, dt is an empty table, so binding it clears the grid.
            ' m_bCashCheckPassed is left True, but Save stays disabled until the next preview or
            ' check enables it.
            MessageBox.Show("Data Successfully Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
            dt.Clear()
            gvUploadedTrn.RefreshData()
            gvUploadedTrn.BestFitColumns()
            gcUploaded.DataSource = dt

            LblStatus.Text = "Uploaded: 0 record(s)"
            BtnSave.Enabled = False


        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sets the single layout this control uses. Preview is enabled only when there is a path. The
    ''' uploaded-transactions tab is shown and selected. The last two layout rows are collapsed to
    ''' height 0, leaving only the first row sized.
    ''' </summary>
    Private Sub UploadModeChanged()
        If String.IsNullOrEmpty(ButtonEditPath.Text) Then
            btnUploadNPreview.Enabled = False
        Else
            btnUploadNPreview.Enabled = True
        End If
        XtraTabPageUploadedTrns.PageVisible = True
        XtraTabC.SelectedTabPage = XtraTabPageUploadedTrns
        TableLayoutPanel1.RowStyles(0).Height = 10
        TableLayoutPanel1.RowStyles(1).Height = 0
        TableLayoutPanel1.RowStyles(2).Height = 0
        ButtonEditPath.Visible = True
        LblUploadPath.Visible = True
    End Sub

    ''' <summary>
    ''' Paints a row light pink when its "Status" cell is anything other than "A", and white
    ''' otherwise.
    ''' </summary>
    Private Sub gvTrnList_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs)
        Try
            If gvUploadedTrn.GetRowCellValue(e.RowHandle, "Status") <> "A" Then
                e.Appearance.BackColor = Color.LightPink
            Else
                e.Appearance.BackColor = Color.White
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the fund's business-date bank balance for the currency is below the
    ''' required amount. An equal balance passes. For example, a balance of 10,000.00 against
    ''' 10,000.01 fails. r_sMsg is filled only on failure, and the pop-up is skipped when
    ''' b_ShowErrorMsg is False. When the setting is not "False", the function always returns True.
    ''' </summary>
    Public Function CheckCashBalance(ByVal v_sFundCode As String, ByVal v_sCur As String, ByVal v_dInputAmt As Double, Optional ByRef r_sMsg As String = "", Optional ByVal b_ShowErrorMsg As Boolean = True) As Boolean
        If sAllowNegativeBankBalance = "False" Then
            Dim m_dBizDateBankBal As Double = FendarenServices.AccountingService.GetFundBizDateBankBal(v_sFundCode, "500000", v_sCur) 'Cash balance
            If m_dBizDateBankBal < v_dInputAmt Then
                r_sMsg = v_sFundCode & "- Available Cash: " & v_sCur & " " & m_dBizDateBankBal.ToString("N2")
                If b_ShowErrorMsg Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Insufficient Cash Balance Detected!" & vbCrLf & r_sMsg, "Insufficient Cash Balance",
                                                               MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Return False
            End If
        End If
        Return True
    End Function


    ''' <summary>
    ''' Resets the flag, the message and Save. It then sums the absolute gross proceeds of UP rows
    ''' for each fund and currency pair and checks each total once. Save is enabled only when no
    ''' pair is short.
    ''' </summary>
    Private Sub RunUploadedCashCheck()
        m_bCashCheckPassed = False
        m_sInsufficientCashMsg = ""
        BtnSave.Enabled = False
        txtInsufficientCash.Text = ""
        lblCashCheckStatus.Text = ""

        If gvUploadedTrn.RowCount <= 0 Then Exit Sub

        ' Keys join fund and currency with "|", and are compared without regard to case.
        Dim dictGroupedAmt As New Dictionary(Of String, Double)(StringComparer.OrdinalIgnoreCase) ''key: "FundCode|CurrencyCode", value: total deolved amount

        For i As Integer = 0 To gvUploadedTrn.RowCount - 1
            Dim sTrnCode As String = Convert.ToString(gvUploadedTrn.GetRowCellValue(i, gccTrnCode)).Trim()

            ' Only UP rows use cash. All other transaction codes are left out of the totals.
            If Not String.Equals(sTrnCode, "UP", StringComparison.OrdinalIgnoreCase) Then
                Continue For
            End If

            Dim sFundCode As String = Convert.ToString(gvUploadedTrn.GetRowCellValue(i, gccFundCode)).Trim()
            Dim sCurrency As String = Convert.ToString(gvUploadedTrn.GetRowCellValue(i, gccOrderCurr)).Trim()
            ' UP proceeds were stored as negative, so Abs turns them into a required amount. For
            ' example, rows of -1000 and -500.555 for the same fund and currency round to 1000 and
            ' 500.56, giving a total of 1500.56.
            Dim dAmount As Double = Math.Abs(Math.Round(Convert.ToDouble(gvUploadedTrn.GetRowCellValue(i, gccGrossProceed)), 2, MidpointRounding.AwayFromZero))

            Dim sKey As String = sFundCode & "|" & sCurrency

            If dictGroupedAmt.ContainsKey(sKey) Then
                dictGroupedAmt(sKey) += dAmount
            Else
                dictGroupedAmt.Add(sKey, dAmount)
            End If
        Next

        For Each kvp As KeyValuePair(Of String, Double) In dictGroupedAmt
            Dim arrKey() As String = kvp.Key.Split("|"c)
            Dim sFundCode As String = arrKey(0)
            Dim sCurrency As String = arrKey(1)
            Dim dTotalAmount As Double = kvp.Value

            Dim sErrMsg As String = ""
            ' Called with pop-ups off, so all shortfalls are collected into one message instead of
            ' one dialog per fund.
            If Not CheckCashBalance(sFundCode, sCurrency, dTotalAmount, sErrMsg, False) Then
                m_sInsufficientCashMsg &=
            "Fund: " & sFundCode &
            " | Currency: " & sCurrency &
            " | Required: " & dTotalAmount.ToString("N2") & vbCrLf &
            sErrMsg & vbCrLf & vbCrLf
            End If
        Next

        ' Any shortfall text blocks saving and is listed in the text box. An empty result marks
        ' the check as passed and enables Save.
        If m_sInsufficientCashMsg <> "" Then
            m_bCashCheckPassed = False
            BtnSave.Enabled = False
            txtInsufficientCash.Text = "Clients with insufficient cash balance list:" & vbCrLf & vbCrLf & m_sInsufficientCashMsg
            lblCashCheckStatus.Text = "Insufficient cash balance detected."
        Else
            m_bCashCheckPassed = True
            BtnSave.Enabled = True
            txtInsufficientCash.Text = ""
            lblCashCheckStatus.Text = "Balance check passed."
        End If
    End Sub
    ''' <summary>
    ''' Lets the user re-run the check by hand, for example after cash balances have changed,
    ''' without reloading the file.
    ''' </summary>
    Private Sub BtnRunCashCheck_Click(sender As Object, e As EventArgs) Handles btnRunCashCheck.Click
        RunUploadedCashCheck()
    End Sub


End Class
