' Loads rows from an Excel worksheet into a DataTable bound to the corporate-event grid, then
' keeps the grid's money columns in step with ratio boxes and cell edits. GetMaxRecord finds the
' last filled row, and ImportProcess copies rows 2 through that row into a table with fixed
' columns and binds it. Each ratio handler multiplies every row's basis column (sCalcBasis, picked
' by rgCalcBasis) by the box value, rounds to two places and writes through SetRowCellValue, which
' raises CellValueChanged so Proceed and TranCostFC follow. The lookup editors handed out by
' CustomRowCellEdit get their lists only from GridBinding.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.Office.Interop
Imports FendarenCommonLib
Imports FendarenMultilingual
Imports FendarenServiceRef

Partial Public Class UCRPMultiPurposeCorpExe
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The result is the inclusive upper bound for ImportProcess's row loop; for example, data in
    ''' B2 through B51 gives 51, so rows 2 to 51 (50 rows) are read.
    ''' </summary>
    Private Function GetMaxRecord(Optional ByVal v_ObjSheet As Excel.Worksheet = Nothing) As Integer
        Try
            ' The last non-empty cell in column B, found upward from the sheet's bottom row, gives
            ' the last row number, so gaps in column B do not cut off trailing rows. If the
            ' exception is swallowed, the function returns 0 and the import loop does not run.
            Dim ov_iMaxRec As Integer = v_ObjSheet.Cells(v_ObjSheet.Rows.Count, 2).End(Excel.XlDirection.xlUp).Row
            Return ov_iMaxRec
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Function

    ''' <summary>
    ''' Each sheet row from 2 to ov_iMaxRec becomes one DataRow, with cells matched to columns by
    ''' position; left at its default of 0, the loop does not run and an empty table is bound.
    ''' </summary>
    Private Sub ImportProcess(ByVal v_sProdType As String, ByVal v_ObjSheet As Excel.Worksheet, Optional ByVal ov_iMaxRec As Integer = 0)
        Dim objRange As Excel.Range = Nothing

        Try
            Dim sFldProp As String = ""
            Dim dt As New DataTable

            Dim xlRange As Excel.Range = v_ObjSheet.UsedRange

            '--Column Fld
            objRange = v_ObjSheet.Range("2:2")

            Dim iFrRow As Integer = 2
            ' The cell loop fills columns by index, so each name's place in this list decides
            ' which sheet column feeds it: 15 names, so columns A through O, with A going to
            ' FundCode and O to qBankAccNo.
            sFldProp = "FundCode|AssetClass|Currency|StockCode|Remark|TradeDate,Date|PayDate,Date|TranUnitFaceValue,Double,0|TranCostSC,Double,0|TaxFreeIncomeRatio,Double,0|Gains,Double,0|Expenses,Double,0|Proceed,Double,0|ExchangeRate,Double,1|qBankAccNo"
            dt = ModClientUtility.QuickDTColumn(dt, sFldProp)
            dt.TableName = v_sProdType

            ' Row 1 is skipped, and the bound is inclusive.
            For i As Integer = iFrRow To ov_iMaxRec
                Dim cellCol As Integer = 0
                Dim dr As DataRow = dt.NewRow()
                objRange = v_ObjSheet.Range($"{i}:{i}")
                ' Enumerating a whole-row range yields its cells left to right; the check below
                ' stops at the sixteenth cell, so only as many cells as the table has columns are
                ' read rather than the full sheet width.
                For Each obCell As Object In objRange
                    cellCol += 1
                    If cellCol > dt.Columns.Count Then
                        Exit For
                    End If
                    ' Empty cells keep whatever NewRow set. A value that cannot convert to the
                    ' column's type throws here and goes to the Catch, which closes Excel.
                    If obCell.value IsNot Nothing Then dr(cellCol - 1) = obCell.value

                Next
                dt.Rows.Add(dr)
            Next


            ' Binding replaces any earlier table, and clearing the sort keeps rows in sheet order.
            gcMPCorpEvt.DataSource = dt
            gvMPCorpEvt.ClearSorting()

        Catch ex As Exception
            ExceptionPolicy.HandleException(ex, "PresentationPolicy")
            Dim ptr As IntPtr = IntPtr.Zero
            ' The window handle is read before Quit, while the Excel object can still be reached,
            ' and later turns into the process id passed to Kill.
            Dim myptr As New IntPtr(xlApp.Parent.Hwnd)
            Dim p As System.Diagnostics.Process
            Dim id As Integer

            ' Without this, closing unsaved workbooks would wait on a save prompt.
            xlApp.DisplayAlerts = False

            xlApp.Workbooks.Close()
            xlApp.Quit()
            ' Collecting and waiting for finalizers lets COM references go before the process is
            ' killed.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            GetWindowThreadProcessId(myptr, id)
            p = System.Diagnostics.Process.GetProcessById(id)
            p.Kill()
            ' Unlike the other handlers in this class, this one rethrows every time, whatever the
            ' policy returns.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Each row's Gains becomes basis times ratio rounded to two places; for example, a basis of
    ''' 1000 and a ratio of 0.12345 give 123.45. Each write raises CellValueChanged, which
    ''' recomputes that row's Proceed.
    ''' </summary>
    Private Sub TxtGain_EditValueChanged(sender As Object, e As EventArgs) Handles TxtGain.EditValueChanged
        Try

            If gcMPCorpEvt.DataSource IsNot Nothing Then
                ' Row handles 0 to RowCount - 1 cover the view's rows. RefreshCalc below runs even
                ' when nothing is bound.
                For i As Integer = 0 To gvMPCorpEvt.RowCount - 1
                    gvMPCorpEvt.SetRowCellValue(i, "Gains", Math.Round(gvMPCorpEvt.GetRowCellValue(i, sCalcBasis) * TxtGain.EditValue, 2, MidpointRounding.AwayFromZero))
                Next
            End If
            RefreshCalc()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the Gains handler, writing into Expenses, which also feeds Proceed.
    ''' </summary>
    Private Sub TxtExpenses_EditValueChanged(sender As Object, e As EventArgs) Handles TxtExpenses.EditValueChanged
        Try
            If gcMPCorpEvt.DataSource IsNot Nothing Then
                For i As Integer = 0 To gvMPCorpEvt.RowCount - 1
                    gvMPCorpEvt.SetRowCellValue(i, "Expenses", Math.Round(gvMPCorpEvt.GetRowCellValue(i, sCalcBasis) * TxtExpenses.EditValue, 2, MidpointRounding.AwayFromZero))
                Next
            End If
            RefreshCalc()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' With chkTransferCost checked, the cost ratio is first copied into TxtGain, whose own handler
    ''' then refills Gains with the same ratio.
    ''' </summary>
    Private Sub TxtCostRatio_EditValueChanged(sender As Object, e As EventArgs) Handles TxtCostRatio.EditValueChanged
        Try

            If gcMPCorpEvt.DataSource IsNot Nothing Then
                If chkTransferCost.Checked Then TxtGain.Text = TxtCostRatio.Text

                For i As Integer = 0 To gvMPCorpEvt.RowCount - 1
                    ' For example, with a basis of 1000, a ratio of 0.02 and an ExchangeRate of 4,
                    ' TranCostSC is 20.00 and TranCostFC is 5.00. A zero rate gives a TranCostFC
                    ' of 0 instead of dividing.
                    gvMPCorpEvt.SetRowCellValue(i, "TranCostSC", Math.Round(gvMPCorpEvt.GetRowCellValue(i, sCalcBasis) * TxtCostRatio.EditValue, 2, MidpointRounding.AwayFromZero))
                    If gvMPCorpEvt.GetRowCellValue(i, "ExchangeRate") <> 0 Then
                        ' The CellValueChanged handler has already set TranCostFC from the rounded
                        ' TranCostSC; this write, from the unrounded product, is the value that
                        ' remains.
                        gvMPCorpEvt.SetRowCellValue(i, "TranCostFC", Math.Round(gvMPCorpEvt.GetRowCellValue(i, sCalcBasis) * TxtCostRatio.EditValue / gvMPCorpEvt.GetRowCellValue(i, "ExchangeRate"), 2, MidpointRounding.AwayFromZero))
                    Else
                        gvMPCorpEvt.SetRowCellValue(i, "TranCostFC", 0)
                    End If
                Next
            End If
            RefreshCalc()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The column gets an amount (basis times ratio, rounded), not the ratio itself.
    ''' </summary>
    Private Sub TxtTaxFree_EditValueChanged(sender As Object, e As EventArgs) Handles TxtTaxFree.EditValueChanged
        Try

            If gcMPCorpEvt.DataSource IsNot Nothing Then
                For i As Integer = 0 To gvMPCorpEvt.RowCount - 1
                    gvMPCorpEvt.SetRowCellValue(i, "TaxFreeIncomeRatio", Math.Round(gvMPCorpEvt.GetRowCellValue(i, sCalcBasis) * TxtTaxFree.EditValue, 2, MidpointRounding.AwayFromZero))
                Next
            End If
            RefreshCalc()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A change to either the numerator or the denominator reruns RefreshUnitCalc.
    ''' </summary>
    Private Sub TxtUnitNumerator_EditValueChanged(sender As Object, e As EventArgs) Handles txtUnitDenominator.EditValueChanged, txtUnitNumerator.EditValueChanged
        Try
            RefreshUnitCalc()

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Values written here go to Proceed, TranCostFC and NewTotalHolding, none of which the
    ''' branches test, so the handler does not set itself off again.
    ''' </summary>
    Private Sub gvMPCorpEvt_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles gvMPCorpEvt.CellValueChanged
        If e.Column.FieldName = "Gains" Or e.Column.FieldName = "TranCostSC" Or e.Column.FieldName = "TaxFreeIncomeRatio" Or e.Column.FieldName = "Expenses" Then
            ' Proceed = Gains + TaxFreeIncomeRatio + Expenses − TranCostSC; for example, 125 + 10
            ' + 5 − 20 = 120.
            Dim TotalProceed As Double = gvMPCorpEvt.GetRowCellValue(e.RowHandle, gvMPCorpEvt.Columns("Gains")) + gvMPCorpEvt.GetRowCellValue(e.RowHandle, gvMPCorpEvt.Columns("TaxFreeIncomeRatio")) + gvMPCorpEvt.GetRowCellValue(e.RowHandle, gvMPCorpEvt.Columns("Expenses")) - gvMPCorpEvt.GetRowCellValue(e.RowHandle, gvMPCorpEvt.Columns("TranCostSC"))
            gvMPCorpEvt.SetRowCellValue(e.RowHandle, gvMPCorpEvt.Columns("Proceed"), TotalProceed)
        End If

        ' TranCostSC is in both lists, so one cost edit updates both Proceed and TranCostFC.
        If e.Column.FieldName = "ExchangeRate" Or e.Column.FieldName = "TranCostSC" Then
            ' A zero rate stores 0 rather than dividing; a rate of 4 with a TranCostSC of 20 gives
            ' 5.00.
            If gvMPCorpEvt.GetRowCellValue(e.RowHandle, gvMPCorpEvt.Columns("ExchangeRate")) <> 0 Then
                Dim TranCostFC As Double = Math.Round(gvMPCorpEvt.GetRowCellValue(e.RowHandle, gvMPCorpEvt.Columns("TranCostSC")) / gvMPCorpEvt.GetRowCellValue(e.RowHandle, gvMPCorpEvt.Columns("ExchangeRate")), 2, MidpointRounding.AwayFromZero)
                gvMPCorpEvt.SetRowCellValue(e.RowHandle, gvMPCorpEvt.Columns("TranCostFC"), TranCostFC)
            Else
                gvMPCorpEvt.SetRowCellValue(e.RowHandle, gvMPCorpEvt.Columns("TranCostFC"), 0)
            End If
        End If

        If e.Column.FieldName = "TranUnitFaceValue" Then
            ' For example, a TotalHolding of 1000 and a TranUnitFaceValue of 200 give a
            ' NewTotalHolding of 1200.
            Dim NewTotalHolding As Double = gvMPCorpEvt.GetRowCellValue(e.RowHandle, gvMPCorpEvt.Columns("TranUnitFaceValue")) + gvMPCorpEvt.GetRowCellValue(e.RowHandle, gvMPCorpEvt.Columns("TotalHolding"))
            gvMPCorpEvt.SetRowCellValue(e.RowHandle, gvMPCorpEvt.Columns("NewTotalHolding"), NewTotalHolding)
        End If
    End Sub

    Private Sub gvMPCorpEvt_KeyDown(sender As Object, e As KeyEventArgs) Handles gvMPCorpEvt.KeyDown
        ' Only the focused row is removed, and only after the user answers Yes.
        If e.KeyCode = Keys.Delete Then
            If MessageBox.Show("Delete row?", "Confirmation", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                With DirectCast(sender, GridView)
                    .DeleteRow(.FocusedRowHandle)
                End With
            End If
        End If
    End Sub

    Private Sub gvMPCorpEvt_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles gvMPCorpEvt.CustomRowCellEdit
        Try

            ' The lookup editors are assigned for every row, and only to these four columns; all
            ' other cells keep the column's own editor.
            If e.Column.FieldName = "FundCode" Then
                e.RepositoryItem = FundCode1
            End If
            If e.Column.FieldName = "StockCode" Then
                e.RepositoryItem = StockCode1
            End If
            If e.Column.FieldName = "Currency" Then
                e.RepositoryItem = Currency1
            End If
            If e.Column.FieldName = "AssetClass" Then
                e.RepositoryItem = AssetClass1
            End If

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Each lookup's list comes from GetLookUpData with a pipe-separated field list. The code field
    ''' is both shown and stored, so grid cells hold the code itself, which matches the raw codes
    ''' loaded from the sheet.
    ''' </summary>
    Public Sub GridBinding()
        Try
            FundCode1.DataSource = FendarenServices.UtilityService.GetLookUpData("qFundCode|FundName", "aaAAAFundSdf", Nothing, Nothing, Nothing, Nothing)
            FundCode1.DisplayMember = "qFundCode"
            FundCode1.ValueMember = "qFundCode"
            Me.gcMPCorpEvt.RepositoryItems.Add(FundCode1)
            StockCode1.DataSource = FendarenServices.UtilityService.GetLookUpData("qStockCode|StockName", "aaAAASecuritySdf", Nothing, Nothing, Nothing, Nothing)
            StockCode1.DisplayMember = "qStockCode"
            StockCode1.ValueMember = "qStockCode"
            Me.gcMPCorpEvt.RepositoryItems.Add(StockCode1)
            AssetClass1.DataSource = FendarenServices.UtilityService.GetLookUpData("qAssetClass|AssetClassDesc", "aaAAAAssetClassSdf", Nothing, Nothing, Nothing, Nothing)
            AssetClass1.DisplayMember = "qAssetClass"
            AssetClass1.ValueMember = "qAssetClass"
            Me.gcMPCorpEvt.RepositoryItems.Add(AssetClass1)
            Currency1.DataSource = FendarenServices.UtilityService.GetLookUpData("qCurrencyCode|CurrencyName", "aaAAACurrencySdf", Nothing, Nothing, Nothing, Nothing)
            Currency1.DisplayMember = "qCurrencyCode"
            Currency1.ValueMember = "qCurrencyCode"
            Me.gcMPCorpEvt.RepositoryItems.Add(Currency1)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub rgCalcBasis_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgCalcBasis.SelectedIndexChanged
        Try
            ' Index 0 selects TotalHolding and 1 selects TotalCost as the basis for the ratio
            ' handlers; any other index leaves sCalcBasis as it was.
            Select Case rgCalcBasis.SelectedIndex
                Case 0
                    sCalcBasis = "TotalHolding"
                Case 1
                    sCalcBasis = "TotalCost"
            End Select
            RefreshCalc()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub


End Class
