Imports ObreRo.FendarenServiceRef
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

    Private Function GetExcelBook(ByVal v_sFunc As String, Optional ByVal v_sFilePath As String = Nothing, Optional ByVal v_ObjBook As Microsoft.Office.Interop.Excel.Workbook = Nothing) As Microsoft.Office.Interop.Excel.Workbook
        Try
            Dim xlBk As Microsoft.Office.Interop.Excel.Workbook = Nothing
            Dim iCnt As Integer

            If UCase(v_sFunc) = "OPEN" Then
                iCnt = 0

                ' Get file name
                Dim arr = v_sFilePath.Split("\")
                ' Only the last backslash segment is compared, so "C:\a\b.xlsx" matches any open
                ' "b.xlsx" from another folder.
                Dim file_name As String = arr(arr.Length - 1)
                ' Count down because closing a book removes it from Workbooks and shifts later
                ' indices, so counting up would skip books.
                For iCnt = xlApp.Workbooks.Count To 1 Step -1
                    xlBk = xlApp.Workbooks(iCnt)
                    If xlBk.Name = file_name Then
                        GetExcelBook("CLOSE", , xlBk)
                    End If
                Next
                ' The third argument opens the book read-only.
                xlBk = xlApp.Workbooks.Open(v_sFilePath, , True)
            End If

            If UCase(v_sFunc) = "CLOSE" Then
                ' False closes without saving or prompting.
                v_ObjBook.Close(False)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(CType(v_ObjBook, Object))
            End If
            ' CLOSE returns Nothing, as do errors the policy swallows.
            GetExcelBook = xlBk
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

End Class
