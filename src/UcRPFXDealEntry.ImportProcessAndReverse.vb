' Loads rows of an Excel worksheet into a DataTable bound to the FX transaction grid, and opens
' the listing dialog in reversal mode. GetMaxRecord gives the last row index, which a caller can
' pass to ImportProcess as the upper bound of its row loop. Both use the shared xlApp instance. If
' the import fails, that Excel instance is shut down and its process killed before the error is
' rethrown.
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports ObreRo.MsgComponent
Imports FendarenServiceRef

Partial Public Class UcRPFXDealEntry
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Function GetMaxRecord(Optional v_ObjSheet As Microsoft.Office.Interop.Excel.Worksheet = Nothing) As Integer
        Dim v_iRecord As Integer
        Try
            v_iRecord = xlApp.WorksheetFunction.CountA(v_ObjSheet.Range("I:I")) + 1
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            Else
                ' CountA failed before assignment, so this returns 0.
                Return v_iRecord
            End If
        End Try
        Return v_iRecord
    End Function
    Private Sub ImportProcess(ByVal v_sProdType As String, ByVal v_ObjSheet As Microsoft.Office.Interop.Excel.Worksheet, Optional ByVal ov_iMaxRec As Integer = 0)

        Dim k As Integer
        Dim dt As DataTable

        Try

            Dim v_cell As Microsoft.Office.Interop.Excel.Range = Nothing
            Dim sImportNo As String

            sImportNo = ""

            dt = New DataTable

            Dim v_UsedRange As Microsoft.Office.Interop.Excel.Range = v_ObjSheet.UsedRange

            v_cell = CType(v_ObjSheet.Range("2:2"), Microsoft.Office.Interop.Excel.Range)

            'follow the template
            Dim startRecord As Integer
            startRecord = 3    'data start record

            Dim sColName As String
            ' Eleven columns in sheet order; sheet cell c fills table column c - 1.
            sColName = "qTrnCode|TradeDate,Date|SettleDate,Date|qCPCode|CurrencyPair|qFundCode|ExchgRateRetail,Double,0|BuyAmt,Double,0|SellAmt,Double,0|Remarks|WSProfit,decimal,0"

            dt = ModClientUtility.QuickDTColumn(dt, sColName)
            dt.TableName = v_sProdType

            ' Rows 3 through ov_iMaxRec inclusive; with the default of 0 the loop never runs and
            ' an empty table is bound.
            For k = startRecord To ov_iMaxRec
                Dim row As DataRow
                Dim MySheetCell As Microsoft.Office.Interop.Excel.Range = Nothing
                Dim c As Integer
                c = 0
                row = dt.NewRow()


                MySheetCell = v_ObjSheet.Range(k & ":" & k)
                ' Walks the whole sheet row but stops after the eleventh cell.
                For Each cellx In MySheetCell
                    c = c + 1
                    If c > dt.Columns.Count Then
                        Exit For

                    Else
                        ' The last column, WSProfit, is set to 0 rather than read from the sheet.
                        If c = dt.Columns.Count Then
                            row.Item(c - 1) = 0
                        Else
                            row.Item(c - 1) = cellx.value
                        End If
                    End If
                Next

                dt.Rows.Add(row)


            Next

            gcFxTrn.DataSource = dt

            ' Clearing sorting keeps the grid in sheet row order.
            GridView1.ClearSorting()

        Catch ex As Exception

            ' The policy result is ignored here because cleanup always runs and the error is
            ' always rethrown below.
            ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            Dim executed As IntPtr = IntPtr.Zero
            ' Excel's window handle yields its process id, so the process can be killed if Quit
            ' leaves it running.
            Dim hwnd As New IntPtr(xlApp.Parent.Hwnd)
            Dim processId As Integer = 0

            xlApp.DisplayAlerts = False
            xlApp.Workbooks.Close()
            xlApp.Quit()
            GC.Collect() 'Others application
            GC.WaitForPendingFinalizers()
            GetWindowThreadProcessId(hwnd, processId)
            If processId <> 0 Then
                Try
                    ' Kill failures are ignored because the process may already have exited.
                    System.Diagnostics.Process.GetProcessById(processId).Kill()
                Catch exKill As ArgumentException
                Catch exKill As InvalidOperationException
                End Try
            End If

            Throw

        End Try

    End Sub


    Private Sub btnReverse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReverse.Click

        Try

            Using c As New FormFRXListing

                c.SetReversalFlag(True)
                c.ShowDialog()
            End Using

        Catch ex As Exception
            ' Rethrows only when the policy asks for it; otherwise the click is silently
            ' abandoned.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") = True Then
                Throw
            Else
                Exit Sub
            End If
        End Try


    End Sub


End Class
