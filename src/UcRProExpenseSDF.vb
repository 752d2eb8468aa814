' Loads the expense lookup into the grid, filtered by the search box, and reloads it after every
' add, edit and delete. New, Edit and a double click on the grid open the expense form modally for
' the focused row's keys. Delete fetches the matching rows from the service by fund, stock and
' expense code, then sends them back as deletions. The New, Edit and Delete handlers do nothing
' when no row is focused, and their exceptions go to the presentation policy, which decides
' whether to rethrow.
Imports FendarenServiceRef

''' <summary>
''' Lists, searches, edits, deletes and exports the property expenses; New and Edit open
''' FormRProExpenses for the focused row's fund and property.
''' </summary>
Public Class UcRProExpenseSDF

    Private Sub LoadGrid()
        Try
            ' The old source is cleared first, so if the lookup throws the grid stays empty
            ' instead of showing stale rows.
            Grid_Data.DataSource = Nothing
            ' The search box text is passed as the filter of the lookup.
            Grid_Data.DataSource = FendarenServices.UtilityService.GetLookUpData("qFundCode|qStockCode|qProExpensesCode|qCPCode|PaymentAmount|Frequency|NextPaymentValueDate|NextPaymentFinalDueDate|PaymentExpiry", "aaProExpensesPdf", TxtSearch.Text, Nothing, Nothing, Nothing)
            ' Column widths are refitted on each load because the contents change with the filter.
            GridView1.BestFitColumns()
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub OpenExpense(ByVal v_sFundCode As String, ByVal v_sPropertyCode As String, ByVal v_sExpensesCode As String)
        Dim FormExpense As New FormRProExpenses
        ' An empty expense code opens the form for a new expense.
        FormExpense.set_Code(v_sFundCode, v_sPropertyCode, v_sExpensesCode)
        ' ShowDialog blocks until the form closes, so the reload below runs after any save made in
        ' the form, whatever the dialog result.
        FormExpense.ShowDialog()
        LoadGrid()
    End Sub

    Private Sub BtnNew_Click(sender As Object, e As EventArgs) Handles BtnNew.Click
        Try
            ' A new expense is added to the fund and property of the focused row.
            If GridView1.FocusedRowHandle > -1 Then
                ' GetDataRow resolves the view's handle to the bound row, so sorting or filtering
                ' the grid does not change which expense is used.
                Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                ' The row's qStockCode is passed as the property code.
                OpenExpense(CStr(dr("qFundCode")), CStr(dr("qStockCode")), "")
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click, Grid_Data.DoubleClick
        Try
            If GridView1.FocusedRowHandle > -1 Then
                Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                OpenExpense(CStr(dr("qFundCode")), CStr(dr("qStockCode")), CStr(dr("qProExpensesCode")))
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Try
            If GridView1.FocusedRowHandle > -1 Then
                Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
                If MessageBox.Show("Confirm Delete " & CStr(dr("qProExpensesCode")) & "?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' The rows to delete are fetched again from the service by the three key
                    ' columns, not taken from the grid's lookup result.
                    Dim dt As RS_RadarProperty.dsProProFo.aaProExpensesPdfDataTable = FendarenServices.RadarPropertyService.GetaaProExpensesPdfByFundCode_StockCode_ExpenseCode(CStr(dr("qFundCode")), CStr(dr("qStockCode")), CStr(dr("qProExpensesCode")))
                    ' Delete only marks the rows, so the update call receives them as deletions.
                    For Each dtRow As RS_RadarProperty.dsProProFo.aaProExpensesPdfRow In dt
                        dtRow.Delete()
                    Next
                    FendarenServices.RadarPropertyService.Update_aaProExpensesPdf(dt)
                    MessageBox.Show("Done!", "Delete Record", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    LoadGrid()
                End If
            End If
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Try
            Dim sfDialog As New SaveFileDialog With {.Filter = "Excel SpreadSheet (*.xls)|*.xls"}
            sfDialog.ShowDialog()
            ' A cancelled dialog leaves FileName empty, so nothing is exported.
            If sfDialog.FileName <> "" Then Grid_Data.ExportToXls(sfDialog.FileName)
        Catch ex As Exception
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click, BtnRefresh.Click
        ' Search and Refresh both reload using the current search text.
        LoadGrid()
    End Sub

    Private Sub TxtSearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtSearch.KeyPress
        ' Character 13 is the Enter key.
        If e.KeyChar = ChrW(13) Then LoadGrid()
    End Sub

    Private Sub UcRProExpenseSDF_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadGrid()
    End Sub

End Class
