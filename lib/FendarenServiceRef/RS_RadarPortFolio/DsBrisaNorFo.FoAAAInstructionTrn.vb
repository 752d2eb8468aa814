' Stand-in for the FoAAAInstructionTrn table of the typed dataset DsBrisaNorFo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsBrisaNorFo

        ''' <summary>
        ''' Typed table whose row class is fixed by the generic argument, so NewRow and the typed
        ''' helper below hand out FoAAAInstructionTrnRow objects.
        ''' </summary>
        Public Class FoAAAInstructionTrnDataTable
            Inherits FendarenDataTable(Of FoAAAInstructionTrnRow)

            Public Sub New()
                ' Fourteen name/type pairs follow the table name, and each is matched by one
                ' property in the row class. Unit is the only Double. The rates and yield are
                ' Decimal, and TradeDate is DateTime.
                MyBase.New("FoAAAInstructionTrn", "DCI_AltCurrency", GetType(String), "DCI_BaseCurrency", GetType(String), "DCI_CurrencyPair", GetType(String), "DCI_SpotRate", GetType(Decimal), "DCI_StrikeRate", GetType(Decimal), "DCI_Tenor", GetType(String), "DCI_Yield", GetType(Decimal), "qCPCode", GetType(String), "qFundCode", GetType(String), "qInstructionID", GetType(String), "qRepresentativeID", GetType(String), "Status", GetType(String), "TradeDate", GetType(DateTime), "Unit", GetType(Double))
            End Sub

            Public Function NewFoAAAInstructionTrnRow() As FoAAAInstructionTrnRow
                ' CType throws InvalidCastException if the base produces a row of another class.
                ' The returned row still has to be added to Rows.
                Return CType(NewRow(), FoAAAInstructionTrnRow)
            End Function
        End Class

        Public Class FoAAAInstructionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend and takes a DataRowBuilder, so rows come from
            ''' NewFoAAAInstructionTrnRow rather than from New outside this assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property reads through GetValue(Of T) and writes through the row's string
            ''' indexer, using the column name as declared in the constructor. Changing one of these
            ''' strings without the constructor breaks that property.
            ''' </summary>
            Public Property DCI_AltCurrency As String
                Get
                    Return GetValue(Of String)("DCI_AltCurrency")
                End Get
                Set(ByVal value As String)
                    Me("DCI_AltCurrency") = value
                End Set
            End Property

            Public Property DCI_BaseCurrency As String
                Get
                    Return GetValue(Of String)("DCI_BaseCurrency")
                End Get
                Set(ByVal value As String)
                    Me("DCI_BaseCurrency") = value
                End Set
            End Property

            Public Property DCI_CurrencyPair As String
                Get
                    Return GetValue(Of String)("DCI_CurrencyPair")
                End Get
                Set(ByVal value As String)
                    Me("DCI_CurrencyPair") = value
                End Set
            End Property

            ''' <summary>
            ''' DCI_SpotRate, DCI_StrikeRate and DCI_Yield are Decimal, which keeps decimal
            ''' fractions exact. A rate of 1.2345, for example, is stored as written rather than as
            ''' the nearest binary value.
            ''' </summary>
            Public Property DCI_SpotRate As Decimal
                Get
                    Return GetValue(Of Decimal)("DCI_SpotRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("DCI_SpotRate") = value
                End Set
            End Property

            Public Property DCI_StrikeRate As Decimal
                Get
                    Return GetValue(Of Decimal)("DCI_StrikeRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("DCI_StrikeRate") = value
                End Set
            End Property

            Public Property DCI_Tenor As String
                Get
                    Return GetValue(Of String)("DCI_Tenor")
                End Get
                Set(ByVal value As String)
                    Me("DCI_Tenor") = value
                End Set
            End Property

            Public Property DCI_Yield As Decimal
                Get
                    Return GetValue(Of Decimal)("DCI_Yield")
                End Get
                Set(ByVal value As Decimal)
                    Me("DCI_Yield") = value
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

            Public Property qInstructionID As String
                Get
                    Return GetValue(Of String)("qInstructionID")
                End Get
                Set(ByVal value As String)
                    Me("qInstructionID") = value
                End Set
            End Property

            Public Property qRepresentativeID As String
                Get
                    Return GetValue(Of String)("qRepresentativeID")
                End Get
                Set(ByVal value As String)
                    Me("qRepresentativeID") = value
                End Set
            End Property

            Public Property Status As String
                Get
                    Return GetValue(Of String)("Status")
                End Get
                Set(ByVal value As String)
                    Me("Status") = value
                End Set
            End Property

            ''' <summary>
            ''' Date here is System.DateTime, matching GetType(DateTime) in the constructor.
            ''' </summary>
            Public Property TradeDate As Date
                Get
                    Return GetValue(Of Date)("TradeDate")
                End Get
                Set(ByVal value As Date)
                    Me("TradeDate") = value
                End Set
            End Property

            ''' <summary>
            ''' Unit is the one Double column here. A value such as 0.1 is held as the nearest
            ''' binary fraction, so an equality test against a figure worked out in Decimal can
            ''' fail.
            ''' </summary>
            Public Property Unit As Double
                Get
                    Return GetValue(Of Double)("Unit")
                End Get
                Set(ByVal value As Double)
                    Me("Unit") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
