' Stand-in for the aaDerEventMngtSdf table of the typed dataset dsSDFDer (RS_SDFDer service reference).
Namespace RS_SDFDer
    Partial Public Class dsSDFDer

        Public Class aaDerEventMngtSdfDataTable
            Inherits FendarenDataTable(Of aaDerEventMngtSdfRow)

            Public Sub New()
                ' Eighteen name/type pairs. TradingDays is the only Int32 column, each Fl price
                ' and its Perc partner are Decimal, and no primary key is set even though qEventID
                ' is present.
                MyBase.New("aaDerEventMngtSdf", "EndDate", GetType(DateTime), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qEventID", GetType(String), "qStockCode", GetType(String), "qUnderlyingCode", GetType(String), "PeriodNo", GetType(String), "StartDate", GetType(DateTime), "SettlementDate", GetType(DateTime), "TradingDays", GetType(Int32), "FlStrikePricePerc", GetType(Decimal), "FlStrikePrice", GetType(Decimal), "FlKOPricePerc", GetType(Decimal), "FlKOPrice", GetType(Decimal), "FlCallStrikePricePerc", GetType(Decimal), "FlCallStrikePrice", GetType(Decimal), "FlKIPricePerc", GetType(Decimal), "FlKIPrice", GetType(Decimal))
            End Sub

            Public Function NewaaDerEventMngtSdfRow() As aaDerEventMngtSdfRow
                Return CType(NewRow(), aaDerEventMngtSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Typed properties cover only the first six columns. PeriodNo, StartDate, SettlementDate,
        ''' TradingDays and the Fl price columns are reached by name.
        ''' </summary>
        Public Class aaDerEventMngtSdfRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' EndDate has a typed property but StartDate does not, so a period's start is read
            ''' through the column name.
            ''' </summary>
            Public Property EndDate As Date
                Get
                    Return GetValue(Of Date)("EndDate")
                End Get
                Set(ByVal value As Date)
                    Me("EndDate") = value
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
            ''' qEventID is a String column that is not declared as a key, so nothing here keeps it
            ''' unique across rows.
            ''' </summary>
            Public Property qEventID As String
                Get
                    Return GetValue(Of String)("qEventID")
                End Get
                Set(ByVal value As String)
                    Me("qEventID") = value
                End Set
            End Property

            ''' <summary>
            ''' qStockCode and qUnderlyingCode are the same pair that keys
            ''' aaDerUnderlyingSdfDataTable, so an event row can be matched to its underlying with
            ''' FindByqStockCodeqUnderlyingCode.
            ''' </summary>
            Public Property qStockCode As String
                Get
                    Return GetValue(Of String)("qStockCode")
                End Get
                Set(ByVal value As String)
                    Me("qStockCode") = value
                End Set
            End Property

            ''' <summary>
            ''' Stored as text, so compare it as a String. Integer codes used for the service lookup
            ''' have to be converted before they are matched against this column.
            ''' </summary>
            Public Property qUnderlyingCode As String
                Get
                    Return GetValue(Of String)("qUnderlyingCode")
                End Get
                Set(ByVal value As String)
                    Me("qUnderlyingCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
