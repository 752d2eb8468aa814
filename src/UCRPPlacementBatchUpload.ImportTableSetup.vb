' Supports a placement batch import by counting the filled cells in a worksheet's column B and by
' defining the column layout of the DataTable that holds the imported rows.
Imports System.Data.SqlClient
Imports FendarenServiceRef

Partial Public Class UCRPPlacementBatchUpload
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Returns the number of non-empty cells in column B, not the index of the last used row.
    ''' </summary>
    Private Function GetMaxRecord(ByVal v_ObjSheet As Microsoft.Office.Interop.Excel.Worksheet) As Integer

        Try
            ' CountA counts every non-empty cell in the whole column, so any header cell is
            ' counted too: a header in B1 plus ten filled data rows gives 11.
            Return New Microsoft.Office.Interop.Excel.Application().WorksheetFunction.CountA(v_ObjSheet.Range("B:B"))

        Catch ex As Exception
            ' The exception is rethrown only when the policy asks for it; otherwise execution
            ' falls out of the Try and the function returns the Integer default of 0.
            If ExceptionPolicy.HandleException(ex, "PresentationPolicy") Then Throw
        End Try

    End Function
    ''' <summary>
    ''' Appends 37 typed columns to the table it is given, and their order fixes each column's
    ''' index. The table must not already hold any of these names, or Columns.Add throws a
    ''' DuplicateNameException, so it should be called only once per table.
    ''' </summary>
    Private Sub AddDTColumn(ByRef dtCol As DataTable)

        dtCol.Columns.Add(New DataColumn("group", GetType(String)))
        dtCol.Columns.Add(New DataColumn("selection", GetType(Boolean)))
        dtCol.Columns.Add(New DataColumn("rollflag", GetType(Integer)))
        dtCol.Columns.Add(New DataColumn("fund", GetType(String)))
        dtCol.Columns.Add(New DataColumn("matureprinciple", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("matureprofit", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("tenor", GetType(Integer)))
        dtCol.Columns.Add(New DataColumn("placedate", GetType(DateTime)))
        dtCol.Columns.Add(New DataColumn("maturedate", GetType(DateTime)))
        dtCol.Columns.Add(New DataColumn("amount", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("rate", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("profit", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("adjustment", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("total", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("cashleft", GetType(Double)))
        dtCol.Columns.Add(New DataColumn("dealer", GetType(String)))
        dtCol.Columns.Add(New DataColumn("fi", GetType(String)))
        dtCol.Columns.Add(New DataColumn("cashtype", GetType(String)))
        dtCol.Columns.Add(New DataColumn("currency", GetType(String)))
        dtCol.Columns.Add(New DataColumn("bankacc", GetType(String)))
        dtCol.Columns.Add(New DataColumn("accplacedate", GetType(DateTime)))
        dtCol.Columns.Add(New DataColumn("accmaturedate", GetType(DateTime)))
        dtCol.Columns.Add(New DataColumn("valuationmethod", GetType(Integer)))
        dtCol.Columns.Add(New DataColumn("remark", GetType(String)))
        dtCol.Columns.Add(New DataColumn("stock", GetType(String)))
        dtCol.Columns.Add(New DataColumn("custodian", GetType(String)))
        dtCol.Columns.Add(New DataColumn("keyinby", GetType(String)))
        dtCol.Columns.Add(New DataColumn("keyindate", GetType(DateTime)))
        dtCol.Columns.Add(New DataColumn("Veto", GetType(String)))
        ' The limit columns and fundamount are typed Decimal, while the other money and rate
        ' columns are Double.
        dtCol.Columns.Add(New DataColumn("LimitTenor", GetType(Decimal)))
        dtCol.Columns.Add(New DataColumn("LimitThreshold", GetType(Decimal)))
        dtCol.Columns.Add(New DataColumn("LimitRuleMax", GetType(Decimal)))
        dtCol.Columns.Add(New DataColumn("TempTranID", GetType(String)))
        dtCol.Columns.Add(New DataColumn("fundamount", GetType(Decimal)))
        dtCol.Columns.Add(New DataColumn("breachid", GetType(String)))
        dtCol.Columns.Add(New DataColumn("cycle", GetType(Integer)))
        dtCol.Columns.Add(New DataColumn("msg", GetType(String)))

    End Sub

End Class
