' Validates edited rows of GridView2 and keeps each row's Amount in step with its purchase price
' and unit face value. It also lets Escape re-enable saving, drives a shared DevExpress wait form,
' and builds an Excel upload template through late-bound COM automation. Each handler sends any
' exception to ExceptionPolicy under "PresentationPolicy" and rethrows only when that policy
' returns True. SetWaitFormText only has a form to update after ShowWaitForm(True) has opened one.
Imports FendarenCommonLib.ExceptionBase
Imports FendarenCommonLib.Util

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraCharts
Imports DevExpress.Utils.Extensions
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils


Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Data.Linq
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraPrintingLinks

Partial Public Class UcRPUTFTransferInOut
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Runs after any cell edit and re-checks the row's two dates and three numeric cells. A
    ''' failing cell gets the localized error text, and a passing cell gets an empty string, which
    ''' clears any earlier error.
    ''' </summary>
    Private Sub GridView2_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView2.CellValueChanged
        Try
            Dim blsDate As Boolean
            Dim blsDateTrade As Boolean
            Dim blsUnitFaceValue As Boolean
            Dim blsQty As Boolean
            Dim blsPurchasePrice As Boolean
            Dim dAmount As Double

            Dim colValueDate As DevExpress.XtraGrid.Columns.GridColumn
            colValueDate = GridView2.Columns("ValueDate")

            Dim colTradeDate As DevExpress.XtraGrid.Columns.GridColumn
            colTradeDate = GridView2.Columns("TradeDate")

            Dim colPurchasePrice As DevExpress.XtraGrid.Columns.GridColumn
            colPurchasePrice = GridView2.Columns("PurchasePrice")

            Dim colUnitFaceValue As DevExpress.XtraGrid.Columns.GridColumn
            colUnitFaceValue = GridView2.Columns("UnitFaceValue")
            Dim colAmount As DevExpress.XtraGrid.Columns.GridColumn
            colAmount = GridView2.Columns("Amount")

            Dim colProceed As DevExpress.XtraGrid.Columns.GridColumn
            colProceed = GridView2.Columns("Proceed")

            ' IsDate and IsNumeric never throw, so a blank or malformed cell only yields False
            ' here.
            blsDateTrade = IsDate(GridView2.GetRowCellValue(e.RowHandle, gcTradeDate))

            blsDate = IsDate(GridView2.GetRowCellValue(e.RowHandle, gcValueDate))

            blsUnitFaceValue = IsNumeric(GridView2.GetRowCellValue(e.RowHandle, gcUnitFaceValue))

            blsQty = IsNumeric(GridView2.GetRowCellValue(e.RowHandle, gccAmount))

            blsPurchasePrice = IsNumeric(GridView2.GetRowCellValue(e.RowHandle, gcPurchasePrice))

            If blsDateTrade = False Then
                GridView2.SetColumnError(colTradeDate, MYLanguage.Str_InvalidDate)
            Else
                GridView2.SetColumnError(colTradeDate, "")
            End If

            If blsDate = False Then
                GridView2.SetColumnError(colValueDate, MYLanguage.Str_InvalidDate)
            Else
                GridView2.SetColumnError(colValueDate, "")
            End If

            If blsPurchasePrice = False Then
                GridView2.SetColumnError(colPurchasePrice, MYLanguage.Str_Invalidvalue)
            Else
                GridView2.SetColumnError(colPurchasePrice, "")
            End If

            If blsUnitFaceValue = False Then
                GridView2.SetColumnError(colUnitFaceValue, MYLanguage.Str_Invalidvalue)
            Else
                GridView2.SetColumnError(colUnitFaceValue, "")
            End If

            If blsQty = False Then
                GridView2.SetColumnError(colAmount, MYLanguage.Str_Invalidvalue)
            Else
                GridView2.SetColumnError(colAmount, "")
            End If

            Dim dPurchasePrice As Double
            Dim dUnitFaceValue As Double
            Dim dAmount1 As Double
            ' The implicit Double conversions throw on DBNull or non-numeric text, and that
            ' exception reaches the Catch below, so Amount is then left unchanged.
            dUnitFaceValue = GridView2.GetRowCellValue(e.RowHandle, gcUnitFaceValue)

            dPurchasePrice = GridView2.GetRowCellValue(e.RowHandle, gcPurchasePrice)

            ' Amount is recalculated only when the edited column is one of its two inputs. For
            ' example, price 1.5 and unit face value 1000 give Amount 1500.
            If dPurchasePrice <> 0 And dUnitFaceValue <> 0 Then
                dAmount1 = dPurchasePrice * dUnitFaceValue
                GridView2.GetFocusedDataSourceRowIndex()
                Dim s = e.Column.FieldName
                Select Case s
                    Case "UnitFaceValue", "PurchasePrice"
                        ' If writing Amount raises this handler again, the edited field is
                        ' "Amount", which matches neither case, so no further write follows.
                        GridView2.SetRowCellValue(e.RowHandle, "Amount", dAmount1)

                End Select
                Exit Sub
            End If

            ' Here at least one input is zero, so editing either input resets Amount to 0 instead
            ' of keeping a stale product.
            GridView2.GetFocusedDataSourceRowIndex()

            Dim s2 = e.Column.FieldName
            Select Case s2
                Case "UnitFaceValue", "PurchasePrice"
                    GridView2.SetRowCellValue(e.RowHandle, "Amount", 0)

            End Select

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Escape (key code 27) turns BtnSave back on, for example after an edit is cancelled.
    ''' </summary>
    Private Sub GridView2_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView2.KeyDown

        Try


            If e.KeyCode = 27 Then
                Me.BtnSave.Enabled = True

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Always closes any open splash form first, so repeated calls never stack two forms. Passing
    ''' False to CloseForm avoids an exception when nothing is open. True then shows FormProcessing
    ''' over this control, fading in and out.
    ''' </summary>
    Private Sub ShowWaitForm(bCaption As Boolean)
        Try
            If bCaption = True Then

                SplashScreenManager.CloseForm(False)
                SplashScreenManager.ShowForm(Me, GetType(FormProcessing), True, True)
            Else
                SplashScreenManager.CloseForm(False)

            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Updates the form opened by ShowWaitForm(True). The description always ends with " Please
    ''' wait...", so the default call shows only that suffix after a space.
    ''' </summary>
    Private Sub SetWaitFormText(ByVal v_sCaption As String, Optional v_sDesc As String = "")
        Try
            SplashScreenManager.Default.SetWaitFormCaption(v_sCaption)
            SplashScreenManager.Default.SetWaitFormDescription(v_sDesc + " Please wait...")
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Creates a new workbook in a late-bound Excel instance and writes ten header labels into row
    ''' 1. These labels are the template's expected column order.
    ''' </summary>
    Private Sub BtnGetUploadFile_Click(sender As Object, e As EventArgs)
        Try

            Dim AppXL As Object
            Dim WbXL As Object
            Dim Indexing As Object
            AppXL = CreateObject("Excel.Application")
            WbXL = AppXL.Workbooks.Add

            Indexing = WbXL.Worksheets(1)

            Indexing.Cells(1, 1).Value = "Stock Code"
            Indexing.Cells(1, 2).Value = "Transaction Code"
            Indexing.Cells(1, 3).Value = "Fund Code"
            Indexing.Cells(1, 4).Value = "Quantity"
            Indexing.Cells(1, 5).Value = "Price"
            Indexing.Cells(1, 6).Value = "Trade Date"
            Indexing.Cells(1, 7).Value = "Value Date"
            Indexing.Cells(1, 8).Value = "Exchange Rate"
            Indexing.Cells(1, 9).Value = "TransferFee"

            Indexing.Cells(1, 10).Value = "Remarks"

            ' Columns 1–9 get width 10, and Remarks gets 30 for free text.
            Indexing.Columns(1).ColumnWidth = 10
            Indexing.Columns(2).ColumnWidth = 10
            Indexing.Columns(3).ColumnWidth = 10
            Indexing.Columns(4).ColumnWidth = 10
            Indexing.Columns(5).ColumnWidth = 10
            Indexing.Columns(6).ColumnWidth = 10
            Indexing.Columns(7).ColumnWidth = 10
            Indexing.Columns(8).ColumnWidth = 10
            Indexing.Columns(9).ColumnWidth = 10
            Indexing.Columns(10).ColumnWidth = 30


            Dim Fd3 As New SaveFileDialog()
            Fd3.Filter = "Excel SpreadSheet (*.xlsx)|*.xlsx"
            Fd3.ShowDialog()

            ' Cancelling the dialog leaves FileName empty, so nothing is saved and the message is
            ' not shown.
            If (Fd3.FileName <> "") Then


                ' SaveAs uses the chosen path as given; the dialog filter only suggests the .xlsx
                ' extension.
                WbXL.SaveAs(Fd3.FileName)

                AppXL.Quit()

                ' COM references are released from worksheet to workbook to application, innermost
                ' first, after Quit so the Excel process can exit.
                System.Runtime.InteropServices.Marshal.ReleaseComObject(Indexing)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(WbXL)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(AppXL)

                MsgBox("Upload file template created successfully.", MsgBoxStyle.Information)
            End If
        Catch ex As Exception

            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

End Class
