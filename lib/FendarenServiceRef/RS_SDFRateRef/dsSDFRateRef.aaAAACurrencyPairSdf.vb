' Stand-in for the aaAAACurrencyPairSdf table of the typed dataset dsSDFRateRef (RS_SDFRateRef service reference).
Namespace RS_SDFRateRef
    Partial Public Class dsSDFRateRef

        ''' <summary>
        ''' All four columns have a matching typed property on the row class, so callers never need
        ''' the name indexer for this table.
        ''' </summary>
        Public Class aaAAACurrencyPairSdfDataTable
            Inherits FendarenDataTable(Of aaAAACurrencyPairSdfRow)

            Public Sub New()
                ' Name and type alternate after the table name. KeyInDate is the only DateTime
                ' column. No primary key is set, so the table has no find-by-key method.
                MyBase.New("aaAAACurrencyPairSdf", "CurrencyName", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qCurrencyPair", GetType(String))
            End Sub

            Public Function NewaaAAACurrencyPairSdfRow() As aaAAACurrencyPairSdfRow
                ' Callers get rows here rather than through the Friend constructor. The cast
                ' depends on the base table creating this row class.
                Return CType(NewRow(), aaAAACurrencyPairSdfRow)
            End Function
        End Class

        Public Class aaAAACurrencyPairSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend keeps construction inside this assembly. The DataRowBuilder comes from the
            ''' table when it makes a new row.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property CurrencyName As String
                Get
                    Return GetValue(Of String)("CurrencyName")
                End Get
                Set(ByVal value As String)
                    Me("CurrencyName") = value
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
                    ' Date is the Visual Basic name for DateTime, the type the constructor gives
                    ' this column, so the GetValue type argument agrees with the stored value.
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property

            Public Property qCurrencyPair As String
                Get
                    Return GetValue(Of String)("qCurrencyPair")
                End Get
                Set(ByVal value As String)
                    Me("qCurrencyPair") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
