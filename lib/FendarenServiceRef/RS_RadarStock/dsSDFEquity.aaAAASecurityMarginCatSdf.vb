' Stand-in for the aaAAASecurityMarginCatSdf table of the typed dataset dsSDFEquity (RS_RadarStock service reference).
Namespace RS_RadarStock
    Partial Public Class dsSDFEquity

        ''' <summary>
        ''' Typed table whose rows are aaAAASecurityMarginCatSdfRow. The row type given to
        ''' FendarenDataTable is the type that NewaaAAASecurityMarginCatSdfRow casts to.
        ''' </summary>
        Public Class aaAAASecurityMarginCatSdfDataTable
            Inherits FendarenDataTable(Of aaAAASecurityMarginCatSdfRow)

            Public Sub New()
                ' After the table name, the arguments alternate a column name and its GetType,
                ' giving seven pairs. Each name must match the string key its row property uses,
                ' because the row reads and writes cells only by that literal name.
                MyBase.New("aaAAASecurityMarginCatSdf", "Currency", GetType(String), "HistoryDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "Limit", GetType(Decimal), "qStockCode", GetType(String), "StockCategory", GetType(String))
            End Sub

            Public Function NewaaAAASecurityMarginCatSdfRow() As aaAAASecurityMarginCatSdfRow
                ' NewRow comes from the base table. CType throws InvalidCastException if the row
                ' it builds is not an aaAAASecurityMarginCatSdfRow.
                Return CType(NewRow(), aaAAASecurityMarginCatSdfRow)
            End Function
        End Class

        Public Class aaAAASecurityMarginCatSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps direct construction inside this assembly, so other code gets rows
            ''' through NewaaAAASecurityMarginCatSdfRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Currency As String
                Get
                    Return GetValue(Of String)("Currency")
                End Get
                Set(ByVal value As String)
                    Me("Currency") = value
                End Set
            End Property

            ''' <summary>
            ''' Date is a value type, so setting this property to Nothing passes #1/1/0001# to the
            ''' cell rather than an empty value.
            ''' </summary>
            Public Property HistoryDate As Date
                Get
                    Return GetValue(Of Date)("HistoryDate")
                End Get
                Set(ByVal value As Date)
                    Me("HistoryDate") = value
                End Set
            End Property

            Public Property KeyInBy As String
                Get
                    Return GetValue(Of String)("KeyInBy")
                End Get
                Set(ByVal value As String)
                    Me("KeyInBy") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            ''' <summary>
            ''' The Of Decimal in the getter, the property type and the GetType(Decimal) in the
            ''' table constructor must change together, or Limit stops matching its column.
            ''' </summary>
            Public Property Limit As Decimal
                Get
                    Return GetValue(Of Decimal)("Limit")
                End Get
                Set(ByVal value As Decimal)
                    Me("Limit") = value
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

            Public Property StockCategory As String
                Get
                    Return GetValue(Of String)("StockCategory")
                End Get
                Set(ByVal value As String)
                    Me("StockCategory") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
