' Fills a preset Excel workbook with the cash placement rows held in the control's dt table when
' the print button is clicked. The path is the company's CrystalReportPath setting joined to a
' fixed file name, and read access is checked before Excel starts. Excel then opens visibly and
' maximized, and each data row is written to one sheet row, from row 10 down, across columns A to
' S. Any exception goes to the PresentationPolicy handler.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports FendarenMultilingual
Imports System
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports FendarenServiceRef
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports System.Windows.Forms.DataVisualization.Charting
Imports DevExpress.XtraTreeList.Columns
Imports Microsoft.Office.Interop

Partial Public Class UcRCBoCashPlacement
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Variable Declaration"

#End Region

    Private Sub BtnPrintToExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintToExcel.Click
        Const Cons_File As String = "Radar_Cash_Deal_Instruction.xls"
        Dim ExcelSheet As Microsoft.Office.Interop.Excel.Application

        Try
            ' The setting is joined directly to the file name, so it must already end with a path
            ' separator for the path to be valid.
            Dim FullFilePath As String = FendarenServiceRef.FendarenServices.UtilityService.GetCompanySetting("CrystalReportPath") & Cons_File
            Dim errorMsg As String = ""
            ' On failure CheckFileAccess fills errorMsg, which is shown as a warning before
            ' leaving without starting Excel.
            If Not CheckFileAccess(FullFilePath, "R", errorMsg) Then
                MessageBox.Show(errorMsg, MYLanguage.Str_Warning, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ExcelSheet = New Microsoft.Office.Interop.Excel.Application

            ExcelSheet.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
            ' Excel stays open and visible after the handler ends, since nothing here closes or
            ' quits it.
            ExcelSheet.Visible = True

            ExcelSheet.Workbooks.Open(FullFilePath)

            ' With no rows, the template stays open with its existing contents untouched.
            If dt.Rows.Count > 0 Then
                ' Only values are cleared, so the template's formatting in the data block is kept.
                ExcelSheet.Range("A10:S100").ClearContents()

                ' Data row RowDT goes to sheet row 10 + RowDT, so the fourth row (RowDT 3) lands
                ' on row 13.
                Dim iRow As Integer = 10
                For RowDT As Integer = 0 To dt.Rows.Count - 1

                    ExcelSheet.Range("A" & CStr(iRow)).Value = dt(RowDT)("qFundCode").ToString
                    ' The fund name comes from a separate service lookup for each row, keyed on
                    ' that row's qFundCode.
                    ExcelSheet.Range("B" & CStr(iRow)).Value = FendarenServices.UtilityService.GetDesc("FundName", "aaAAAFundSdf", _
                                                                                                    "qFundCode", dt(RowDT)("qFundCode").ToString, "")
                    ExcelSheet.Range("C" & CStr(iRow)).Value = dt(RowDT)("UnitFaceValue").ToString
                    ' TranIncome is written as its absolute value, so an income of -250 appears as
                    ' 250.
                    ExcelSheet.Range("D" & CStr(iRow)).Value = Math.Abs(dt(RowDT)("TranIncome")).ToString
                    ExcelSheet.Range("E" & CStr(iRow)).Value = dt(RowDT)("TranIncomeAdj").ToString
                    ExcelSheet.Range("F" & CStr(iRow)).Value = dt(RowDT)("Injection").ToString
                    ExcelSheet.Range("G" & CStr(iRow)).Value = dt(RowDT)("Total").ToString
                    ExcelSheet.Range("H" & CStr(iRow)).Value = dt(RowDT)("TotalCashAvailable").ToString
                    ExcelSheet.Range("I" & CStr(iRow)).Value = dt(RowDT)("CashLeft").ToString
                    ExcelSheet.Range("J" & CStr(iRow)).Value = dt(RowDT)("Rate").ToString
                    ExcelSheet.Range("K" & CStr(iRow)).Value = dt(RowDT)("Tenure").ToString
                    ExcelSheet.Range("L" & CStr(iRow)).Value = dt(RowDT)("InterestDue").ToString
                    ExcelSheet.Range("M" & CStr(iRow)).Value = dt(RowDT)("CashType").ToString
                    ExcelSheet.Range("N" & CStr(iRow)).Value = dt(RowDT)("qCPCode").ToString
                    ExcelSheet.Range("O" & CStr(iRow)).Value = dt(RowDT)("FIDealer").ToString
                    ExcelSheet.Range("P" & CStr(iRow)).Value = dt(RowDT)("qBankAccNo").ToString
                    ' Dates pass through their string form and CDate, so Excel receives Date
                    ' values rather than text.
                    ExcelSheet.Range("Q" & CStr(iRow)).Value = CDate(dt(RowDT)("DatePlaced").ToString)
                    ExcelSheet.Range("R" & CStr(iRow)).Value = CDate(dt(RowDT)("Maturity").ToString)
                    ExcelSheet.Range("S" & CStr(iRow)).Value = dt(RowDT)("PaymentEntity").ToString

                    iRow += 1

                Next

            End If

            ExcelSheet.Calculate()

        Catch ex As Exception
            ' The policy's return value decides whether the exception is rethrown to the caller or
            ' swallowed here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub
End Class
