' Stand-in for the spGetPortHoldingMatch table of the typed dataset DsProGenBo (RS_MatchingEngine service reference).
Namespace RS_MatchingEngine
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' GetPortHoldingMatchByCP returns this table. It declares ten columns, but the row class
        ''' types only MatchStatus, so the other nine are reached by name through the row's indexer.
        ''' </summary>
        Public Class spGetPortHoldingMatchDataTable
            Inherits FendarenDataTable(Of spGetPortHoldingMatchRow)

            Public Sub New()
                ' ExtUFV, DiffCheck and AdjUFV are Decimal and the rest are String. The order of
                ' the name/type pairs is the column order.
                MyBase.New("spGetPortHoldingMatch", "MatchStatus", GetType(String), "ExtFundCode", GetType(String), "ExtStockCode", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "ExtUFV", GetType(Decimal), "DiffCheck", GetType(Decimal), "AdjUFV", GetType(Decimal), "StockName", GetType(String), "qProductType", GetType(String))
            End Sub

            Public Function NewspGetPortHoldingMatchRow() As spGetPortHoldingMatchRow
                Return CType(NewRow(), spGetPortHoldingMatchRow)
            End Function
        End Class

        Public Class spGetPortHoldingMatchRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The getter reads through GetValue and the setter through the string indexer, so the
            ''' literal "MatchStatus" must match the constructor's column name.
            ''' </summary>
            Public Property MatchStatus As String
                Get
                    Return GetValue(Of String)("MatchStatus")
                End Get
                Set(ByVal value As String)
                    Me("MatchStatus") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
