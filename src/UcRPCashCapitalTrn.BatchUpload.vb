' Imports one Excel workbook into the dtCapital table: the user picks a file, its "CAPITAL" sheet
' is read through Excel interop row by row from row 2, and each row is validated and added to
' dtCapital with an Upload status of "Pending". Checks use UtilityService.GetDesc lookups, numeric
' tests and a fixed list of accounting types. The first bad row shows a message and stops the
' loop, but rows added before it stay in dtCapital. A wait form is opened at the start and closed
' on every exit path. Excel is quit and its objects released after the loop or in the Catch.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting.Localization
Imports DevExpress.XtraReports.Design
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports FendarenServiceRef.FendarenServices

Imports Excel = Microsoft.Office.Interop.Excel


Partial Public Class UcRPCashCapitalTrn
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The loop's upper bound comes from GetMaxRecord, but the loop also stops early at the first
    ''' row whose column A is blank. Exceptions such as an unparsable date or a missing sheet are
    ''' handled by ExceptionPolicy and give no row-specific message.
    ''' </summary>
    Private Sub btnBatchUpload_Click(sender As Object, e As EventArgs) Handles btnBatchUpload.Click
        ' Declared before the Try so the Catch block can close and release the instance once created.
        Dim xlApp As Excel.Application = Nothing

        Try
            ShowWaitForm(True)

            Dim filePath As String
            Dim filedialog As New OpenFileDialog()
            ' Cancelling the dialog leaves FileName empty, so nothing is imported and control
            ' drops to the wait-form close after the If.
            filedialog.ShowDialog()
            If filedialog.FileName <> "" And filedialog.FileName <> Nothing Then
                filePath = filedialog.FileName

                ' Create Application object.
                xlApp = New Excel.Application
                Dim xlWorkBook As Excel.Workbook
                Dim xlWorkSheet As Excel.Worksheet
                Dim misValue As Object = System.Reflection.Missing.Value
                Dim ProcessId As IntPtr
                Dim sTempSheetName As String
                Dim lResult As Long
                Dim iRow As Integer

                sTempSheetName = "CAPITAL"
                ProcessId = CType(xlApp.Parent.hwnd, IntPtr)
                xlWorkBook = xlApp.Workbooks.Open(filePath, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value, Missing.Value)
                ' Indexing Sheets by name throws if the workbook has no "CAPITAL" sheet, and the
                ' Catch then closes the workbooks and quits Excel.
                xlWorkSheet = xlWorkBook.Sheets(sTempSheetName)

                ' Get maximum record
                lResult = GetMaxRecord(xlWorkSheet)

                ' Row 1 is a header. CountA counts that header too, so a header plus 5 filled rows
                ' in column B gives lResult = 6 and the loop covers rows 2 to 6.
                For iRow = 2 To lResult
                    Dim xRow As DataRow

                    ' A blank column A ends the import quietly, with no message, and the rows read
                    ' so far are kept.
                    If CType(xlWorkSheet.Range("A" & iRow).Value, String) = Nothing Then Exit For

                    ' NewRow only builds a detached row with dtCapital's columns. It joins the
                    ' table only at Rows.Add below, so a row that fails any check is never added.
                    xRow = dtCapital.NewRow
                    ' Columns A to I, K and L are tested here. J, M and N may be empty and get
                    ' defaults further down.
                    If CType(xlWorkSheet.Range("A" & iRow).Value, String) = Nothing Or CType(xlWorkSheet.Range("B" & iRow).Value, String) = Nothing Or
                   CType(xlWorkSheet.Range("C" & iRow).Value, String) = Nothing Or CType(xlWorkSheet.Range("D" & iRow).Value, String) = Nothing Or
                   CType(xlWorkSheet.Range("E" & iRow).Value, String) = Nothing Or CType(xlWorkSheet.Range("F" & iRow).Value, String) = Nothing Or
                   CType(xlWorkSheet.Range("G" & iRow).Value, String) = Nothing Or CType(xlWorkSheet.Range("H" & iRow).Value, String) = Nothing Or
                   CType(xlWorkSheet.Range("I" & iRow).Value, String) = Nothing Or CType(xlWorkSheet.Range("K" & iRow).Value, String) = Nothing Or
                   CType(xlWorkSheet.Range("L" & iRow).Value, String) = Nothing Then
                        ' The wait form is closed before each MessageBox so the splash does not
                        ' sit over the error dialog. Every failure branch below follows the same
                        ' close, show, Exit For pattern.
                        ShowWaitForm(False)
                        MessageBox.Show("Column A-L: Empty value found at Row " & iRow.ToString & ". " & vbNewLine & "Please check again.", "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit For
                    Else
                        Dim xValue As String = ""


                        ' The code upper-cases the value before the lookup and stores the
                        ' upper-cased form. It treats a GetDesc result of "0" as "not found". Only
                        ' this fund lookup adds the " and Inactive=0" condition.
                        xValue = CType(xlWorkSheet.Range("A" & iRow).Value, String).ToString.ToUpper
                        If UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", xValue, " and Inactive=0") = "0" Then
                            ShowWaitForm(False)
                            MessageBox.Show("Invalid Fund Code at Row " & iRow.ToString & " - " & xValue, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit For
                        Else
                            xRow("qFundCode") = xValue
                            ' FundName is filled by a second lookup on the same key, without the
                            ' Inactive condition.
                            xRow("FundName") = UtilityService.GetDesc("FundName", "aaAAAFundSdf", "qFundCode", xValue)
                        End If

                        xValue = CType(xlWorkSheet.Range("B" & iRow).Value, String).ToString.ToUpper
                        If UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", xValue) = "0" Then
                            ShowWaitForm(False)
                            MessageBox.Show("Invalid Currency Code (Example: CAP*MYR, CAP*USD) at Row " & iRow.ToString & " - " & xValue, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit For
                        Else
                            xRow("qStockCode") = xValue
                        End If

                        ' Dates go from cell value to String and then to Date with CType, which
                        ' parses using the current culture. A cell that cannot be parsed throws
                        ' InvalidCastException and lands in the Catch, not in a row message.
                        Dim xTradeDate As String = CType(xlWorkSheet.Range("C" & iRow).Value, String).ToString
                        Dim xAccDate As String = CType(xlWorkSheet.Range("D" & iRow).Value, String).ToString
                        Dim xSettleDate As String = CType(xlWorkSheet.Range("E" & iRow).Value, String).ToString

                        xRow("TradeDate") = CType(xTradeDate, Date)
                        xRow("AccDate") = CType(xAccDate, Date)
                        xRow("SettleDate") = CType(xSettleDate, Date)

                        xValue = CType(xlWorkSheet.Range("F" & iRow).Value, String).ToString.ToUpper
                        ' Column F is checked against the same counterparty table that the
                        ' optional custodian code in column M uses.
                        If UtilityService.GetDesc("qCPCode", "aaAAACounterPartySdf", "qCPCode", xValue) = "0" Then
                            ShowWaitForm(False)
                            MessageBox.Show("Invalid Bank Code at Row " & iRow.ToString & " - " & xValue, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit For
                        Else
                            xRow("BankCode") = xValue
                        End If

                        ' The account number is not upper-cased, so it is looked up exactly as it
                        ' appears in the cell.
                        xValue = CType(xlWorkSheet.Range("G" & iRow).Value, String).ToString
                        If UtilityService.GetDesc("qBankAccNo", "aaAAABankAccountSdf", "qBankAccNo", xValue) = "0" Then
                            ShowWaitForm(False)
                            MessageBox.Show("Invalid Bank Account Number at Row " & iRow.ToString & " - " & xValue, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit For
                        Else
                            xRow("qBankAccNo") = xValue
                        End If

                        xValue = CType(xlWorkSheet.Range("H" & iRow).Value, String).ToString
                        If Not IsNumeric(xValue) Then
                            ShowWaitForm(False)
                            MessageBox.Show("Invalid Unit Face Value at Row " & iRow.ToString & " - " & xValue, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit For
                        Else
                            ' AwayFromZero rounds a midpoint up in magnitude, so 10.125 is stored
                            ' as 10.13, not 10.12.
                            xRow("UnitFaceValue") = Math.Round(CType(xValue, Double), 2, MidpointRounding.AwayFromZero)
                        End If

                        xValue = CType(xlWorkSheet.Range("I" & iRow).Value, String).ToString
                        If Not IsNumeric(xValue) Then
                            ShowWaitForm(False)
                            MessageBox.Show("Invalid Sales Charge at Row " & iRow.ToString & " - " & xValue, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit For
                        Else
                            xRow("SalesCharge") = Math.Round(CType(xValue, Double), 2, MidpointRounding.AwayFromZero)
                        End If

                        If CType(xlWorkSheet.Range("J" & iRow).Value, String) = Nothing Then
                            xRow("Remark") = ""
                        Else
                            xRow("Remark") = CType(xlWorkSheet.Range("J" & iRow).Value, String).ToString
                        End If

                        xValue = CType(xlWorkSheet.Range("K" & iRow).Value, String).ToString.ToUpper
                        ' Only the exact values CAPT and INC are accepted, compared after
                        ' upper-casing, so "capt" in the cell passes.
                        If xValue = "CAPT" Or xValue = "INC" Then
                            xRow("AccType") = xValue
                        Else
                            ShowWaitForm(False)
                            MessageBox.Show("Invalid Accounting Type (CAPT or INC) at Row " & iRow.ToString & " - " & xValue, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit For
                        End If

                        xValue = CType(xlWorkSheet.Range("L" & iRow).Value, String).ToString
                        If Not IsNumeric(xValue) Then
                            ShowWaitForm(False)
                            MessageBox.Show("Invalid Exchange Rate at Row " & iRow.ToString & " - " & xValue, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit For
                        Else
                            ' The exchange rate keeps 8 decimals, while the money amounts above
                            ' keep 2.
                            xRow("ExchangeRate") = Math.Round(CType(xValue, Double), 8, MidpointRounding.AwayFromZero)
                        End If

                        ' The H and L cells are re-read here, rounded the same way as above, and
                        ' divided. The quotient then uses Math.Round's default ToEven mode. For
                        ' example, H = 1000 and L = 4.2 give 238.0952… which is stored as 238.10.
                        xRow("FCGrossProceed") = Math.Round(Math.Round(CType(CType(xlWorkSheet.Range("H" & iRow).Value, String).ToString, Double), 2, MidpointRounding.AwayFromZero) / Math.Round(CType(CType(xlWorkSheet.Range("L" & iRow).Value, String).ToString, Double), 8, MidpointRounding.AwayFromZero), 2)

                        xValue = ""
                        ' Column M is optional. If blank, CustodianCode becomes an empty string;
                        ' if filled, it must exist in the counterparty table.
                        If CType(xlWorkSheet.Range("M" & iRow).Value, String) = Nothing Then
                            xRow("CustodianCode") = ""
                        Else
                            xValue = CType(xlWorkSheet.Range("M" & iRow).Value, String).ToString.ToUpper
                            If UtilityService.GetDesc("qCPCode", "aaAAACounterPartySdf", "qCPCode", xValue) = "0" Then
                                ShowWaitForm(False)
                                MessageBox.Show("Invalid Custodian Code at Row " & iRow.ToString & " - " & xValue, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit For
                            Else
                                xRow("CustodianCode") = xValue
                            End If
                        End If

                        ' Column N is optional. If blank, SalesChargeTax is 0; if filled, it must
                        ' be numeric and is rounded to 2 decimals.
                        If CType(xlWorkSheet.Range("N" & iRow).Value, String) = Nothing Then
                            xRow("SalesChargeTax") = 0
                        Else
                            xValue = CType(xlWorkSheet.Range("N" & iRow).Value, String).ToString
                            If Not IsNumeric(xValue) Then
                                ShowWaitForm(False)
                                MessageBox.Show("Invalid Sales Charge Tax at Row " & iRow.ToString & " - " & xValue, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit For
                            Else
                                xRow("SalesChargeTax") = Math.Round(CType(xValue, Double), 2, MidpointRounding.AwayFromZero)
                            End If
                        End If


                        ' Every row added by this import is marked "Pending".
                        xRow("Upload") = "Pending"
                        dtCapital.Rows.Add(xRow)

                    End If
                Next iRow

                'Cleanup
                xlWorkBook.Close(False, misValue, misValue)
                ' Excel is quit first, and then the sheet, workbook and application are passed to
                ' releaseObject, child objects before their parent. This cleanup runs both after a
                ' full pass and after an Exit For on a bad row.
                xlApp.Quit()

                releaseObject(xlWorkSheet)
                releaseObject(xlWorkBook)
                releaseObject(xlApp)

                ' The grid columns are resized to fit the newly added contents.
                gvCapital.BestFitColumns()
                ShowWaitForm(False)
                ' Returning here skips the wait-form close after the If, which is only reached
                ' when no file was chosen.
                Return

            End If

            ShowWaitForm(False)
        Catch Ex As Exception
            ' The wait form is closed before the exception is reported, so the report is not
            ' hidden behind it.
            ShowWaitForm(False)
            ExceptionPolicy.HandleException(Ex, "PresentationPolicy")
            ' xlApp is Nothing when the failure came before Excel was started. Otherwise all open
            ' workbooks are closed and Excel is quit, and only the application object is released
            ' here.
            If xlApp IsNot Nothing Then
                xlApp.Workbooks.Close()
                xlApp.Quit()
                releaseObject(xlApp)
            End If
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' CountA over the whole of column B counts every non-blank cell, header included, so gaps in
    ''' column B make the count smaller than the last used row. If HandleException returns False the
    ''' function ends without a Return and yields 0, so the caller's loop from 2 to 0 does not run.
    ''' </summary>
    Private Function GetMaxRecord(v_ObjSheet As Excel.Worksheet) As Integer
        'Declaration
        Dim iResult As Integer
        Dim xlApp As Excel.Application = v_ObjSheet.Application

        Try
            iResult = xlApp.WorksheetFunction.CountA(v_ObjSheet.Range("B:B"))

            Return iResult
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' The True branch always closes the current wait form before showing FormProcessing for this
    ''' control, so repeated calls never open a second form. Closing is done with the flag set to
    ''' False, which lets the call go through when no form is open.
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
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The description always gets " Please wait..." appended. "Loading" becomes "Loading Please
    ''' wait...", and the default empty description gives " Please wait...". Both calls go through
    ''' SplashScreenManager.Default, which works on the wait form opened by ShowWaitForm(True).
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc & " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

End Class
