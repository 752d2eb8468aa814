' Stand-in for the FoBndPositionTrn table of the typed dataset dsProBndFo (RS_RadarBond service reference).
Namespace RS_RadarBond
    Partial Public Class dsProBndFo

        ''' <summary>
        ''' AddFoBndTransaction, AddFoBndTransactionWS and several Get calls return this table type.
        ''' BndDTwithLimit also checks for it at run time to send the table through
        ''' BndDTwithLimitOfTrades.
        ''' </summary>
        Public Class FoBndPositionTrnDataTable
            Inherits FendarenDataTable(Of FoBndPositionTrnRow)

            Public Sub New()
                ' Columns are given as name and type pairs after the table name. Only the first
                ' five, qBndTrnID through Uploaded, have typed properties on FoBndPositionTrnRow,
                ' so every other column is reached through the row's string indexer, where a
                ' misspelt name fails only at run time. AccInt is String here, while CrossTrade is
                ' Integer, like the CrossTrade argument of the transaction calls.
                MyBase.New("FoBndPositionTrn", "qBndTrnID", GetType(String), "qFundCode", GetType(String), "qOrderBreachID", GetType(String), "qStockCode", GetType(String), "Uploaded", GetType(String), "AccInt", GetType(String), "AccrualCurrency", GetType(String), "AgentName", GetType(String), "CashAvailable", GetType(String), "Coupon", GetType(Decimal), "DealID2", GetType(String), "DealerKeyInBy", GetType(String), "Desc1", GetType(String), "Desc2", GetType(String), "FaceValue", GetType(Decimal), "InvoiceDate", GetType(DateTime), "KeyInBy", GetType(String), "MaturityDate", GetType(DateTime), "MngRebate", GetType(String), "OPE", GetType(String), "OrderPrice", GetType(Decimal), "OrderQty", GetType(Decimal), "PayCurrency", GetType(String), "PaymentDate", GetType(DateTime), "Price", GetType(Decimal), "Proceed", GetType(Decimal), "SST_GST", GetType(String), "TradeDate", GetType(DateTime), "Yield", GetType(Decimal), "qAgentCode", GetType(String), "qCPCode", GetType(String), "qExpType", GetType(String), "qTrnCode", GetType(String), "BndBuyTrnID", GetType(String), "Cost", GetType(Decimal), "ValueDate", GetType(DateTime), "CrossTrade", GetType(Integer), "qTranMethod", GetType(String), "LCD", GetType(DateTime), "NCD", GetType(DateTime), "ExchgRateSF", GetType(Decimal), "ParID", GetType(String), "WSPrice", GetType(Decimal), "WSYield", GetType(Decimal), "WSProfit", GetType(Decimal), "WSSettledValue", GetType(Decimal), "OtherFees", GetType(Decimal), "qInstructionID", GetType(String), "qInvType", GetType(String), "AutoIncomeWithdrawal", GetType(String), "BookValue", GetType(Decimal), "Remarks", GetType(String), "CPDealerName", GetType(String), "OmgeoFlag", GetType(String))
            End Sub

            Public Function NewFoBndPositionTrnRow() As FoBndPositionTrnRow
                ' The cast succeeds because the base table creates rows of its type argument,
                ' FoBndPositionTrnRow.
                Return CType(NewRow(), FoBndPositionTrnRow)
            End Function
        End Class

        Public Class FoBndPositionTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows are created only by the table through a DataRowBuilder, never constructed
            ''' directly outside this assembly.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property qBndTrnID As String
                Get
                    ' The key must match the column name in the constructor exactly, or the read
                    ' fails at run time.
                    Return GetValue(Of String)("qBndTrnID")
                End Get
                Set(ByVal value As String)
                    ' DataRow's name indexer throws ArgumentException if no column has this name.
                    Me("qBndTrnID") = value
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

            ''' <summary>
            ''' This is a String, like the stOrderBreachID and BreachID arguments that the client
            ''' sends for the same kind of value.
            ''' </summary>
            Public Property qOrderBreachID As String
                Get
                    Return GetValue(Of String)("qOrderBreachID")
                End Get
                Set(ByVal value As String)
                    Me("qOrderBreachID") = value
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
            ''' Uploaded is a String, the same type as the UploadedFlag arguments of
            ''' GetFoBndTranbyUploadedFlag and UpdateFoBndTranUploadedFlag.
            ''' </summary>
            Public Property Uploaded As String
                Get
                    Return GetValue(Of String)("Uploaded")
                End Get
                Set(ByVal value As String)
                    Me("Uploaded") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
