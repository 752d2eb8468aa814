' Stand-in for the BoUTFUnitPricesTrn table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Typed table for BoUTFUnitPricesTrnRow rows. Its constructor declares more columns than
        ''' the row class has properties.
        ''' </summary>
        Public Class BoUTFUnitPricesTrnDataTable
            Inherits FendarenDataTable(Of BoUTFUnitPricesTrnRow)

            Public Sub New()
                ' There are seventeen name/type pairs. The first ten match the row properties
                ' below. The seven Last columns have no typed property, so they are reached only
                ' by column name.
                MyBase.New("BoUTFUnitPricesTrn", "BuyPrice", GetType(Double), "GrossPerfFeePrice", GetType(Double), "HWM", GetType(Double), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qStockCode", GetType(String), "RedeemPrice", GetType(Double), "ValueDate", GetType(DateTime), "ValuePrice", GetType(Double), "ValuePrice12D", GetType(Double), "LastBuyPrice", GetType(Decimal), "LastGrossPerfFeePrice", GetType(Decimal), "LastHWM", GetType(String), "LastRedeemPrice", GetType(Decimal), "LastValueDate", GetType(DateTime), "LastValuePrice", GetType(Decimal), "LastValuePrice12D", GetType(String))
            End Sub

            Public Function NewBoUTFUnitPricesTrnRow() As BoUTFUnitPricesTrnRow
                ' CType throws InvalidCastException if the base NewRow hands back a row of another
                ' class.
                Return CType(NewRow(), BoUTFUnitPricesTrnRow)
            End Function
        End Class

        Public Class BoUTFUnitPricesTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend restricts direct construction to this assembly, so other code uses
            ''' NewBoUTFUnitPricesTrnRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The price columns of this row are Double, which is binary floating point: 0.1 + 0.2
            ''' reads back as 0.30000000000000004. The table's LastBuyPrice, LastRedeemPrice and
            ''' LastValuePrice columns are Decimal, where the same sum is exactly 0.3.
            ''' </summary>
            Public Property BuyPrice As Double
                Get
                    Return GetValue(Of Double)("BuyPrice")
                End Get
                Set(ByVal value As Double)
                    Me("BuyPrice") = value
                End Set
            End Property

            Public Property GrossPerfFeePrice As Double
                Get
                    Return GetValue(Of Double)("GrossPerfFeePrice")
                End Get
                Set(ByVal value As Double)
                    Me("GrossPerfFeePrice") = value
                End Set
            End Property

            ''' <summary>
            ''' HWM is Double while the table's LastHWM column is String, so copying a value between
            ''' them needs an explicit conversion, and converting text that is not a number fails.
            ''' </summary>
            Public Property HWM As Double
                Get
                    Return GetValue(Of Double)("HWM")
                End Get
                Set(ByVal value As Double)
                    Me("HWM") = value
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

            ''' <summary>
            ''' Nothing assigned here arrives as #1/1/0001#, since Date is a value type.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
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
            ''' In Visual Basic, combining a Double such as RedeemPrice with a Decimal such as
            ''' LastRedeemPrice yields a Double: 1.5 + 2.25D gives the Double 3.75.
            ''' </summary>
            Public Property RedeemPrice As Double
                Get
                    Return GetValue(Of Double)("RedeemPrice")
                End Get
                Set(ByVal value As Double)
                    Me("RedeemPrice") = value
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

            Public Property ValuePrice As Double
                Get
                    Return GetValue(Of Double)("ValuePrice")
                End Get
                Set(ByVal value As Double)
                    Me("ValuePrice") = value
                End Set
            End Property

            ''' <summary>
            ''' ValuePrice12D is Double but the table's LastValuePrice12D is String, so moving a
            ''' value between the two always goes through a text conversion.
            ''' </summary>
            Public Property ValuePrice12D As Double
                Get
                    Return GetValue(Of Double)("ValuePrice12D")
                End Get
                Set(ByVal value As Double)
                    Me("ValuePrice12D") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
