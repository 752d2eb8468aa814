' Stand-in for the FoEqtPositionTrn table of the typed dataset DsProEqtFo (RS_OmgeoAdapter service reference).
Namespace RS_OmgeoAdapter
    Partial Public Class DsProEqtFo

        ''' <summary>
        ''' The table type GetEquityTrades returns. Its constructor passes the table name and then
        ''' column name/type pairs to FendarenDataTable.
        ''' </summary>
        Public Class FoEqtPositionTrnDataTable
            Inherits FendarenDataTable(Of FoEqtPositionTrnRow)

            Public Sub New()
                ' Eighteen columns. The fee columns are Decimal except StampDuty and GSTRevCharge,
                ' which are Double, so reading those two as Decimal needs a conversion. TradeDate
                ' and SettleDate are DateTime.
                MyBase.New("FoEqtPositionTrn", "qFundCode", GetType(String), "qStockCode", GetType(String), "OmgeoFlag", GetType(String), "OrderGrpID", GetType(String), "qOrderID", GetType(String), "TradeDate", GetType(DateTime), "AlloQty", GetType(Decimal), "AlloPrice", GetType(Decimal), "ExchgRateSF", GetType(Decimal), "BrokerageFee", GetType(Decimal), "ClearingFee", GetType(Decimal), "StampDuty", GetType(Double), "OtherFee", GetType(Decimal), "VAT", GetType(Decimal), "GSTRevCharge", GetType(Double), "qCPCode", GetType(String), "SettCurrency", GetType(String), "SettleDate", GetType(DateTime))
            End Sub

            ''' <summary>
            ''' The row is detached until added through Rows.Add. CType throws if NewRow produces
            ''' another row class.
            ''' </summary>
            Public Function NewFoEqtPositionTrnRow() As FoEqtPositionTrnRow
                Return CType(NewRow(), FoEqtPositionTrnRow)
            End Function
        End Class

        Public Class FoEqtPositionTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Typed properties exist for qFundCode, qStockCode and OmgeoFlag. The other columns,
            ''' such as AlloQty or SettleDate, are reached through the string indexer, for example
            ''' Me("AlloQty").
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            ''' <summary>
            ''' The column has the same name as the OmgeoFlag argument of GetEquityTrades and
            ''' GetBondTrades.
            ''' </summary>
            Public Property OmgeoFlag As String
                Get
                    Return GetValue(Of String)("OmgeoFlag")
                End Get
                Set(ByVal value As String)
                    Me("OmgeoFlag") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
