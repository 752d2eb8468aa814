' Stand-in for the sp_GetUTFOrderByFundHouseNTradeDt table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Table returned by GetUTFOrderByFundHouseNTradeDt and taken back by
        ''' UpdateFoUTFPositionTrnOrderIDByTrnID. A caller can fetch orders, keep the rows it wants
        ''' and send them back in the same shape.
        ''' </summary>
        Public Class sp_GetUTFOrderByFundHouseNTradeDtDataTable
            Inherits FendarenDataTable(Of sp_GetUTFOrderByFundHouseNTradeDtRow)

            Public Sub New()
                ' Passes the table name, then 40 name and type pairs. Text, amount and date
                ' columns are mixed. Any code that reads a column must match the type given here:
                ' for example CutOffDateTime is DateTime and TranUnit is Decimal. Only four
                ' columns get typed properties on the row.
                MyBase.New("sp_GetUTFOrderByFundHouseNTradeDt", "qCompanyID", GetType(String), "ThirdPartyRefId", GetType(String), "AgentName", GetType(String), "BankCharges", GetType(Decimal), "CpgUpFrAmt", GetType(Decimal), "CurrentHolding", GetType(Decimal), "CutOffDateTime", GetType(DateTime), "CutOffStatusDesc", GetType(String), "DealerKeyInDate", GetType(DateTime), "DefaultSelectFalg", GetType(String), "DefaultSelectFlag", GetType(String), "FundName", GetType(String), "GSTAmount", GetType(Decimal), "GrossProceed", GetType(Decimal), "GroupingFlag", GetType(String), "IntraSwitchPairCode", GetType(String), "IntraSwitchPairName", GetType(String), "NetInvAmt", GetType(Decimal), "NetProceed", GetType(Decimal), "Remarks", GetType(String), "SettleDate", GetType(DateTime), "StatusDesc", GetType(String), "StockName", GetType(String), "SwitchType", GetType(String), "SwitchTypeDesc", GetType(String), "TradeDate", GetType(DateTime), "TranPrice", GetType(Decimal), "TranUnit", GetType(Decimal), "TrnDesc", GetType(String), "UpfrontCharge", GetType(Decimal), "UpfrontRebate", GetType(String), "ValueDate", GetType(DateTime), "qAgentCode", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "qUTFGroupID", GetType(String), "qUTFOrderID", GetType(String), "qUTFProcessGrpID", GetType(String), "qUTFTrnID", GetType(String))
            End Sub

            ''' <summary>
            ''' The row comes back detached and is not counted in Rows until it is added. The cast
            ''' fails with InvalidCastException if the table creates rows of another class.
            ''' </summary>
            Public Function Newsp_GetUTFOrderByFundHouseNTradeDtRow() As sp_GetUTFOrderByFundHouseNTradeDtRow
                Return CType(NewRow(), sp_GetUTFOrderByFundHouseNTradeDtRow)
            End Function
        End Class

        Public Class sp_GetUTFOrderByFundHouseNTradeDtRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Rows can only be built by their table, because DataRowBuilder cannot be created by
            ''' callers.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' Each property reads and writes one column by its literal name. A column renamed in
            ''' the constructor but not here makes the indexer throw ArgumentException.
            ''' </summary>
            Public Property qCompanyID As String
                Get
                    Return GetValue(Of String)("qCompanyID")
                End Get
                Set(ByVal value As String)
                    Me("qCompanyID") = value
                End Set
            End Property

            Public Property ThirdPartyRefId As String
                Get
                    Return GetValue(Of String)("ThirdPartyRefId")
                End Get
                Set(ByVal value As String)
                    Me("ThirdPartyRefId") = value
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
            ''' qTrnCode is the only transaction-code column with a typed property. The other
            ''' q-prefixed codes, such as qUTFTrnID and qUTFOrderID, are reached through the
            ''' indexer.
            ''' </summary>
            Public Property qTrnCode As String
                Get
                    Return GetValue(Of String)("qTrnCode")
                End Get
                Set(ByVal value As String)
                    Me("qTrnCode") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
