' Counts the trades in external managers' Excel upload files through the Excel application object
' xlApp. LoadDataFromExcel asks GetExcelBook to open the file and passes its first three
' worksheets to GetMaxRecord. It then hands the workbook back to GetExcelBook to close and release
' the COM reference.
Imports FendarenServiceRef
Imports System.ServiceModel
Imports FendarenControls.DevFendarenGrid
Imports DevExpress.XtraGrid.Columns
Imports FendarenCommoncodes.Common
Imports FendarenCommoncodes.SRMPSRiskCalculationAPI
Imports FendarenCommoncodes.SRMPSRiskCalculationAPIRel1
Imports System.Windows.Forms
Imports FendarenCommoncodes
Imports FendarenCommoncodes.FendarenCommonLookup
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.ButtonPanel
Imports System.Net.Http
Imports DevExpress.XtraCharts.Native
Imports System.Linq
Imports System.Data.SqlClient
Imports DevExpress.CodeParser
Imports Newtonsoft.Json
Imports DevExpress.Utils.About

Partial Public Class UcRPTranProcess
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Matches v_sFunc case-insensitively. "OPEN" needs v_sFilePath and returns the workbook.
    ''' "CLOSE" needs v_ObjBook and returns Nothing, as does any other value.
    ''' </summary>
    Private Function GetExcelBook(ByVal v_sFunc As String, Optional ByVal v_sFilePath As String = Nothing, Optional ByVal v_ObjBook As Microsoft.Office.Interop.Excel.Workbook = Nothing) As Microsoft.Office.Interop.Excel.Workbook
        Try
            Dim xlBk As Microsoft.Office.Interop.Excel.Workbook = Nothing
            Dim iCnt As Integer

            If UCase(v_sFunc) = "OPEN" Then
                iCnt = 0

                ' Get file name
                Dim arr = v_sFilePath.Split("\")
                ' The name after the last backslash is matched against open workbooks, so
                ' C:\in\mgr.xlsx gives mgr.xlsx.
                Dim file_name As String = arr(arr.Length - 1)
                ' Counts down because closing a workbook removes it from the collection, and
                ' counting up would skip or overrun indexes.
                For iCnt = xlApp.Workbooks.Count To 1 Step -1
                    xlBk = xlApp.Workbooks(iCnt)
                    If xlBk.Name = file_name Then
                        GetExcelBook("CLOSE", , xlBk)
                    End If
                Next
                ' The third argument opens the file read-only.
                xlBk = xlApp.Workbooks.Open(v_sFilePath, , True)
            End If

            If UCase(v_sFunc) = "CLOSE" Then
                ' Closes without saving changes, then releases the COM reference so Excel can drop
                ' the workbook.
                v_ObjBook.Close(False)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(CType(v_ObjBook, Object))
            End If
            GetExcelBook = xlBk
        Catch ex As Exception
            ' When the policy does not ask for a rethrow, the error is swallowed and the function
            ' returns Nothing.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Counts the trades in an external manager's upload file: its first three sheets hold the bond,
    ''' cash and equity trades, counted from v_iStartRow as GetMaxRecord counts them. The counts come
    ''' back through the ByRef arguments; a file that cannot be opened is marked "Error".
    ''' </summary>
    Private Sub LoadDataFromExcel(ByVal v_sManagerCode As String, ByVal v_sFilePath As String, ByRef r_iBondTotal As Object, ByRef r_iCashTotal As Object, ByRef r_iEquityTotal As Object, ByRef r_sFileExist As Object, ByVal v_iStartRow As Integer)
        Dim xlBk As Microsoft.Office.Interop.Excel.Workbook = GetExcelBook("OPEN", v_sFilePath)
        ' Nothing covers both a failed open and a handled exception inside GetExcelBook; the
        ' totals are left untouched.
        If xlBk Is Nothing Then
            r_sFileExist = "Error"
            Exit Sub
        End If
        Try
            ' If the workbook has fewer sheets, the totals for the missing ones keep whatever the
            ' caller passed in.
            If xlBk.Worksheets.Count >= 1 Then r_iBondTotal = GetMaxRecord("EXTERNAL", "BND", xlBk.Worksheets(1), v_iStartRow)
            If xlBk.Worksheets.Count >= 2 Then r_iCashTotal = GetMaxRecord("EXTERNAL", "CSH", xlBk.Worksheets(2), v_iStartRow)
            If xlBk.Worksheets.Count >= 3 Then r_iEquityTotal = GetMaxRecord("EXTERNAL", "EQT", xlBk.Worksheets(3), v_iStartRow)
        Finally
            ' Runs even if GetMaxRecord throws, so the workbook is not left open in xlApp.
            GetExcelBook("CLOSE", , xlBk)
        End Try
    End Sub

End Class
