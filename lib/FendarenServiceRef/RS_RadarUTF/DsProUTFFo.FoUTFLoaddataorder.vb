' Stand-in for the FoUTFLoaddataorder table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        Public Class FoUTFLoaddataorderDataTable
            Inherits FendarenDataTable(Of FoUTFLoaddataorderRow)

            Public Sub New()
                ' Ten name/type pairs follow the table name, and NetInvAmt and TranUnit are
                ' Decimal here, whereas FoUTFPositionTrn stores NetInvAmt as Double. The row class
                ' declares no typed properties, so all ten columns are read and written by name.
                MyBase.New("FoUTFLoaddataorder", "CPName", GetType(String), "FundName", GetType(String), "NetInvAmt", GetType(Decimal), "StockName", GetType(String), "TranUnit", GetType(Decimal), "TrnDesc", GetType(String), "qCPCode", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function NewFoUTFLoaddataorderRow() As FoUTFLoaddataorderRow
                ' The cast throws InvalidCastException if the base NewRow returns another row
                ' class.
                Return CType(NewRow(), FoUTFLoaddataorderRow)
            End Function
        End Class

        Public Class FoUTFLoaddataorderRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
