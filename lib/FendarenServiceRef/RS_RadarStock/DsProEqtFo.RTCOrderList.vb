' Stand-in for the RTCOrderList table of the typed dataset DsProEqtFo (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class DsProEqtFo

        Public Class RTCOrderListDataTable
            Inherits FendarenDataTable(Of RTCOrderListRow)

            Public Sub New()
                ' Five name/type pairs follow the table name: OrderMV and OrderQty as Decimal, and
                ' FundName, TranType and qFundCode as String.
                MyBase.New("RTCOrderList", "FundName", GetType(String), "OrderMV", GetType(Decimal), "OrderQty", GetType(Decimal), "TranType", GetType(String), "qFundCode", GetType(String))
            End Sub

            Public Function NewRTCOrderListRow() As RTCOrderListRow
                Return CType(NewRow(), RTCOrderListRow)
            End Function
        End Class

        ''' <summary>
        ''' The row defines only its constructor, so its five columns are accessed by name.
        ''' </summary>
        Public Class RTCOrderListRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
