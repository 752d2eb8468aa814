' Stand-in for the aaAAACurrencyRateSdf table of the typed dataset dsSDFRateRef (RS_SDFRateRef service reference).
Namespace RS_SDFRateRef
    Partial Public Class dsSDFRateRef

        ''' <summary>
        ''' All nine columns have a typed property on the row. Rates here are Double, while the
        ''' price and benchmark rate columns in this dataset use Decimal.
        ''' </summary>
        Public Class aaAAACurrencyRateSdfDataTable
            Inherits FendarenDataTable(Of aaAAACurrencyRateSdfRow)

            Public Sub New()
                ' BuyRate and SellRate are Double, CalcType and FXSource are Int32, CurrencyDate
                ' and KeyInDate are DateTime, and the rest are String. Each property below reads
                ' with the matching type.
                MyBase.New("aaAAACurrencyRateSdf", "BuyRate", GetType(Double), "CalcType", GetType(Int32), "CurrencyDate", GetType(DateTime), "FXSource", GetType(Int32), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qCommodityCurrID", GetType(String), "qPriceCurrID", GetType(String), "SellRate", GetType(Double))
            End Sub

            Public Function NewaaAAACurrencyRateSdfRow() As aaAAACurrencyRateSdfRow
                ' Use this factory rather than the Friend constructor. The cast succeeds only when
                ' the base table creates aaAAACurrencyRateSdfRow instances.
                Return CType(NewRow(), aaAAACurrencyRateSdfRow)
            End Function
        End Class

        Public Class aaAAACurrencyRateSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property BuyRate As Double
                Get
                    ' Reads the column as Double. If the column's type in the constructor changes
                    ' but this type argument does not, the read breaks at run time.
                    Return GetValue(Of Double)("BuyRate")
                End Get
                Set(ByVal value As Double)
                    ' The value is stored by column name, so renaming a column means changing both
                    ' accessors and the constructor string together.
                    Me("BuyRate") = value
                End Set
            End Property

            Public Property CalcType As Integer
                Get
                    ' Integer is the Visual Basic alias for Int32, the type the constructor gives
                    ' CalcType.
                    Return GetValue(Of Integer)("CalcType")
                End Get
                Set(ByVal value As Integer)
                    Me("CalcType") = value
                End Set
            End Property

            Public Property CurrencyDate As Date
                Get
                    Return GetValue(Of Date)("CurrencyDate")
                End Get
                Set(ByVal value As Date)
                    Me("CurrencyDate") = value
                End Set
            End Property

            Public Property FXSource As Integer
                Get
                    Return GetValue(Of Integer)("FXSource")
                End Get
                Set(ByVal value As Integer)
                    Me("FXSource") = value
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
            ''' qCommodityCurrID and qPriceCurrID are separate String columns. This table declares
            ''' no primary key over them, so there is no FindBy method for a currency pair and date.
            ''' </summary>
            Public Property qCommodityCurrID As String
                Get
                    Return GetValue(Of String)("qCommodityCurrID")
                End Get
                Set(ByVal value As String)
                    Me("qCommodityCurrID") = value
                End Set
            End Property

            Public Property qPriceCurrID As String
                Get
                    Return GetValue(Of String)("qPriceCurrID")
                End Get
                Set(ByVal value As String)
                    Me("qPriceCurrID") = value
                End Set
            End Property

            Public Property SellRate As Double
                Get
                    ' SellRate is read as Double like BuyRate, so values keep binary
                    ' floating-point precision rather than exact decimal digits.
                    Return GetValue(Of Double)("SellRate")
                End Get
                Set(ByVal value As Double)
                    Me("SellRate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
