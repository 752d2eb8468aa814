' A user control that lists a pool-fund allocation summary in a grid, shows pool cash figures, and
' runs the allocation of the focused trade row through a chain of modal forms. Initial reloads the
' grid and the cash boxes, and it runs on load, on refresh and at the end of an allocate attempt.
' Each form in the chain returns the text that the next form takes as input. Row data is read
' through the grid's display text, so the columns AlloStatus, qTrnCode, qStockCode, StockName,
' CashAvailable and ExchangeRate must exist. Errors go to ExceptionPolicy under
' "PresentationPolicy" and are rethrown only when it returns True.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports FendarenServiceRef

Public Class UcRSPFAllocation

#Region "Form Events"

    Private Sub UcRSPFAllocation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Initial()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnAllocate_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BtnAllocate.ButtonClick
        Try
            ' The flag stays True only when the row is not "Allocated". Either answer to the
            ' prompt ends this click, so deleting and then reallocating takes a second click.
            Dim bl_Proceed As Boolean = True
            If GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "AlloStatus").ToString = "Allocated" Then
                Dim myRes As DialogResult = XtraMessageBox.Show("The allocation of this row already completed." & vbCrLf & "Do you want to delete the allocation(s) and redo again?", MYLanguage.Str_InvalidInput, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If myRes = Windows.Forms.DialogResult.Yes Then
                    Dim str_stockcode As String = GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "qStockCode")
                    Dim str_trncode As String = ""
                    ' The comparison is upper-cased, so any casing of "BUY" maps to "SP", and
                    ' every other trade code maps to "SS".
                    If GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "qTrnCode").ToString.ToUpper = "BUY" Then
                        str_trncode = "SP"
                    Else
                        str_trncode = "SS"

                    End If
                    ' The deletion is keyed only by stock code and the mapped code, not by the
                    ' focused row.
                    FendarenServices.RadarStockService.DeletePoolAllocationByStock_TrnCode(str_stockcode, str_trncode)
                    XtraMessageBox.Show("All allocation of this row has been deleted.", MYLanguage.Str_Done, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    bl_Proceed = False
                Else
                    bl_Proceed = False
                End If

            End If
            If bl_Proceed Then
                Dim frmRSPOAL As New FormRSPoolOrderAllocationList
                frmRSPOAL.Set_Parameters(GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "qTrnCode").ToString.ToUpper, GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "qStockCode"), GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "StockName"))
                frmRSPOAL.ShowDialog()
                ' The result is read after the dialog closes and before Dispose. An empty string
                ' means the chain stops here.
                Dim str_sqlstring As String = frmRSPOAL.GetResult
                frmRSPOAL.Dispose()
                'initial form allocation.
                If str_sqlstring.Length > 0 Then
                    Dim AllocateForm As New FormRSPoolSubPoolAllocation
                    AllocateForm.Set_Parameter(GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "qStockCode"), GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "StockName"), GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "qTrnCode").ToString.ToUpper, str_sqlstring)
                    AllocateForm.ShowDialog()
                    Dim str_actual As String = "", str_exclude As String = ""

                    ' The two strings are passed in to be filled. In VB an empty string also
                    ' equals vbNullString, so a blank actual value ends the flow here.
                    AllocateForm.Get_Result(str_actual, str_exclude)
                    AllocateForm.Dispose()
                    If str_actual = vbNullString Then Exit Sub
                    If GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "qTrnCode").ToString.ToUpper = "BUY" Then
                        Dim bAllocation As New FormRSPoolAllocationManual
                        Dim stock_code As String = GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "qStockCode")
                        ' Display text is converted implicitly to Double using the current
                        ' culture. A blank or non-numeric cell raises an exception, which goes to
                        ' the handler below.
                        Dim double_CashAvailable As Double = GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "CashAvailable")
                        Dim double_ExchangeRate As Double = GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "ExchangeRate")
                        bAllocation.Set_Parameter(stock_code, "BUY", double_ExchangeRate, str_sqlstring, double_CashAvailable, str_actual, str_exclude)
                        bAllocation.ShowDialog()
                        bAllocation.Dispose()
                    Else
                        Dim bAllocation As New FormRSPoolAllocationManual
                        Dim stock_code As String = GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "qStockCode")
                        Dim double_CashAvailable As Double = GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "CashAvailable")
                        Dim double_ExchangeRate As Double = GvTrade.GetRowCellDisplayText(GvTrade.FocusedRowHandle, "ExchangeRate")
                        bAllocation.Set_Parameter(stock_code, "SELL", double_ExchangeRate, str_sqlstring, double_CashAvailable, str_actual, str_exclude)
                        ' The SELL path runs the holding check after Set_Parameter. If the check
                        ' fails, the form is closed without ever being shown.
                        If Not bAllocation.GetHoldingCheckResult Then
                            bAllocation.Close()
                        Else
                            bAllocation.ShowDialog()
                        End If
                        bAllocation.Dispose()

                    End If

                End If



            End If

            ' This runs after the delete branch and after a finished allocation. It does not run
            ' when the sub-pool form returns no actual value, because that path exits early.
            Initial()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        Try
            Initial()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
#End Region

#Region "Methods"
    Private Sub Initial()
        Try
            FillGrid()
            ' The same call fills the pool total when the second argument is 0 and the available
            ' cash when it is 1. Values are shown with two decimals and group separators, and with
            ' no leading zero, so 0.5 shows as ".50".
            TxtTotalPoolCash.Text = FormatNumber(FendarenServices.RadarStockService.GetPoolFundCashAvailable("CYDATRA", 0, "A"), 2, TriState.False, TriState.UseDefault, TriState.True)

            TxtTotalCashAvailable.Text = FormatNumber(FendarenServices.RadarStockService.GetPoolFundCashAvailable("CYDATRA", 1, "A"), 2, TriState.False, TriState.UseDefault, TriState.True)
            ' The two formatted texts are parsed back and rounded to a whole percent, e.g.
            ' 250,000.00 / 1,000,000.00 gives "25 %". A zero pool total leaves the percentage
            ' blank.
            TxtCashBalPct.Text = If(CDbl(TxtTotalPoolCash.Text) = 0, String.Empty, Math.Round(CDbl(TxtTotalCashAvailable.Text) / CDbl(TxtTotalPoolCash.Text) * 100, 0).ToString & " %")

        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub
    Private Sub FillGrid()

        Try
            ' The empty table created here is replaced at once by the service result.
            Dim adsTrade As New FendarenServiceRef.RS_RadarStock.DsProEqtFo.PoolFundAllocationSummaryDataTable
            adsTrade = FendarenServices.RadarStockService.GetPoolFundAllocationSummary()
            ' Clearing the source before assigning makes the grid rebind from scratch on each
            ' refresh. BestFitColumns then sizes the columns to the new rows.
            GridTrade.DataSource = Nothing
            GridTrade.DataSource = adsTrade
            GvTrade.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then
                Throw
            End If
        End Try
    End Sub

#End Region

End Class
