' Stand-in for the aaAAAExchangeSdf table of the typed dataset dsSDFCommon (RS_SDFCommon service reference).
Namespace RS_SDFCommon
    Partial Public Class dsSDFCommon

        ''' <summary>
        ''' A one-column table: the base constructor gets the table name, then the column name
        ''' LotRounding with its type, Decimal.
        ''' </summary>
        Public Class aaAAAExchangeSdfDataTable
            Inherits FendarenDataTable(Of aaAAAExchangeSdfRow)

            Public Sub New()
                MyBase.New("aaAAAExchangeSdf", "LotRounding", GetType(Decimal))
            End Sub

            Public Function NewaaAAAExchangeSdfRow() As aaAAAExchangeSdfRow
                ' CType succeeds only when NewRow actually builds an aaAAAExchangeSdfRow. If the
                ' table produced any other row type, this line would throw InvalidCastException.
                Return CType(NewRow(), aaAAAExchangeSdfRow)
            End Function
        End Class

        Public Class aaAAAExchangeSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property LotRounding As Decimal
                Get
                    Return GetValue(Of Decimal)("LotRounding")
                End Get
                Set(ByVal value As Decimal)
                    Me("LotRounding") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
