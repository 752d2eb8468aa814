' Stand-in for the pGetSimDailyStockRtn table of the typed dataset dsProRskPa (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class dsProRskPa

        ''' <summary>
        ''' GetSimDailyStockRtn returns this table; each row pairs one stock's return with an index
        ''' return for a single value date.
        ''' </summary>
        Public Class pGetSimDailyStockRtnDataTable
            Inherits FendarenDataTable(Of pGetSimDailyStockRtnRow)

            Public Sub New()
                ' Both return columns are Decimal, so values keep exact decimal digits. No primary
                ' key is set, so the same stock and date are not constrained to a single row.
                MyBase.New("pGetSimDailyStockRtn", "IndexRtn", GetType(Decimal), "qStockCode", GetType(String), "StockRtn", GetType(Decimal), "ValueDate", GetType(DateTime))
            End Sub

            Public Function NewpGetSimDailyStockRtnRow() As pGetSimDailyStockRtnRow
                ' The new row is detached until it is added to Rows.
                Return CType(NewRow(), pGetSimDailyStockRtnRow)
            End Function
        End Class

        Public Class pGetSimDailyStockRtnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property IndexRtn As Decimal
                Get
                    Return GetValue(Of Decimal)("IndexRtn")
                End Get
                Set(ByVal value As Decimal)
                    Me("IndexRtn") = value
                End Set
            End Property

            ''' <summary>
            ''' The service request passes all stock codes in one string, so this column is what
            ''' tells the caller which code each returned row belongs to.
            ''' </summary>
            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            Public Property StockRtn As Decimal
                Get
                    Return GetValue(Of Decimal)("StockRtn")
                End Get
                Set(ByVal value As Decimal)
                    Me("StockRtn") = value
                End Set
            End Property

            Public Property ValueDate As Date
                Get
                    Return GetValue(Of Date)("ValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValueDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
