' Bulk-loads unit trust transfer rows from an Excel workbook into the on-screen transfer table,
' driving Excel through COM automation. The upload handler checks rows 2 to 5000 of the sheet one
' column at a time, using service lookups and numeric and date tests. Only when every row passes
' does a second pass hand each row to UploadTrans, which appends it to dtTransferData and rebinds
' GridControl1. Excel is closed and its process killed on both the normal and the exception path.
' A checkbox separately enables or disables the destination fund selector.
Imports FendarenConstants
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef.FendarenServices
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid

Imports FendarenCommonLib.CommonLib
Imports FendarenCommonLib.DataGridSummary
Imports FendarenServiceRef.RS_WorkflowService
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Threading.Thread
Imports System.Resources
Imports System.ServiceModel.Channels
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Imports DevExpress.Charts.Model
Imports DevExpress.XtraReports.UI
Imports FendarenReports
Imports FendarenReports.CommonReports
Imports FendarenReports.CommonReports.RptPages
Imports FendarenCommonLib
Imports System.Deployment.Application
Imports Microsoft.Office.Interop
Imports DevExpress.XtraBars
Imports Microsoft.Office.Core
Imports FendarenCommonLib.Encryption
Imports FendarenCommonLib.FileHelper
Imports System.Web.Script.Serialization
Imports System.Data.SqlClient
Imports DevExpress.CodeParser
Imports System.Net.Mail
Imports Ionic.Zip
Partial Public Class UcRPUTFTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Variables declaration"

