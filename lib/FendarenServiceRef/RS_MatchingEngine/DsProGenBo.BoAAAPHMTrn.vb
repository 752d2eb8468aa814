' Stand-in for the BoAAAPHMTrn table of the typed dataset DsProGenBo (RS_MatchingEngine service reference).
Namespace RS_MatchingEngine
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table for the BoAAAPHMTrn rows: each of its eight columns has a matching property
        ''' on BoAAAPHMTrnRow. The service's UpdatePHMTrn operation takes this table as its
        ''' argument.
        ''' </summary>
        Public Class BoAAAPHMTrnDataTable
            Inherits FendarenDataTable(Of BoAAAPHMTrnRow)

            Public Sub New()
                ' After the table name, the arguments alternate between a column name and a column
                ' type, so their order sets the column order. Each name must match the string that
                ' the row properties pass to GetValue and to the indexer. If it doesn't, DataRow's
                ' string indexer throws ArgumentException when that property is set.
                MyBase.New("BoAAAPHMTrn", "ValueDate", GetType(DateTime), "ExtFundCode", GetType(String), "ExtStockCode", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "ExtUFV", GetType(Decimal), "HoldingDiff", GetType(Decimal), "MatchStatusDesc", GetType(String))
            End Sub

            Public Function NewBoAAAPHMTrnRow() As BoAAAPHMTrnRow
                ' NewRow gives a detached row, which is not in Rows until the caller adds it.
                ' CType throws InvalidCastException if the base table builds a row of any other
                ' class.
                Return CType(NewRow(), BoAAAPHMTrnRow)
            End Function
        End Class

        Public Class BoAAAPHMTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, so code outside this assembly gets rows from the table's
            ''' NewRow path and cannot construct them directly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Every property here uses the same pattern. The getter reads through the base
            ''' GetValue helper, typed to the column type given in the table constructor. The setter
            ''' writes through DataRow's string indexer. Properties are in alphabetical order, and
            ''' that order has no effect on column order.
            ''' </summary>
            Public Property ExtFundCode As String
                Get
                    Return GetValue(Of String)("ExtFundCode")
                End Get
                Set(ByVal value As String)
                    Me("ExtFundCode") = value
                End Set
            End Property

            Public Property ExtStockCode As String
                Get
                    Return GetValue(Of String)("ExtStockCode")
                End Get
                Set(ByVal value As String)
                    Me("ExtStockCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Decimal matches the GetType(Decimal) column. Changing either one alone makes the
            ''' written type and the read type disagree.
            ''' </summary>
            Public Property ExtUFV As Decimal
                Get
                    Return GetValue(Of Decimal)("ExtUFV")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExtUFV") = value
                End Set
            End Property

            Public Property HoldingDiff As Decimal
                Get
                    Return GetValue(Of Decimal)("HoldingDiff")
                End Get
                Set(ByVal value As Decimal)
                    Me("HoldingDiff") = value
                End Set
            End Property

            Public Property MatchStatusDesc As String
                Get
                    Return GetValue(Of String)("MatchStatusDesc")
                End Get
                Set(ByVal value As String)
                    Me("MatchStatusDesc") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is Visual Basic's name for DateTime, so this property fits the DateTime column
            ''' declared first in the constructor.
            ''' </summary>
            Public Property ValueDate As Date
                Get
                    Return GetValue(Of Date)("ValueDate")
                End Get
                Set(ByVal value As Date)
                    Me("ValueDate") = value
                End Set
            End Property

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
        End Class

    End Class
End Namespace
