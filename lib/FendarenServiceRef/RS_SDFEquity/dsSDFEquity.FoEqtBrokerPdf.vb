' Stand-in for the FoEqtBrokerPdf table of the typed dataset dsSDFEquity (RS_SDFEquity service reference).
Namespace RS_SDFEquity
    Partial Public Class dsSDFEquity

        ''' <summary>
        ''' Typed table for FoEqtBrokerPdf. GetEQTBrokerByCPFundExchange and GetEQTBrokerByFCode
        ''' return it, and UpdateFoEqtBrokerPdf takes it, so its column names and types are part of
        ''' what crosses the service.
        ''' </summary>
        Public Class FoEqtBrokerPdfDataTable
            Inherits FendarenDataTable(Of FoEqtBrokerPdfRow)

            Public Sub New()
                ' The table name comes first, followed by column name and type pairs. KeyInDate is
                ' the only DateTime column and the rest are String. Each name must match the
                ' literal used by the row property of the same name.
                MyBase.New("FoEqtBrokerPdf", "AccNo", GetType(String), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "qCPCode", GetType(String), "qExchgCode", GetType(String), "qFundCode", GetType(String), "VetoValues", GetType(String))
            End Sub

            ''' <summary>
            ''' CType throws InvalidCastException if the base builds a row of any other class, so
            ''' the generic argument and FoEqtBrokerPdfRow must stay paired.
            ''' </summary>
            Public Function NewFoEqtBrokerPdfRow() As FoEqtBrokerPdfRow
                Return CType(NewRow(), FoEqtBrokerPdfRow)
            End Function
        End Class

        ''' <summary>
        ''' Each property reads with GetValue(Of T) and writes through the string indexer, using the
        ''' column name as a literal in both places.
        ''' </summary>
        Public Class FoEqtBrokerPdfRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend and takes a DataRowBuilder, so rows come from the table's
            ''' factory, not from outside callers.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AccNo As String
                Get
                    Return GetValue(Of String)("AccNo")
                End Get
                Set(ByVal value As String)
                    Me("AccNo") = value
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
            ''' KeyInDate is Date here and GetType(DateTime) in the table; these are the same type
            ''' in Visual Basic.
            ''' </summary>
            Public Property KeyInDate As Date
                Get
                    Return GetValue(Of Date)("KeyInDate")
                End Get
                Set(ByVal value As Date)
                    Me("KeyInDate") = value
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

            Public Property qExchgCode As String
                Get
                    Return GetValue(Of String)("qExchgCode")
                End Get
                Set(ByVal value As String)
                    Me("qExchgCode") = value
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

            Public Property VetoValues As String
                Get
                    Return GetValue(Of String)("VetoValues")
                End Get
                Set(ByVal value As String)
                    Me("VetoValues") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
