' Stand-in for the aaAAACDSBrokerSdf table of the typed dataset dsSDFEquity (RS_SDFEquity service reference).
Namespace RS_SDFEquity
    Partial Public Class dsSDFEquity

        ''' <summary>
        ''' Typed table for aaAAACDSBrokerSdf, returned by GetCDSBrokerByCDSCPFund and sent by
        ''' UpdateCDSBroker, so its layout is part of those service messages.
        ''' </summary>
        Public Class aaAAACDSBrokerSdfDataTable
            Inherits FendarenDataTable(Of aaAAACDSBrokerSdfRow)

            Public Sub New()
                ' KeyInDate is the only DateTime column and the other four are String. Each name
                ' must match the literal in the row property that reads and writes it.
                MyBase.New("aaAAACDSBrokerSdf", "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qCDSAcc", GetType(String), "qCPCode", GetType(String), "qFundCode", GetType(String))
            End Sub

            ''' <summary>
            ''' CType fails with InvalidCastException unless the base builds aaAAACDSBrokerSdfRow,
            ''' so the table and row classes must stay paired.
            ''' </summary>
            Public Function NewaaAAACDSBrokerSdfRow() As aaAAACDSBrokerSdfRow
                Return CType(NewRow(), aaAAACDSBrokerSdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property reads with GetValue(Of T) and writes through the indexer, using one
        ''' column-name literal for both.
        ''' </summary>
        Public Class aaAAACDSBrokerSdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend and takes a DataRowBuilder, so rows come from the table's
            ''' factory.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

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

            Public Property qCDSAcc As String
                Get
                    Return GetValue(Of String)("qCDSAcc")
                End Get
                Set(ByVal value As String)
                    Me("qCDSAcc") = value
                End Set
            End Property

            Public Property qCPCode As String
                Get
                    Return GetValue(Of String)("qCPCode")
                End Get
                Set(ByVal value As String)
                    Me("qCPCode") = value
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
        End Class

    End Class
End Namespace
