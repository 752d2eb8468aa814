' Exports the form's dtCapital batch rows to an Excel workbook through Office interop, and
' provides helpers for the DevExpress wait form. The report button copies each capital row into a
' fixed 18-column table and keeps running totals of seven amount columns. It then hands the table
' to AddNewSheet, which names the active sheet, calls WriteHeader and writes the data rows in one
' block assignment. The click handler then relabels the header row, writes a batch number above it
' and a totals row below it, saves to the chosen .xls path and quits Excel. ShowWaitForm and
' SetWaitFormText wrap SplashScreenManager and route their failures through the PresentationPolicy
' exception policy.
Partial Public Class FormCYDATRAWithdrawalProcess
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs only when dtCapital has rows; otherwise a stop message is shown. Excel is declared
    ''' outside the Try so the Catch block can quit an instance that was started before a failure.
    ''' </summary>
    Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.Click
        Dim outputFile As String = Nothing
        Dim Excel As Microsoft.Office.Interop.Excel.Application = Nothing
        '////////////////////////Export to Excel function
        Dim dtReport As DataTable
        If dtCapital.Rows.Count > 0 Then
            Try

                ' Nothing is created in Excel unless the user confirms a file name; cancelling the
                ' dialog ends the handler without any message.
                Using svd As New SaveFileDialog
                    svd.RestoreDirectory = True
                    svd.Filter = "Excel XLS Files(*.xls)|*.xls"
                    svd.FilterIndex = 3
                    If svd.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        outputFile = svd.FileName

                        Dim dsReport As DataSet = New DataSet
                        Dim dtSheet As DataTable = New DataTable
                        dtReport = New DataTable
                        Dim oExcel As Microsoft.Office.Interop.Excel.Application
                        Dim oBook As Microsoft.Office.Interop.Excel.Workbook
                        Dim objectNothing As Object = System.Reflection.Missing.Value

                        ' SheetsInNewWorkbook is set to 1 before Workbooks.Add. AddNewSheet is
                        ' then called with True, so it adds a second sheet, and that sheet becomes
                        ' the active one that receives the report.
                        Excel = New Microsoft.Office.Interop.Excel.Application
                        oExcel = Excel
                        oExcel.SheetsInNewWorkbook = 1
                        oBook = oExcel.Workbooks.Add(objectNothing)
                        ' Column order here fixes the spreadsheet columns: FundCode lands in A,
                        ' Type in C, RequestAmount in F and WrapFeeTax in R. This matches the
                        ' labels written to row 3 below.
                        dtReport.Columns.Add(New DataColumn("FundCode", GetType(String)))
                        dtReport.Columns.Add(New DataColumn("FundName", GetType(String)))
                        dtReport.Columns.Add(New DataColumn("Type", GetType(String)))
                        dtReport.Columns.Add(New DataColumn("RequestDate", GetType(Date)))
                        dtReport.Columns.Add(New DataColumn("StockSoldOffDate", GetType(Date)))
                        dtReport.Columns.Add(New DataColumn("RequestAmount", GetType(Decimal)))
                        dtReport.Columns.Add(New DataColumn("ManagementFee", GetType(Decimal)))
                        dtReport.Columns.Add(New DataColumn("CustodianFee", GetType(Decimal)))
                        dtReport.Columns.Add(New DataColumn("PerformanceFee", GetType(Decimal)))
                        dtReport.Columns.Add(New DataColumn("MaintenanceFee", GetType(Decimal)))
                        dtReport.Columns.Add(New DataColumn("WrapFee", GetType(Decimal)))
                        dtReport.Columns.Add(New DataColumn("AmountAfterFees", GetType(Decimal)))
                        dtReport.Columns.Add(New DataColumn("SettleCurrency", GetType(String)))
                        dtReport.Columns.Add(New DataColumn("PaymentCurrency", GetType(String)))
                        dtReport.Columns.Add(New DataColumn("MngFeeTax", GetType(Decimal)))
                        dtReport.Columns.Add(New DataColumn("CustFeeTax", GetType(Decimal)))
                        dtReport.Columns.Add(New DataColumn("PerfFeeTax", GetType(Decimal)))
                        dtReport.Columns.Add(New DataColumn("WrapFeeTax", GetType(Decimal)))

                        ' Totals cover only the seven amount columns shown in the totals row; the
                        ' four tax columns are copied but not summed.
                        Dim dRequestAmtTotal As Double = 0
                        Dim dManagementFeeTotal As Double = 0
                        Dim dCustodianFeeTotal As Double = 0
                        Dim dPerformanceFeeTotal As Double = 0
                        Dim dMaintenanceFeeTotal As Double = 0
                        Dim dWrapFeeTotal As Double = 0
                        Dim dAmountAfterFeesTotal As Double = 0
                        ' Source column names differ from report names (qFundCode,
                        ' NotificationDate, ProcessDate, PureGrossAmount, GrossAmount, SettCurr,
                        ' PayCurr). Each amount is added to its Double total straight after it is
                        ' copied, so these source fields must hold values that can be added. A
                        ' value that cannot be added raises an exception, which the Catch below
                        ' reports.
                        For i = 0 To dtCapital.Rows.Count - 1
                            Dim row As DataRow = dtReport.NewRow()
                            row("FundCode") = dtCapital(i)("qFundCode")
                            row("FundName") = dtCapital(i)("FundName")
                            row("Type") = dtCapital(i)("Type")
                            row("RequestDate") = dtCapital(i)("NotificationDate")
                            row("StockSoldOffDate") = dtCapital(i)("ProcessDate")
                            row("RequestAmount") = dtCapital(i)("PureGrossAmount")
                            dRequestAmtTotal += row("RequestAmount")
                            row("ManagementFee") = dtCapital(i)("ExpMngFee")
                            dManagementFeeTotal += row("ManagementFee")
                            row("CustodianFee") = dtCapital(i)("ExpCustFee")
                            dCustodianFeeTotal += row("CustodianFee")
                            row("PerformanceFee") = dtCapital(i)("ExpPerformanceFee")
                            dPerformanceFeeTotal += row("PerformanceFee")
                            row("MaintenanceFee") = dtCapital(i)("ExpMaintenanceFee")
                            dMaintenanceFeeTotal += row("MaintenanceFee")
                            row("WrapFee") = dtCapital(i)("ExpWrapFee")
                            dWrapFeeTotal += row("WrapFee")
                            row("AmountAfterFees") = dtCapital(i)("GrossAmount")
                            dAmountAfterFeesTotal += row("AmountAfterFees")
                            row("SettleCurrency") = dtCapital(i)("SettCurr")
                            row("PaymentCurrency") = dtCapital(i)("PayCurr")
                            row("MngFeeTax") = dtCapital(i)("MngFeeTax")
                            row("CustFeeTax") = dtCapital(i)("CustFeeTax")
                            row("PerfFeeTax") = dtCapital(i)("PerfFeeTax")
                            row("WrapFeeTax") = dtCapital(i)("WrapFeeTax")

                            dtReport.Rows.Add(row)
                        Next

                        ' Header row 3 means data starts at row 4; with 10 capital rows the data
                        ' fills rows 4 to 13.
                        AddNewSheet(Excel, dtReport, True, "WithdrawalRequest", 3)

                        oExcel.Caption = "WithdrawalRequest"
                        oExcel.Visible = True
                        oExcel.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
                        oExcel.UserControl = True

                        ' These labels are written after AddNewSheet, so they replace whatever
                        ' WriteHeader put in row 3; C3 is not relabelled. Only the first row's
                        ' qBatchID is shown as the batch number.
                        oExcel.Range("A1").Value = "Batch No :"
                        oExcel.Range("B1").Value = dtCapital(0)("qBatchID")
                        oExcel.Range("A3").Value = "Fund Code"
                        oExcel.Range("B3").Value = "Fund Name"
                        oExcel.Range("D3").Value = "Request Date"
                        oExcel.Range("E3").Value = "Stock Sold Off Date"
                        oExcel.Range("F3").Value = "Request Amount"
                        oExcel.Range("G3").Value = "Management Fee"
                        oExcel.Range("H3").Value = "Custodian Fee"
                        oExcel.Range("I3").Value = "Performance Fee"
                        oExcel.Range("J3").Value = "Maintenance Fee"
                        oExcel.Range("K3").Value = "Wrap Fee"
                        oExcel.Range("L3").Value = "Amount After Fee"
                        oExcel.Range("M3").Value = "Settle Currency"
                        oExcel.Range("N3").Value = "Payment Currency"
                        oExcel.Range("O3").Value = "Mng Fee Tax"
                        oExcel.Range("P3").Value = "Cust Fee Tax"
                        oExcel.Range("Q3").Value = "Perf Fee Tax"
                        oExcel.Range("R3").Value = "Wrap Fee Tax"

                        ' Totals go to row count + 5, which leaves one blank row after the data:
                        ' with 10 rows the last data row is 13 and the totals sit on row 15.
                        oExcel.Range("B" & dtCapital.Rows.Count + 5).Value = "Total :"
                        oExcel.Range("F" & dtCapital.Rows.Count + 5).Value = dRequestAmtTotal
                        oExcel.Range("G" & dtCapital.Rows.Count + 5).Value = dManagementFeeTotal
                        oExcel.Range("H" & dtCapital.Rows.Count + 5).Value = dCustodianFeeTotal
                        oExcel.Range("I" & dtCapital.Rows.Count + 5).Value = dPerformanceFeeTotal
                        oExcel.Range("J" & dtCapital.Rows.Count + 5).Value = dMaintenanceFeeTotal
                        oExcel.Range("K" & dtCapital.Rows.Count + 5).Value = dWrapFeeTotal
                        oExcel.Range("L" & dtCapital.Rows.Count + 5).Value = dAmountAfterFeesTotal

                        ' Only the local alias is cleared; the Excel variable still refers to the
                        ' running application used below.
                        oExcel = Nothing
                        If Not outputFile Is Nothing Then
                            If Not outputFile.Trim = "" Then
                                ' Alerts are turned off so SaveAs can overwrite an existing file
                                ' without an Excel prompt.
                                oBook.Application.DisplayAlerts = False
                                ' xlWorkbookNormal matches the .xls filter offered in the dialog,
                                ' and xlExclusive sets exclusive access mode for the save.
                                oBook.SaveAs(outputFile, Microsoft.Office.Interop.Excel.XlFileFormat.xlWorkbookNormal, objectNothing, objectNothing, objectNothing,
                               objectNothing, Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlExclusive, objectNothing, objectNothing, objectNothing, objectNothing, objectNothing)
                            End If
                        End If

                        ' Close with True saves pending changes to the workbook's file before
                        ' Excel is quit and both COM references are handed to releaseObject.
                        oBook.Close(True, objectNothing, objectNothing)

                        Excel.Quit()
                        releaseObject(oBook)
                        releaseObject(Excel)
                        Excel = Nothing
                        MessageBox.Show("Report is successfully saved in " & outputFile, MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If
                End Using

            Catch ex As Exception
                ' Any failure from the dialog through the save lands here. If Excel was started,
                ' it is quit with alerts off so that no save prompt holds it open.
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                If Excel IsNot Nothing Then
                    Excel.DisplayAlerts = False
                    Excel.Quit()
                    releaseObject(Excel)
                End If
            End Try
        Else
            MessageBox.Show("No related batch data.", MYLanguage.Str_Stop, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If

    End Sub

    ''' <summary>
    ''' True closes any splash form that is already showing and then shows FormProcessing in its
    ''' place; False only closes it.
    ''' </summary>
    Private Sub ShowWaitForm(ByVal bCaption As Boolean)
        Try
            If bCaption Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True, False)
            Else
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End If
        Catch ex As Exception
            ' Errors are passed to the PresentationPolicy and are rethrown only when that policy
            ' asks for it; otherwise they are swallowed.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Works on SplashScreenManager.Default, so a wait form should already be showing. The
    ''' description always gets " Please wait..." appended, so the default empty description shows
    ''' just that text with a leading space.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional ByVal v_sDesc As String = "")


        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription(v_sDesc + " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Sub

    ''' <summary>
    ''' Writes a DataTable to the active sheet: the header goes on v_iHeaderRow starting in column
    ''' 1, and the data starts in column A on the next row.
    ''' </summary>
    Public Sub AddNewSheet(ByVal Excel As Microsoft.Office.Interop.Excel.Application, ByVal v_Dt As DataTable, ByVal v_bAddNewSheet As Boolean, ByVal v_sSheetName As String, ByVal v_iHeaderRow As Integer)
        ' Sheets.Add makes the new sheet active, so the name and data below go to it; with False
        ' the current active sheet is reused and renamed.
        If v_bAddNewSheet Then
            Excel.Sheets.Add()
        End If
        Excel.ActiveSheet.Name = v_sSheetName
        WriteHeader(Excel.ActiveSheet, v_Dt, v_iHeaderRow, 1)
        Dim range As Microsoft.Office.Interop.Excel.Range
        ' The target starts as the single cell below the header and is resized to rows by columns,
        ' so the array from ConvertDTToArray fills it in one COM call. With no rows the range
        ' stays one cell.
        range = Excel.Range("A" & v_iHeaderRow + 1)
        If v_Dt.Rows.Count <> 0 Then
            range = range.Resize(v_Dt.Rows.Count, v_Dt.Columns.Count)
        End If
        range.Value = ConvertDTToArray(v_Dt)
        ' AutoFit runs over every column of the active sheet after the data is in place.
        Excel.Columns.AutoFit()
    End Sub

End Class
