' Stand-in for the application server's ExcelService: answers from the in-memory store.
Imports FendarenServiceRef.RS_ExcelReport

Namespace Services

    Partial Public Class ExcelService
        Implements IExcelService

        Public Sub Multipurpose(ByVal action As String, ByVal dt As DataTable) Implements IExcelService.Multipurpose
            If action.Equals("DELETE", StringComparison.OrdinalIgnoreCase) Then dt.AcceptChanges() : dt.Rows.Cast(Of DataRow).ToList().ForEach(Sub(r) r.Delete())
            If action.Equals("INSERT", StringComparison.OrdinalIgnoreCase) Then dt.AcceptChanges() : dt.Rows.Cast(Of DataRow).ToList().ForEach(Sub(r) r.SetAdded())
            Save(dt)
        End Sub

        Public Function GetParamNames(ByVal procedureName As String) As String() Implements IExcelService.GetParamNames
            ' Plain stand-in: the parameters of a report's stored procedure are the real database's (SQL Server's
            ' catalogue), which is not here; none.
            Return New String() {}
        End Function

        Public Sub GetReportData(ByVal procedureName As String, ByVal tableName As String, ByRef dt As DataTable, ByVal parameterValues As String()) Implements IExcelService.GetReportData
            dt = New DataTable(tableName)
        End Sub

    End Class

End Namespace
