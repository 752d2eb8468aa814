' Stand-in for the aaAAAPriceSdf table of the typed dataset dsSDFRateRef (RS_SDFRateRef service reference).
Namespace RS_SDFRateRef
    Partial Public Class dsSDFRateRef

        ''' <summary>
        ''' The table is keyed on three columns, so a row can be looked up directly by price date,
        ''' stock code and source through the find method below.
        ''' </summary>
        Public Class aaAAAPriceSdfDataTable
            Inherits FendarenDataTable(Of aaAAAPriceSdfRow)

            Public Sub New()
                ' Del, Sequence and Source are Int32, Price is Decimal, KeyInDate and PriceDate
                ' are DateTime, and KeyInBy, qStockCode and YTM are String.
                MyBase.New("aaAAAPriceSdf", "Del", GetType(Int32), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "Price", GetType(Decimal), "PriceDate", GetType(DateTime), "qStockCode", GetType(String), "Sequence", GetType(Int32), "Source", GetType(Int32), "YTM", GetType(String))
                ' The key order PriceDate, qStockCode, Source differs from the column order and is
                ' the order FindRow receives its values in. Reordering the key without changing
                ' the find method would match values to the wrong key columns.
                SetPrimaryKey("PriceDate", "qStockCode", "Source")
            End Sub

            Public Function NewaaAAAPriceSdfRow() As aaAAAPriceSdfRow
                Return CType(NewRow(), aaAAAPriceSdfRow)
            End Function

            Public Function FindByPriceDateqStockCodeSource(ByVal PriceDate As Date, ByVal qStockCode As String, ByVal Source As Integer) As aaAAAPriceSdfRow
                ' Passes values in key order. For example, a date, the stock code "ABC" and source
                ' 2 become FindRow(date, "ABC", 2), which match PriceDate, qStockCode and Source
                ' by position.
                Return FindRow(PriceDate, qStockCode, Source)
            End Function
        End Class

        Public Class aaAAAPriceSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property Del As Integer
                Get
                    ' Del is declared Int32, and Integer is the same type, so this read needs no
                    ' conversion.
                    Return GetValue(Of Integer)("Del")
                End Get
                Set(ByVal value As Integer)
                    Me("Del") = value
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

            Public Property Price As Decimal
                Get
                    ' Price is Decimal, unlike the Double rates of the currency rate table, so the
                    ' read keeps exact decimal digits.
                    Return GetValue(Of Decimal)("Price")
                End Get
                Set(ByVal value As Decimal)
                    Me("Price") = value
                End Set
            End Property

            Public Property PriceDate As Date
                Get
                    Return GetValue(Of Date)("PriceDate")
                End Get
                Set(ByVal value As Date)
                    ' PriceDate is part of the primary key, so changing it on a row changes the
                    ' values FindByPriceDateqStockCodeSource must be given to reach that row.
                    Me("PriceDate") = value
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

            Public Property Sequence As Integer
                Get
                    Return GetValue(Of Integer)("Sequence")
                End Get
                Set(ByVal value As Integer)
                    Me("Sequence") = value
                End Set
            End Property

            Public Property Source As Integer
                Get
                    Return GetValue(Of Integer)("Source")
                End Get
                Set(ByVal value As Integer)
                    Me("Source") = value
                End Set
            End Property

            Public Property YTM As String
                Get
                    ' YTM is stored as String, not as a number, so callers must parse it before
                    ' doing arithmetic.
                    Return GetValue(Of String)("YTM")
                End Get
                Set(ByVal value As String)
                    Me("YTM") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
