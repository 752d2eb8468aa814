' Imports a workbook the user picks, checks each data row of its "CSH" sheet and passes every row
' that passes to UploadTrans. Checking and uploading alternate row by row, so row N is sent to
' UploadTrans before row N+1 is checked. The first bad row shows a message, stops the loop and
' clears dt. Only a fully clean run binds dt to the grid after CalculateCashBalance and InitCMB.
' The fields batchupload, dt, xlApp, dtBizDate and strImportDone are shared with the rest of the
' partial class, and the Excel objects are released on both the normal and the exception path.
Imports System.Windows.Forms
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors
Imports System.IO
Imports FendarenCommonLib
Imports DevExpress.XtraBars
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars.Ribbon
Imports FendarenCommonLib.ExceptionPolicy
Imports DevExpress.XtraTab
Imports DevExpress.XtraLayout
Imports System.Runtime.ExceptionServices
Imports DevExpress.XtraPivotGrid.Data
Imports System.Data.SqlClient
Imports FendarenServiceRef
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class UcRCBoCashPlacement
    Inherits XtraUserControl

    ''' <summary>
    ''' Runs the whole import for one button click. Columns are read by letter, and row 1 of the
    ''' sheet is skipped as a header.
    ''' </summary>
    Private Sub BtnBatchUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnBatchUpload.Click
        ' Declared outside the Try so the Catch block can release whatever was already opened.
        Dim xlWorkSheet As Excel.Worksheet = Nothing
        Dim xlWorkBook As Excel.Workbook = Nothing
        Try
            ' The flag is set to True here and is not reset anywhere in this method.
            batchupload = True
            ' Runs before the file dialog, so it happens even when the user cancels.
            dtFormat()
            Dim blnSuccess As Boolean = True
            Dim fDialog As New OpenFileDialog
            fDialog.ShowDialog()
            Dim strFilePath As String
            ' The dialog result is not checked; a cancelled dialog leaves FileName empty, and
            ' nothing further runs, including the Excel cleanup.
            If fDialog.FileName <> "" And fDialog.FileName <> Nothing Then
                strFilePath = fDialog.FileName
                ' xlApp is a class field, so each click replaces it with a new Excel instance; the
                ' Catch block relies on it.
                xlApp = New Excel.Application()
                Dim xlHWND As IntPtr = IntPtr.Zero
                Dim xlWorkSheetName As String = "CSH"

                Dim iEx As Integer = 0

                Dim xlAppHwnd = New IntPtr(xlApp.Parent.Hwnd)

                xlWorkBook = xlApp.Workbooks.Open(strFilePath)

                ' Walks the sheets by late binding, looking for one whose name equals "CSH"; iEx
                ' becomes 1 only on a match.
                For Each xlSheet As Object In xlWorkBook.Sheets
                    If xlSheet.Name = xlWorkSheetName Then
                        iEx = 1
                        Exit For
                    End If
                Next

                If iEx <> 0 Then
                    xlWorkSheet = CType(xlWorkBook.Sheets(xlWorkSheetName), Excel.Worksheet)
                Else
                    MessageBox.Show("Worksheet 'CSH' not found in file '" & strFilePath.Substring(strFilePath.LastIndexOf("\") + 1) & "'", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Skips all row checks and the grid refresh but still reaches the workbook
                    ' close and release steps below.
                    GoTo NOTFOUND
                End If

                ' If totalRecord is below 2 the loop body never runs, blnSuccess stays True, and
                ' the success branch still refreshes the grid.
                Dim totalRecord As Integer = GetMaxRecord(xlWorkSheet)
                For i As Integer = 2 To totalRecord
                    ' The late-bound comparison with Nothing is True for an empty cell, and also
                    ' for a cell holding 0 or an empty string. So a numeric 0 in any column tested
                    ' this way counts as missing.
                    If xlWorkSheet.Range("B" & i).Value = Nothing Then
                        MessageBox.Show("Fund Code not found at Row " + i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        blnSuccess = False
                        Exit For
                    Else
                        ' Each GetDesc lookup that returns "0" is treated as "no matching record"
                        ' for the value being checked.
                        If FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", xlWorkSheet.Range("B" & i).Value.ToString(), "") = "0" Then
                            MessageBox.Show("Invalid Fund Code at Row " + i.ToString + " - " + xlWorkSheet.Range("B" & i).Value.ToString(), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            blnSuccess = False
                            Exit For
                        End If
                        ' CInt throws if the ShadowFlag lookup is not numeric; the exception goes
                        ' to the Catch block, which clears dt.
                        If CInt(FendarenServices.UtilityService.GetDesc("ShadowFlag", "aaAAAFundSdf", "qFundCode", xlWorkSheet.Range("B" & i).Value.ToString(), "")) <> 0 Then
                            MessageBox.Show("Invalid Shadow Fund at Row " + i.ToString + " - " + xlWorkSheet.Range("B" & i).Value.ToString(), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            blnSuccess = False
                            Exit For
                        End If
                    End If
                    ' Only presence is checked for the interest rate; it is converted with CDbl at
                    ' upload time, and a non-numeric value fails there.
                    If xlWorkSheet.Range("C" & i).Value = Nothing Then
                        MessageBox.Show("Interest Rate not found at Row " + i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        blnSuccess = False
                        Exit For
                    End If
                    If xlWorkSheet.Range("G" & i).Value = Nothing Then
                        MessageBox.Show("Financial Institution not found at Row " + i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        blnSuccess = False
                        Exit For
                    Else
                        If FendarenServices.UtilityService.GetDesc("qCPCode", "aaCshCounterPartyPdf", "qCPCode", xlWorkSheet.Range("G" & i).Value.ToString(), "") = "0" Then
                            MessageBox.Show("Invalid Financial Institution at Row " + i.ToString + " - " + xlWorkSheet.Range("G" & i).Value.ToString(), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            blnSuccess = False
                            Exit For
                        End If
                    End If
                    If xlWorkSheet.Range("H" & i).Value = Nothing Then
                        MessageBox.Show("Placement Type not found at Row " + i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        blnSuccess = False
                        Exit For
                    Else
                        If FendarenServices.UtilityService.GetDesc("qCshType", "aaCshTypeSdf", "qCshType", xlWorkSheet.Range("H" & i).Value.ToString(), "") = "0" Then
                            MessageBox.Show("Invalid Placement Type at Row " + i.ToString + " - " + xlWorkSheet.Range("H" & i).Value.ToString(), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            blnSuccess = False
                            Exit For
                        End If
                    End If
                    If xlWorkSheet.Range("L" & i).Value = Nothing Then
                        MessageBox.Show("Currency not found at Row " + i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        blnSuccess = False
                        Exit For
                    Else
                        ' The currency is trimmed and upper-cased before the lookup. The same
                        ' normalised form is used in the security code and in the UploadTrans
                        ' call.
                        If FendarenServices.UtilityService.GetDesc("qCurrencyCode", "aaAAACurrencySdf", "qCurrencyCode", Trim(UCase(xlWorkSheet.Range("L" & i).Value.ToString())), "") = "0" Then
                            MessageBox.Show("Invalid Currency at Row " + i.ToString + " - " + xlWorkSheet.Range("L" & i).Value.ToString(), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            blnSuccess = False
                            Exit For
                        End If
                    End If
                    ' The security code joins the placement type, the normalised currency and the
                    ' counterparty's CshCP value with asterisks. For example, type "FD", currency
                    ' " myr" and CshCP "B" give "FD*MYR*B".
                    Dim strCashCPType = FendarenServices.UtilityService.GetDesc("CshCP", "aaCshCounterPartyPdf", "qCPCode", xlWorkSheet.Range("G" & i).Value.ToString, "")
                    Dim strStock As String
                    strStock = xlWorkSheet.Range("H" & i).Value.ToString + "*" + Trim(UCase(xlWorkSheet.Range("L" & i).Value.ToString)) + "*" + strCashCPType

                    If FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", strStock, "") = "0" Then
                        MessageBox.Show("Invalid Security Code at Row " + i.ToString + " - " + strStock, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        blnSuccess = False
                        Exit For
                    End If

                    If xlWorkSheet.Range("E" & i).Value = Nothing Then
                        MessageBox.Show("Trade Date not found at Row " + i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        blnSuccess = False
                        Exit For
                    End If
                    If xlWorkSheet.Range("F" & i).Value = Nothing Then
                        MessageBox.Show("Maturity Date not found at Row " + i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        blnSuccess = False
                        Exit For
                    End If
                    ' CDate parses the cell text with the current culture. A maturity equal to
                    ' dtBizDate passes; one a day earlier is rejected.
                    If CDate(xlWorkSheet.Range("F" & i).Value.ToString) < dtBizDate Then
                        MessageBox.Show("Invalid Maturity Date at Row " + i.ToString + " - " + xlWorkSheet.Range("F" & i).Value.ToString(), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        blnSuccess = False
                        Exit For
                    End If
                    If xlWorkSheet.Range("K" & i).Value = Nothing Then
                        MessageBox.Show("Bank Account Number not found at Row " + i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        blnSuccess = False
                        Exit For
                    Else
                        If FendarenServices.UtilityService.GetDesc("qBankAccNo", "aaAAABankAccountSdf", "qBankAccNo", xlWorkSheet.Range("K" & i).Value.ToString(), "") = "0" Then
                            MessageBox.Show("Invalid Bank Account Number at Row " + i.ToString + " - " + xlWorkSheet.Range("K" & i).Value.ToString(), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            blnSuccess = False
                            Exit For
                        End If
                    End If
                    ' Column M is optional. If it holds a number, CInt must give 0, 1 or 2, so 2.4
                    ' rounds to 2 and passes while 2.6 rounds to 3 and fails. Any non-numeric text
                    ' is rejected.
                    If xlWorkSheet.Range("M" & i).Value <> Nothing Then
                        If IsNumeric(xlWorkSheet.Range("M" & i).Value) = True Then
                            If CInt(UCase(xlWorkSheet.Range("M" & i).Value.ToString())) < 0 Or CInt(UCase(xlWorkSheet.Range("M" & i).Value.ToString())) > 2 Then
                                MessageBox.Show("Invalid Rollover Flag at Row " + i.ToString + " - " + xlWorkSheet.Range("M" & i).Value.ToString(), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                blnSuccess = False
                                Exit For
                            End If
                        Else
                            MessageBox.Show("Invalid Rollover Flag at Row " + i.ToString + " - " + xlWorkSheet.Range("M" & i).Value.ToString(), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            blnSuccess = False
                            Exit For
                        End If
                    End If
                    ' Column P follows the same optional 0 to 2 rule as column M.
                    If xlWorkSheet.Range("P" & i).Value <> Nothing Then
                        If IsNumeric(xlWorkSheet.Range("P" & i).Value) = True Then
                            If CInt(UCase(xlWorkSheet.Range("P" & i).Value.ToString())) < 0 Or CInt(UCase(xlWorkSheet.Range("P" & i).Value.ToString())) > 2 Then
                                MessageBox.Show("Invalid Accrued Valuation at Row " + i.ToString + " - " + xlWorkSheet.Range("P" & i).Value.ToString(), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                blnSuccess = False
                                Exit For
                            End If
                        Else
                            MessageBox.Show("Invalid Accrued Valuation at Row " + i.ToString + " - " + xlWorkSheet.Range("P" & i).Value.ToString(), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            blnSuccess = False
                            Exit For
                        End If
                    End If
                    ' An amount of 0 compares equal to Nothing, so it is reported as not found.
                    If xlWorkSheet.Range("I" & i).Value = Nothing Then
                        MessageBox.Show("Amount not found at Row " + i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        blnSuccess = False
                        Exit For
                    End If
                    ' Blank maturity principal (N) and maturity profit (O) default to 0.
                    ' Non-numeric text makes CDbl throw into the Catch block.
                    Dim dblMaturityPrinciple As Double
                    If xlWorkSheet.Range("N" & i).Value = Nothing Then
                        dblMaturityPrinciple = 0.0
                    Else
                        dblMaturityPrinciple = CDbl(xlWorkSheet.Range("N" & i).Value.ToString())
                    End If
                    Dim dblMaturityProfit As Double
                    If xlWorkSheet.Range("O" & i).Value = Nothing Then
                        dblMaturityProfit = 0.0
                    Else
                        dblMaturityProfit = CDbl(xlWorkSheet.Range("O" & i).Value.ToString())
                    End If
                    ' Reads column M again for the roll checks; blank or 0 gives 0. The
                    ' string-to-Integer assignment relies on implicit conversion.
                    Dim intRoll As Integer
                    If xlWorkSheet.Range("M" & i).Value = Nothing Then
                        intRoll = 0
                    Else
                        intRoll = Trim(xlWorkSheet.Range("M" & i).Value.ToString())
                    End If
                    ' Roll 0 needs both maturity values to be zero; roll 1 or 2 needs both to be
                    ' non-zero. For example, M=1, N=1000, O=0 is rejected, while M=1, N=1000, O=25
                    ' passes.
                    If intRoll = 0 Then
                        If dblMaturityPrinciple <> 0.0 Or dblMaturityProfit <> 0.0 Then
                            MessageBox.Show("Roll Flag = 0, MaturityPrinciple or MaturityProfit invalid at Row " + i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            blnSuccess = False
                            Exit For
                        End If
                    ElseIf intRoll = 1 Or intRoll = 2 Then
                        If dblMaturityPrinciple = 0.0 Or dblMaturityProfit = 0.0 Then
                            MessageBox.Show("Roll Flag = " & intRoll.ToString & ", MaturityPrinciple or MaturityProfit invalid at Row " + i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            blnSuccess = False
                            Exit For
                        End If
                    Else
                        MessageBox.Show("Roll Flag invalid at Row " + i.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        blnSuccess = False
                        Exit For
                    End If
                    If blnSuccess = True Then
                        If xlWorkSheet.Range("B" & i).Value = Nothing Then
                            Exit For
                        Else
                            Dim Position As Integer
                            Dim val As Integer
                            ' TryParse receives the cell value converted to text. A blank P gives
                            ' Position 1, while an explicit 0 or 2 is kept as 0 or 2.
                            If Integer.TryParse(xlWorkSheet.Range("P" & i).Value, val) Then
                                Position = Trim(xlWorkSheet.Range("P" & i).Value.ToString())
                            Else
                                Position = 1
                            End If
                            Dim TmpTenureDay As Integer
                            ' The tenure is the whole-day count from the trade date (E) to the
                            ' maturity date (F). For example, 1 March to 31 March gives 30.
                            TmpTenureDay = DateDiff(DateInterval.Day, CDate(xlWorkSheet.Range("E" & i).Value), CDate(xlWorkSheet.Range("F" & i).Value))
                            Dim strBankAcc As String = ""
                            ' Column J is optional and is passed as an empty string when blank.
                            If xlWorkSheet.Range("J" & i).Value = Nothing Then
                                strBankAcc = ""
                            Else
                                strBankAcc = xlWorkSheet.Range("J" & i).Value.ToString()
                            End If
                            Dim StRemark$ = ""
                            ' The remark in column Q is optional and also defaults to an empty
                            ' string.
                            If xlWorkSheet.Range("Q" & i).Value = Nothing Then
                                StRemark = ""
                            Else
                                StRemark = xlWorkSheet.Range("Q" & i).Value.ToString()
                            End If
                            ' Fund, financial institution, placement type and bank account are
                            ' upper-cased, and the currency is trimmed and upper-cased. Rate and
                            ' amount go through CDbl, so a non-numeric value throws into the Catch
                            ' block after earlier rows were already passed on.
                            UploadTrans(xlWorkSheet.Range("B" & i).Value.ToString().ToUpper, CDbl(xlWorkSheet.Range("C" & i).Value.ToString()), TmpTenureDay, CDate(xlWorkSheet.Range("E" & i).Value.ToString()), CDate(xlWorkSheet.Range("F" & i).Value.ToString()), xlWorkSheet.Range("G" & i).Value.ToString().ToUpper, xlWorkSheet.Range("H" & i).Value.ToString().ToUpper, CDbl(xlWorkSheet.Range("I" & i).Value.ToString()), strBankAcc, xlWorkSheet.Range("K" & i).Value.ToString().ToUpper, Trim(UCase(xlWorkSheet.Range("L" & i).Value.ToString())), intRoll, dblMaturityPrinciple, dblMaturityProfit, Position, StRemark)
                        End If
                    End If
                Next

                ' The grid is rebound only after every row was checked and uploaded;
                ' CalculateCashBalance runs on dt before it becomes the grid's data source.
                If blnSuccess = True Then
                    CType(grdCshTrn.FocusedView, GridView).BestFitColumns()
                    CalculateCashBalance(dt)

                    grdCshTrn.DataSource = dt
                    grdCshTrn.ForceInitialize()

                    InitCMB()
                    ' strImportDone is a class field holding the message shown after a successful
                    ' import.
                    MsgBox(strImportDone)
                Else
                    ' On the first bad row dt is emptied. Rows already passed to UploadTrans
                    ' earlier in this run are not otherwise undone here.
                    dt.Rows.Clear()
                End If
' Reached both by normal flow and by the missing-sheet jump, so the workbook is always closed once
' it has been opened.
NOTFOUND:

                ' The workbook is closed and Excel is quit before the COM references are released,
                ' in the order sheet, workbook, application.
                xlWorkBook.Close()
                xlApp.Quit()
                releaseObject(xlWorkSheet)
                releaseObject(xlWorkBook)
                releaseObject(xlApp)
            End If

        Catch exp As Exception
            ' The exception is passed to the "PresentationPolicy" handler first; cleanup then
            ' mirrors the normal path.
            ExceptionPolicy.HandleException(exp, "PresentationPolicy")
            ' Clears the table for the same reason as a validation failure.
            If dt IsNot Nothing Then dt.Rows.Clear()
            ' Closes every workbook in this Excel instance, because xlWorkBook may not have been
            ' assigned when the exception occurred.
            xlApp.Workbooks.Close()
            xlApp.Quit()
            If xlWorkSheet IsNot Nothing Then releaseObject(xlWorkSheet)
            If xlWorkBook IsNot Nothing Then releaseObject(xlWorkBook)
            releaseObject(xlApp)
        End Try
    End Sub
End Class
