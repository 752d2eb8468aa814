' Stand-in for the sp_RptUPricingTrnSelectByDate table of the typed dataset DsProGenUp (RS_UnitPricing service reference).
Namespace RS_UnitPricing
    Partial Public Class DsProGenUp

        ''' <summary>
        ''' Ten-column report table returned by GetUnitPricingtrnByDateNFile, which selects by
        ''' ValDate and a FileType string.
        ''' </summary>
        Public Class sp_RptUPricingTrnSelectByDateDataTable
            Inherits FendarenDataTable(Of sp_RptUPricingTrnSelectByDateRow)

            Public Sub New()
                ' Column order and types: qFundCode String, qValDate DateTime, FundPrefixMap
                ' String, ForeignFlag Int32, UPMethod Int32, UnitsCreated Decimal, ValPrice
                ' Decimal, BuyPrice Decimal, SellPrice Decimal, KeyInDate DateTime. Adding a
                ' column means adding a name and type pair here and a property using the same name
                ' below.
                MyBase.New("sp_RptUPricingTrnSelectByDate", "qFundCode", GetType(String), "qValDate", GetType(DateTime), "FundPrefixMap", GetType(String), "ForeignFlag", GetType(Int32), "UPMethod", GetType(Int32), "UnitsCreated", GetType(Decimal), "ValPrice", GetType(Decimal), "BuyPrice", GetType(Decimal), "SellPrice", GetType(Decimal), "KeyInDate", GetType(DateTime))
            End Sub

            Public Function Newsp_RptUPricingTrnSelectByDateRow() As sp_RptUPricingTrnSelectByDateRow
                ' Casts the base NewRow result; this requires the base table to build this row
                ' class, and the row stays detached until added to Rows.
                Return CType(NewRow(), sp_RptUPricingTrnSelectByDateRow)
            End Function
        End Class

        Public Class sp_RptUPricingTrnSelectByDateRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                ' Friend constructor taking DataRowBuilder, so only the table can create rows.
                MyBase.New(builder)
            End Sub

            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
                End Set
            End Property

            Public Property qValDate As Date
                Get
                    Return GetValue(Of Date)("qValDate")
                End Get
                Set(ByVal value As Date)
                    Me("qValDate") = value
                End Set
            End Property

            Public Property FundPrefixMap As String
                Get
                    ' Reads FundPrefixMap by name; a spelling mismatch with the constructor throws
                    ' at run time, not at compile time.
                    Return GetValue(Of String)("FundPrefixMap")
                End Get
                Set(ByVal value As String)
                    Me("FundPrefixMap") = value
                End Set
            End Property

            Public Property ForeignFlag As Integer
                Get
                    ' ForeignFlag is an Int32 column here, while the contract's Foreign filter
                    ' parameters are Strings.
                    Return GetValue(Of Integer)("ForeignFlag")
                End Get
                Set(ByVal value As Integer)
                    Me("ForeignFlag") = value
                End Set
            End Property

            Public Property UPMethod As Integer
                Get
                    ' UPMethod is Int32; GetMultiClassUnitPricingTrn's FromMethod and ToMethod are
                    ' also Integers.
                    Return GetValue(Of Integer)("UPMethod")
                End Get
                Set(ByVal value As Integer)
                    Me("UPMethod") = value
                End Set
            End Property

            Public Property UnitsCreated As Decimal
                Get
                    ' UnitsCreated is Decimal, the same numeric type as the price columns of this
                    ' row.
                    Return GetValue(Of Decimal)("UnitsCreated")
                End Get
                Set(ByVal value As Decimal)
                    Me("UnitsCreated") = value
                End Set
            End Property

            Public Property ValPrice As Decimal
                Get
                    ' ValPrice is a separate column from BuyPrice and SellPrice, each read by its
                    ' own literal key.
                    Return GetValue(Of Decimal)("ValPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("ValPrice") = value
                End Set
            End Property

            Public Property BuyPrice As Decimal
                Get
                    Return GetValue(Of Decimal)("BuyPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("BuyPrice") = value
                End Set
            End Property

            Public Property SellPrice As Decimal
                Get
                    ' SellPrice, like BuyPrice, is Decimal in this table.
                    Return GetValue(Of Decimal)("SellPrice")
                End Get
                Set(ByVal value As Decimal)
                    Me("SellPrice") = value
                End Set
            End Property

            Public Property KeyInDate As Date
                Get
                    ' KeyInDate is a second DateTime column, independent of qValDate.
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
