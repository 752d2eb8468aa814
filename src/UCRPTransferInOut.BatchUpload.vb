' Lets the user pick an Excel or CSV sheet of equity transfers, check its rows through Excel
' interop and lookup services, and load each row into the transfer grid. The click handler opens
' the file in a new Excel instance and validates rows from 2 down to the first blank stock code.
' It then copies the row-2 totals into the summary boxes and calls UploadTrans once per row, which
' builds a row in dtTransferData with a transfer code, exchange rate and amounts. On both the
' success and error paths the handler closes Excel and kills its process, found through the Excel
' window handle. A separate checkbox handler shows or hides the transfer-in fields.
Imports System.Transactions
Imports System.ServiceModel
Imports FendarenControls
Imports FendarenServiceRef
Imports DevExpress.XtraEditors
Imports Microsoft.Office.Interop
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraDialogs
Imports DevExpress.XtraPrinting
Imports System.IO
Imports PdfSharp
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing
Imports Newtonsoft.Json
Imports System.Net.Http

Partial Public Class UcRPTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub BtnBatchUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBatchUpload.Click
        ' Tells the Catch block whether an Excel instance still has to be shut down; it is reset
        ' right after Quit so that a failure during the later process kill does not repeat the
        ' shutdown.
        Dim bExcelOpen As Boolean = False
        Try
            Dim bIsValid As Boolean = True

            InitGrid() '--clear datatable first, befpre open file dialog

            Dim ofd As New OpenFileDialog
            ofd.Filter = "Excel Files|*.xls;*.xlsx;*.xlsm;*.csv"
            ofd.Multiselect = False
            ofd.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so no Excel instance is started and the
            ' grid stays cleared.
            If ofd.FileName <> "" Then
                Dim sPath As String = ofd.FileName

                'get handle of the most recent excel process--
                xlApp = New Excel.Application
                bExcelOpen = True
                Dim hwnd As IntPtr = IntPtr.Zero

                ' The window handle is taken now because it is the only link used later to find
                ' and kill this Excel process after Quit.
                hwnd = New IntPtr(xlApp.Parent.Hwnd)

                Dim processID As Integer
                Dim xlProcess As System.Diagnostics.Process
                xlProcess = Nothing

                ' --get excel workpook into memory
                xlApp.Workbooks.Open(sPath)

                'Validation - -have to validate first all the fields before we can call insert stored proc.
                For R As Integer = 2 To 5000
                    ' Unqualified Range reads the active sheet of the opened workbook, with row 1
                    ' skipped. The first empty column A ends the scan, so rows below a gap are
                    ' ignored; an empty row 2 means the sheet has no data and is reported as an
                    ' error.
                    If xlApp.Range("A" & R).Value = Nothing Then
                        If R = 2 Then
                            MessageBox.Show(MYLanguage.Str_StockCodeNotFound, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            bIsValid = False
                        End If
                        Exit For
                    End If

                    ' GetDesc returning "0" is taken as no matching equity security; every
                    ' validated row costs one service call here and one for the fund code.
                    Dim sStockCode As String = FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", xlApp.Range("A" & R).Value.ToString, " AND qProductType='EQT'")
                    If sStockCode = "0" Then
                        MessageBox.Show("Invalid Stock Code at Row " & R.ToString & " - " & xlApp.Range("A" & R).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bIsValid = False
                        Exit For
                    End If

                    If Not IsNumeric(xlApp.Range("C" & R).Value) Then
                        MessageBox.Show("Invalid Unit Face Value at Row " & R.ToString & " - " & xlApp.Range("C" & R).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bIsValid = False
                        Exit For
                    End If

                    If Not IsNumeric(xlApp.Range("D" & R).Value) Then
                        MessageBox.Show("Invalid Price at Row " & R.ToString & " - " & xlApp.Range("D" & R).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bIsValid = False
                        Exit For
                    End If

                    If xlApp.Range("F" & R).Value = Nothing Then
                        MessageBox.Show(MYLanguage.Str_MsgHdrEmptyFundCode, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bIsValid = False
                        Exit For
                    End If

                    ' The extra filter means only fund codes not marked inactive pass.
                    Dim sFundCode As String = FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", xlApp.Range("F" & R).Value.ToString, " AND Inactive = 0")
                    If sFundCode = "0" Then
                        MessageBox.Show("Invalid Fund Code at Row " & R.ToString & " - " & xlApp.Range("F" & R).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bIsValid = False
                        Exit For
                    End If

                    If Not IsDate(xlApp.Range("G" & R).Value) Then
                        MessageBox.Show("Invalid Date at Row " & R.ToString & " - " & xlApp.Range("G" & R).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bIsValid = False
                        Exit For
                    End If

                    If Not IsNumeric(xlApp.Range("H" & 2).Value) Then
                        MessageBox.Show("Invalid Cash Component at Row " & R.ToString & " - " & xlApp.Range("H" & R).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bIsValid = False
                        Exit For
                    End If

                    If Not IsNumeric(xlApp.Range("I" & 2).Value) Then
                        MessageBox.Show("Invalid NAV per Unit at Row " & R.ToString & " - " & xlApp.Range("I" & R).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bIsValid = False
                        Exit For
                    End If

                    If Not IsNumeric(xlApp.Range("J" & 2).Value) Then
                        MessageBox.Show("Invalid Total Units at Row " & R.ToString & " - " & xlApp.Range("J" & R).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bIsValid = False
                        Exit For
                    End If

                    If Not IsNumeric(xlApp.Range("K" & R).Value) Then
                        MessageBox.Show("Invalid Exchange Rate at Row " & R.ToString & " - " & xlApp.Range("K" & R).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        bIsValid = False
                        Exit For
                    End If

                Next

                ' One failed check leaves bIsValid false, so no rows are added at all and only the
                ' first failing row is reported.
                If bIsValid Then
                    'Set Cash Component, NAV per unit, total units before populate to grid
                    dCashComponent = xlApp.Range("H" & 2).Value.ToString
                    dNAVPerUnit = xlApp.Range("I" & 2).Value.ToString
                    dTotUnit = xlApp.Range("J" & 2).Value.ToString

                    txtCshComponent.Text = FormatNumber(CStr(dCashComponent), 2)
                    txtNAVPerUnit.Text = dNAVPerUnit
                    txtTotalUnits.Text = FormatNumber(CStr(dTotUnit), 2)

                    For R As Integer = 2 To 5000
                        If xlApp.Range("A" & R).Value = Nothing Then
                            Exit For
                        Else
                            ' The second pass uses the same blank-A stop rule, so it covers
                            ' exactly the rows that passed validation; the cell strings are
                            ' converted to Double by VB when passed to UploadTrans.
                            UploadTrans(xlApp.Range("F" & R).Value.ToString, xlApp.Range("A" & R).Value.ToString, CDate(xlApp.Range("G" & 2).Value.ToString), CDate(xlApp.Range("G" & 2).Value.ToString), xlApp.Range("C" & R).Value.ToString, xlApp.Range("D" & R).Value.ToString, xlApp.Range("K" & R).Value.ToString, xlApp.Range("L" & R).Value)
                        End If
                    Next
                    CType(GridControl1.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
                End If

                '--release from the memory
                xlApp.Workbooks.Close()
                ' Quit alone can leave the Excel process running while COM references remain, so
                ' the forced collection releases them before the process is looked up and killed.
                xlApp.Quit()
                bExcelOpen = False
                GC.Collect()
                GC.WaitForPendingFinalizers()

                'clean up any existing additional Excel process IDs not closed properly 
                GetWindowThreadProcessId(hwnd, processID)
                ' GetProcessById throws if the process has already exited; that lands in the Catch
                ' block, where bExcelOpen is already false, so the shutdown is not repeated.
                xlProcess = System.Diagnostics.Process.GetProcessById(processID)
                xlProcess.Kill()
            End If

        Catch ex As Exception
            ' The policy decides whether to rethrow, but the Excel cleanup below runs first in
            ' either case.
            Dim bRethrow As Boolean = ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            If bExcelOpen Then

                'clean up any existing additional Excel process IDs not closed properly 
                Dim hwnd As IntPtr = IntPtr.Zero
                ' Mirrors the shutdown on the success path, using a fresh handle because the
                ' earlier local is out of scope here.
                hwnd = New IntPtr(xlApp.Parent.Hwnd)
                xlApp.Workbooks.Close()
                xlApp.Quit()
                GC.Collect()
                GC.WaitForPendingFinalizers()
                Dim processID As Integer
                GetWindowThreadProcessId(hwnd, processID)
                Dim xlProcess As System.Diagnostics.Process
                xlProcess = System.Diagnostics.Process.GetProcessById(processID)
                xlProcess.Kill()
            End If

            If bRethrow Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds one grid row from a validated sheet row and appends it to dtTransferData, which the
    ''' grid shows. The sign of the unit face value picks the transfer code, a zero exchange rate
    ''' triggers a lookup from the fund and stock currencies, and Proceed and Amount are both the
    ''' face value times the price.
    ''' </summary>
    Private Sub UploadTrans(ByVal sFundCode As String, ByVal sStockCode As String, ByVal dtTradeDate As Date, ByVal dtAccDate As Date, ByVal dUFV As Double, ByVal dPrice As Double, ByVal dExchangeRate As Double, ByVal sRemarks As String)
        Try
            Dim strTrnCode As String = ""
            Dim sEqtLink As String = FendarenServices.UtilityService.GetDesc("Exchange", "aaEqtSecurityPdf", "qEqtLink", sStockCode, "")

            ' For example, dUFV = -100 gives "SK", while 0 or 100 gives "SJ".
            If dUFV < 0 Then
                strTrnCode = "SK" 'from
            Else
                strTrnCode = "SJ" 'to
            End If

            row = dtTransferData.NewRow

            row.Item(dtTransferData.Columns("qProductType")) = "EQT"
            row.Item(dtTransferData.Columns("qTrnCode")) = strTrnCode
            row.Item(dtTransferData.Columns("qFundCode")) = sFundCode
            row.Item(dtTransferData.Columns("qStockCode")) = sStockCode
            row.Item(dtTransferData.Columns("PurchasePrice")) = dPrice
            row.Item(dtTransferData.Columns("UnitFaceValue")) = dUFV

            row.Item(dtTransferData.Columns("AccDate")) = FormatDateTime(dtAccDate, DateFormat.ShortDate)

            ' A zero rate in the sheet means fetch one for the accounting date using the fund's FX
            ' source; the result is rounded to 12 decimals, away from zero at the midpoint.
            If dExchangeRate = 0 Then
                row.Item(dtTransferData.Columns("ExchangeRate")) = CDbl(Math.Round(FendarenServices.UtilityService.GetExchangeRate(FormatDateTime(dtAccDate, DateFormat.ShortDate), FendarenServices.UtilityService.GetFundCurrency(sFundCode), FendarenServices.UtilityService.GetStockCurrency(sStockCode), 1, "T", 3, "", "", CInt(FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", sFundCode, ""))), 12, MidpointRounding.AwayFromZero))
            Else
                row.Item(dtTransferData.Columns("ExchangeRate")) = dExchangeRate
            End If

            ' FormatNumber rounds to two decimals and CDec parses it back, e.g. -100 * 2.505 =
            ' -250.5 becomes -250.50; Amount gets the same figure.
            row.Item(dtTransferData.Columns("Proceed")) = CDec(FormatNumber(dUFV * dPrice, 2))
            row.Item(dtTransferData.Columns("Amount")) = CDec(FormatNumber(dUFV * dPrice, 2))
            row.Item(dtTransferData.Columns("Cost")) = 0

            row.Item(dtTransferData.Columns("qMasterID")) = ""
            row.Item(dtTransferData.Columns("Remarks")) = sRemarks

            '--units upload
            dtTransferData.Rows.Add(row)
            ' Rebinding on each call keeps the grid on the same table, so it grows by one visible
            ' row per call.
            GridControl1.DataSource = dtTransferData

            '--autosize all columns width
            GridView1.BestFitColumns()

        Catch ex As Exception

            'rethrow the original exception here instead of the All
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                ' If the policy does not ask for a rethrow, this row is simply left out and the
                ' batch loop goes on with the next one.
                Throw
            End If

        End Try
    End Sub

    Private Sub ChkTransferTo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkTransferTo.CheckedChanged
        If ChkTransferTo.Checked = True Then

            cmbFundTran.Enabled = True

            ' The exchange rate input is shown only when the third product type option (index 2)
            ' is selected.
            If rgProductType.SelectedIndex = 2 Then
                lblExchangeRateIn.Visible = True
                CalcExchangeRateIn.Visible = True
            Else
                lblExchangeRateIn.Visible = False
                CalcExchangeRateIn.Visible = False
            End If

            lblBankAccMM.Visible = True
            cmbBankAccMM.Visible = True

            cmbBankAccMM.Enabled = True

        Else
            ' Unchecking disables the transfer fund choice and hides the exchange rate and bank
            ' account fields, but their values are not cleared.
            cmbFundTran.Enabled = False

            lblExchangeRateIn.Visible = False
            CalcExchangeRateIn.Visible = False

            lblBankAccMM.Visible = False
            cmbBankAccMM.Visible = False
        End If

    End Sub
End Class
