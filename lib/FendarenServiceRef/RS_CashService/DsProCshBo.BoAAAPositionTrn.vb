' Stand-in for the BoAAAPositionTrn table of the typed dataset DsProCshBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProCshBo

        Public Class BoAAAPositionTrnDataTable
            Inherits FendarenDataTable(Of BoAAAPositionTrnRow)

            Public Sub New()
                ' Eighteen name/type pairs follow the table name, but only the first ten, ParcelID
                ' through TradeDate, get typed properties on BoAAAPositionTrnRow. ExchgRateSF
                ' (declared String here), Remarks, TranBuyCapital, TranPrice, WSPrice, WSProfit,
                ' WSSettledValue and qEventTrxID are reached only by name through the row's
                ' indexer.
                MyBase.New("BoAAAPositionTrn", "ParcelID", GetType(String), "PayDate", GetType(DateTime), "qBankAccNo", GetType(String), "qCPCode", GetType(String), "qEvtDeclareID", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "SCNetProceed", GetType(Decimal), "SettCurrency", GetType(String), "TradeDate", GetType(DateTime), "ExchgRateSF", GetType(String), "Remarks", GetType(String), "TranBuyCapital", GetType(Decimal), "TranPrice", GetType(Decimal), "WSPrice", GetType(Decimal), "WSProfit", GetType(Decimal), "WSSettledValue", GetType(Decimal), "qEventTrxID", GetType(String))
            End Sub

            ''' <summary>
            ''' Yields a detached row shaped by the eighteen columns. This table has no Add helper,
            ''' so callers attach the row with Rows.Add themselves.
            ''' </summary>
            Public Function NewBoAAAPositionTrnRow() As BoAAAPositionTrnRow
                Return CType(NewRow(), BoAAAPositionTrnRow)
            End Function
        End Class

        Public Class BoAAAPositionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The constructor is Friend, and DataRowBuilder cannot be constructed publicly, so
            ''' rows are obtained from the table rather than created with New by callers.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ParcelID As String
                Get
                    Return GetValue(Of String)("ParcelID")
                End Get
                Set(ByVal value As String)
                    Me("ParcelID") = value
                End Set
            End Property

            ''' <summary>
            ''' PayDate and TradeDate are declared DateTime in the constructor and Date here. These
            ''' are the same type in VB, so the getter and setter perform no conversion.
            ''' </summary>
            Public Property PayDate As Date
                Get
                    Return GetValue(Of Date)("PayDate")
                End Get
                Set(ByVal value As Date)
                    Me("PayDate") = value
                End Set
            End Property

            Public Property qBankAccNo As String
                Get
                    Return GetValue(Of String)("qBankAccNo")
                End Get
                Set(ByVal value As String)
                    Me("qBankAccNo") = value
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

            Public Property qEvtDeclareID As String
                Get
                    Return GetValue(Of String)("qEvtDeclareID")
                End Get
                Set(ByVal value As String)
                    Me("qEvtDeclareID") = value
                End Set
            End Property

            ''' <summary>
            ''' qFundCode has the same column name and String type in every DsProCshBo table that
            ''' declares it, so a value read here can be written to those tables' qFundCode
            ''' unchanged.
            ''' </summary>
            Public Property qFundCode As String
                Get
                    Return GetValue(Of String)("qFundCode")
                End Get
                Set(ByVal value As String)
                    Me("qFundCode") = value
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
            ''' SCNetProceed is Decimal both in the constructor pair and in this property, because
            ''' the getter asks GetValue for exactly that type.
            ''' </summary>
            Public Property SCNetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("SCNetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("SCNetProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' SettCurrency is free text. The setter stores whatever string it is given, without
            ''' checking it against any list of currencies.
            ''' </summary>
            Public Property SettCurrency As String
                Get
                    Return GetValue(Of String)("SettCurrency")
                End Get
                Set(ByVal value As String)
                    Me("SettCurrency") = value
                End Set
            End Property

            Public Property TradeDate As Date
                Get
                    Return GetValue(Of Date)("TradeDate")
                End Get
                Set(ByVal value As Date)
                    Me("TradeDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
