' Stand-in for the RadarUTFService client of the RS_RadarUTF service reference: orders sent from a screen's own table.
Namespace RS_RadarUTF

    Partial Public Class RadarUTFServiceClient

        ''' <summary>
        ''' SaveUTFFoTrn for a table the screen built itself (the order grid's table): its rows are
        ''' sent as FoUTFPositionTrn rows, together with the further columns the table has.
        ''' </summary>
        Public Function SaveUTFFoTrn(ByVal dt As DataTable, ByVal OrderIDText As String) As Boolean
            Dim orders As New DsProUTFFo.FoUTFPositionTrnDataTable
            For Each column As DataColumn In dt.Columns
                If Not orders.Columns.Contains(column.ColumnName) Then orders.Columns.Add(column.ColumnName, column.DataType)
            Next
            For Each row As DataRow In dt.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                Dim order As DataRow = orders.NewRow()
                For Each column As DataColumn In dt.Columns
                    Dim value As Object = row(column)
                    If TypeOf value Is String AndAlso CStr(value) = "" AndAlso orders.Columns(column.ColumnName).DataType IsNot GetType(String) Then Continue For
                    order(column.ColumnName) = value
                Next
                orders.Rows.Add(order)
            Next
            Return SaveUTFFoTrn(orders, OrderIDText)
        End Function

    End Class

End Namespace
