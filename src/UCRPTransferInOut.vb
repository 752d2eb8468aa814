' Declares class-level state: a COM reference to an Excel interop application, a Win32 import for
' finding the process that owns a window, and date, rate, price, yield and unit fields.
Imports FendarenControls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports System
Imports Newtonsoft.Json
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Office.Utils
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal
Imports DevExpress.Spreadsheet
Imports DevExpress.CodeParser
Imports DevExpress.Data.CustomLogicalOperators
Imports DevExpress.Spreadsheet.Functions
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraSpreadsheet.Commands.DataBinding
Imports DevExpress.XtraRichEdit.Commands
Imports FendarenCommonLib





Partial Public Class UcRPTransferInOut

    Private xlApp As Excel.Application
    ''' <summary>
    ''' Returns the id of the thread that created hWnd and writes the owning process id into
    ''' lpdwProcessId, which is passed ByRef.
    ''' </summary>
    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hWnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer
    ''' <summary>
    ''' Date fields default to #1/1/0001# until assigned.
    ''' </summary>
    Dim dtLCD As Date
    Dim dtNCD As Date
    Dim dtMatDate As Date
    Dim dCoupon As Double
    Dim iFreq, iExcelBasis As Integer
    Dim transferType As String
    Dim productType As String
    Dim term As Integer
    Dim proType As Boolean
    Dim row As DataRow
    ''' <summary>
    ''' Double fields start at 0.
    ''' </summary>
    Dim preYield, newYield As Double
    Dim prePrice, curPrice, newPrice As Double
    Dim dtValueDate As Date
    Dim dCashComponent, dNAVPerUnit, dTotUnit As Double
End Class