#End Region

    ''' <summary>
    ''' Runs a validate-then-load pass over the workbook, so a single bad row stops the whole batch
    ''' before any row reaches the grid.
    ''' </summary>
    Private Sub BtnBatchUpload_Click(sender As Object, e As EventArgs)
        Dim isValid As Boolean
        Dim strFilePath As String
        Dim pid As Integer

        Try
            isValid = True

            ' This runs before the file dialog, so it happens even when the user cancels.
            Call InitGrid()

            Dim file As New OpenFileDialog
            file.Filter = "Excel Files|*.xls;*.xlsx;*.xlsm;*.csv"
            file.Multiselect = False


            file.ShowDialog()


            ' The result of ShowDialog is not checked; a cancelled dialog leaves FileName empty,
            ' which is what skips the upload here.
            If file.FileName <> "" Then
                strFilePath = file.FileName
                xlApp = New Microsoft.Office.Interop.Excel.Application
                Dim scrptPtr As New IntPtr
                scrptPtr = IntPtr.Zero
                ' The handle of Excel's main window is kept so its process id can be found and the
                ' process killed once the work is done.
                scrptPtr = New IntPtr(xlApp.Parent.Hwnd)

                xlApp.Workbooks.Open(strFilePath)

                ' Row 1 is treated as a header and at most 4999 data rows are read; the first row
                ' with an empty column A ends the list.
                For i As Integer = 2 To 5000
                    If xlApp("A" & i).Value = Nothing Then
                        ' An empty A2 means the sheet has no data rows at all, which is reported
                        ' as an error instead of being treated as a silent success.
                        If i = 2 Then
                            MessageBox.Show(MYLanguage.Str_StockCodeNotFound, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            isValid = False
                        End If
                        Exit For
                    End If

                    'Validate Stock Code
                    If FendarenServices.UtilityService.GetDesc("qStockCode", "aaAAASecuritySdf", "qStockCode", (xlApp("A" & i).Value).ToString, " AND qProductType='UTF'") = "0" Then
                        MessageBox.Show("Invalid Stock Code at Row " & i.ToString & " - " & xlApp("A" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        isValid = False
                        Exit For
                    End If

                    'Validate Trn Code
                    If FendarenServices.UtilityService.GetDesc("qTrnCode", "aaAAATransactionSdf", "qTrnCode", Convert.ToString(xlApp("B" & i).Value), " AND qProductType='UTF'") = "0" Then
                        MessageBox.Show("Invalid Transaction Code at Row " & i.ToString & " - " & Convert.ToString(xlApp("B" & i).Value), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        isValid = False
                        Exit For
                    End If

                    ' Fund code gets an explicit emptiness check because the lookup below calls
                    ' ToString on the cell value, which would throw on an empty cell.
                    If xlApp("C" & i).Value = Nothing Then
                        MessageBox.Show(MYLanguage.Str_MsgHdrEmptyFundCode, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        isValid = False
                        Exit For
                    End If

                    'Validate Fund Code
                    If FendarenServices.UtilityService.GetDesc("qFundCode", "aaAAAFundSdf", "qFundCode", (xlApp("C" & i).Value).ToString, " AND Inactive = 0") = "0" Then
                        MessageBox.Show("Invalid Fund Code at Row " & i.ToString & " - " & xlApp("C" & i).Value.ToString, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        isValid = False
                        Exit For
                    End If

                    'Validate UnitFaceValue
                    If Not IsNumeric(xlApp("D" & i).Value) Then
                        MessageBox.Show("Invalid Unit Face Value at Row " & i.ToString & " - " & xlApp("D" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        isValid = False
                        Exit For
                    End If

                    'Validate Price
                    If Not IsNumeric(xlApp("E" & i).Value) Then
                        MessageBox.Show("Invalid Price at Row " & i.ToString & " - " & xlApp("E" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        isValid = False
                        Exit For
                    End If

                    'Validate Trade Date
                    If Not IsDate(xlApp("F" & i).Value) Then
                        MessageBox.Show("Invalid Date at Row " & i.ToString & " - " & Convert.ToString(xlApp("F" & i).Value), "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        isValid = False
                        Exit For
                    End If

                    'Validate Exchange Rate
                    If Not IsNumeric(xlApp("G" & i).Value) Then
                        MessageBox.Show("Invalid Exchange Rate at Row " & i.ToString & " - " & xlApp("G" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        isValid = False
                        Exit For
                    End If

                    'Validate Transfer Fee
                    If Not IsNumeric(xlApp("H" & i).Value) Then
                        MessageBox.Show("Invalid Transfer Fee at Row " & i.ToString & " - " & xlApp("H" & i).Value, "Upload Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        isValid = False
                        Exit For
                    End If

                Next

                ' Validation stops at the first failing row and leaves isValid False, so no
                ' partial batch is ever added.
                If isValid Then
                    For i As Integer = 2 To 5000
                        If xlApp("A" & i).Value = Nothing Then
                            Exit For
                        End If
                        Call UploadTrans(xlApp("C" & i).Value.ToString, xlApp("A" & i).Value.ToString, CDate(xlApp("F" & i).Value.ToString), CDate(xlApp("F" & i).Value.ToString), CDbl(xlApp("D" & i).Value.ToString), CDbl(xlApp("E" & i).Value.ToString), CDbl(xlApp("G" & i).Value.ToString), xlApp("I" & i).Value, xlApp("B" & i).Value, CDbl(xlApp("H" & i).Value.ToString))
                    Next
                    CType(GridControl1.FocusedView, GridView).BestFitColumns()
                End If

                ' Workbooks are closed and Excel is asked to quit first; the forced collection
                ' then releases COM references, and killing the process by the saved window's id
                ' removes any Excel instance left running.
                xlApp.Workbooks.Close()
                xlApp.Quit()

                GC.Collect()
                GC.WaitForPendingFinalizers()
                GetWindowThreadProcessId(scrptPtr, pid)
                Process.GetProcessById(pid).Kill()
            End If


        Catch ex As Exception
            ' Excel is closed and its process killed whatever the policy decides.
            If xlApp IsNot Nothing Then
                ' Cleanup is wrapped in its own Try so a failure while closing Excel cannot hide
                ' the original exception.
                Try
                    Dim scrptPtr As New IntPtr
                    scrptPtr = IntPtr.Zero
                    scrptPtr = New IntPtr(xlApp.Parent.Hwnd)
                    xlApp.Workbooks.Close()
                    xlApp.Quit()

                    GC.Collect()
                    GC.WaitForPendingFinalizers()
                    GetWindowThreadProcessId(scrptPtr, pid)
                    Process.GetProcessById(pid).Kill()
                Catch
                End Try
            End If
            ' The policy decides whether the exception is rethrown to the caller or only handled
            ' here.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then

                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Appends one transfer row built from already validated values and rebinds the grid, so each
    ''' call shows the table including every row added so far.
    ''' </summary>
    Private Sub UploadTrans(ByVal sFundCode As String, ByVal sStockCode As String, ByVal dtTradeDate As Date, ByVal dtAccDate As Date, ByVal dUFV As Double, ByVal dPrice As Double, ByVal dExchangeRate As Double, ByVal sRemarks As String, ByVal sTrnCode As String, ByVal dTransferFee As Double)
        Try

            row = dtTransferData.NewRow()
            row(dtTransferData.Columns("qProductType")) = "UTF"
            row(dtTransferData.Columns("qTrnCode")) = sTrnCode
            row(dtTransferData.Columns("qFundCode")) = sFundCode
            row(dtTransferData.Columns("qStockCode")) = sStockCode
            row(dtTransferData.Columns("PurchasePrice")) = dPrice
            row(dtTransferData.Columns("UnitFaceValue")) = dUFV
            ' Both dates are stored as short-date strings in the current culture, not as Date
            ' values.
            row(dtTransferData.Columns("TradeDate")) = FormatDateTime(dtTradeDate, DateFormat.ShortDate)
            row(dtTransferData.Columns("ValueDate")) = FormatDateTime(dtAccDate, DateFormat.ShortDate)
            row(dtTransferData.Columns("TransferFee")) = dTransferFee
            ' A zero rate in the sheet means look it up: the fund currency is converted against
            ' the stock currency on the value date using the fund's FX source, and the result is
            ' rounded to 12 decimals, away from zero.
            If dExchangeRate = 0 Then
                row(dtTransferData.Columns("ExchangeRate")) = Math.Round(FendarenServices.UtilityService.GetExchangeRate(FormatDateTime(dtAccDate, DateFormat.ShortDate), FendarenServices.UtilityService.GetFundCurrency(sFundCode), FendarenServices.UtilityService.GetStockCurrency(sStockCode), 1, "T", 3, "", "", FendarenServices.UtilityService.GetDesc("FXSource", "aaAAAFundSdf", "qFundCode", sFundCode, "")), 12, MidpointRounding.AwayFromZero)
            Else
                row(dtTransferData.Columns("ExchangeRate")) = dExchangeRate
            End If
            ' Proceed and Amount both equal face value times price rounded to 2 decimals; for
            ' example, 1000 × 1.2345 = 1234.5, which FormatNumber turns into "1,234.50" and CDec
            ' reads back as 1234.50.
            row(dtTransferData.Columns("Proceed")) = CDec(FormatNumber(dUFV * dPrice, 2))
            row(dtTransferData.Columns("Amount")) = CDec(FormatNumber(dUFV * dPrice, 2))
            row(dtTransferData.Columns("qMasterID")) = ""
            row(dtTransferData.Columns("Remarks")) = sRemarks

            dtTransferData.Rows.Add(row)
            ' The data source is reassigned on every call, so the grid shows the new row as soon
            ' as it is added.
            GridControl1.DataSource = dtTransferData

            GridView2.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Destination fund can only be picked while the transfer-to option is ticked.
    ''' </summary>
    Private Sub ChkTransferTo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkTransferTo.CheckedChanged
        If ChkTransferTo.Checked = True Then
            cmbFundTran.Enabled = True
        Else
            cmbFundTran.Enabled = False
        End If
    End Sub

End Class
