' Stand-in for the _Limit_PriceLimitSdf table of the typed dataset dsSDFCompliance (RS_SDFCompliance service reference).
Namespace RS_SDFCompliance
    Partial Public Class dsSDFCompliance

        ''' <summary>
        ''' Typed table of six columns: a String stock code, two Decimal price bounds, a Boolean, a
        ''' DateTime and a String.
        ''' </summary>
        Public Class _Limit_PriceLimitSdfDataTable
            Inherits FendarenDataTable(Of _Limit_PriceLimitSdfRow)

            Public Sub New()
                ' Each column name in these pairs is the same string a row property uses, so
                ' renaming a column means changing both places.
                MyBase.New("_Limit_PriceLimitSdf", "qStockCode", GetType(String), "MAX_Price", GetType(Decimal), "MIN_Price", GetType(Decimal), "ActiveFlag", GetType(Boolean), "KeyInDate", GetType(DateTime), "KeyInBy", GetType(String))
            End Sub

            ''' <summary>
            ''' Casts NewRow's result to the typed row. The row stays outside the table until it is
            ''' added to Rows.
            ''' </summary>
            Public Function New_Limit_PriceLimitSdfRow() As _Limit_PriceLimitSdfRow
                Return CType(NewRow(), _Limit_PriceLimitSdfRow)
            End Function
        End Class

        Public Class _Limit_PriceLimitSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Only code in this assembly can call this constructor, and it needs the
            ''' DataRowBuilder that the table passes when it builds rows.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ActiveFlag As Boolean
                Get
                    Return GetValue(Of Boolean)("ActiveFlag")
                End Get
                Set(ByVal value As Boolean)
                    Me("ActiveFlag") = value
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
            ''' MAX_Price and MIN_Price are set independently. No check here stops a row with
            ''' MIN_Price 12.5 and MAX_Price 10 from being stored.
            ''' </summary>
            Public Property MAX_Price As Decimal
                Get
                    Return GetValue(Of Decimal)("MAX_Price")
                End Get
                Set(ByVal value As Decimal)
                    Me("MAX_Price") = value
                End Set
            End Property

            Public Property MIN_Price As Decimal
                Get
                    Return GetValue(Of Decimal)("MIN_Price")
                End Get
                Set(ByVal value As Decimal)
                    Me("MIN_Price") = value
                End Set
            End Property

            ''' <summary>
            ''' The String setter passes the value straight to the row indexer with no trimming or
            ''' case change, so a code is kept exactly as given, spaces and case included.
            ''' </summary>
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
