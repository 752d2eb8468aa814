' Stand-in for the spUTFFoListing table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Typed table for the spUTFFoListing result. It sets no primary key and has no FindBy
        ''' lookup, unlike the matching-process tables in this dataset.
        ''' </summary>
        Public Class spUTFFoListingDataTable
            Inherits FendarenDataTable(Of spUTFFoListingRow)

            Public Sub New()
                ' Name/type pairs follow the table name. BankCharges, CommAdj, FCNetProceed and
                ' UpfrontCharge are Int32, while TranPrice and the rate columns are Double and
                ' ExcludeCost and FullRedemption are Boolean. SwithcInPerc must be spelled exactly
                ' as it stands wherever it is used by name. StockName, TrnGroup and CPName come
                ' after ValueDate, outside the alphabetical run.
                MyBase.New("spUTFFoListing", "ApprovedDate", GetType(DateTime), "BankCharges", GetType(Int32), "BaseCommAmt", GetType(Decimal), "BaseCommRate", GetType(Double), "CancelBy", GetType(String), "CancelDate", GetType(DateTime), "CommAdj", GetType(Int32), "CpgCommAmt", GetType(Decimal), "CpgUpFrAmt", GetType(Double), "DealerKeyInBy", GetType(String), "DealerKeyInDate", GetType(DateTime), "EPFTransactionCode", GetType(String), "ErrDesc", GetType(String), "ExchgRateSF", GetType(Double), "ExcludeCost", GetType(Boolean), "ExpSettleDate", GetType(DateTime), "FCNetProceed", GetType(Int32), "FullRedemption", GetType(Boolean), "GrossProceed", GetType(Decimal), "GroupBy", GetType(String), "GroupDate", GetType(DateTime), "GSTAmount", GetType(Decimal), "KeyInBy", GetType(String), "KeyInDate", GetType(DateTime), "Mode", GetType(String), "NetInvAmt", GetType(Double), "NetProceed", GetType(Decimal), "OrderCurr", GetType(String), "OrderExRate", GetType(Double), "OrderProceed", GetType(Decimal), "OrderUnit", GetType(Decimal), "PRSContributeType", GetType(Int32), "qAgentCode", GetType(String), "qApprovalID", GetType(String), "qBankAccNo", GetType(String), "qBreachID", GetType(String), "qCampaignCode", GetType(String), "qChargeCode", GetType(String), "qCPCode", GetType(String), "qFundCode", GetType(String), "qGroupEmailID", GetType(String), "qOrderBreachID", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "qUTFGroupID", GetType(String), "qUTFOrderID", GetType(String), "qUTFTrnID", GetType(String), "ReconKey", GetType(String), "ReleaseControl", GetType(String), "Remarks", GetType(String), "RptSendStatus", GetType(String), "SettleDate", GetType(DateTime), "SettleGroup", GetType(String), "SettleMethod", GetType(String), "SwitchFee", GetType(Decimal), "SwitchType", GetType(Int32), "SwithcInPerc", GetType(Double), "ThirdPartyRefId", GetType(String), "TradeDate", GetType(DateTime), "TranCost", GetType(Decimal), "TranPrice", GetType(Double), "TransferFee", GetType(Decimal), "TranUnit", GetType(Decimal), "UpfrontCharge", GetType(Int32), "UpfrontRate", GetType(Double), "UpfrontRebate", GetType(Double), "Uploaded", GetType(String), "ValueDate", GetType(DateTime), "StockName", GetType(String), "TrnGroup", GetType(String), "CPName", GetType(String))
            End Sub

            Public Function NewspUTFFoListingRow() As spUTFFoListingRow
                ' CType throws InvalidCastException if NewRow returns anything other than
                ' spUTFFoListingRow.
                Return CType(NewRow(), spUTFFoListingRow)
            End Function
        End Class

        ''' <summary>
        ''' Has no typed properties, so every listing column is read and written by its name string
        ''' through the base row. A misspelt name is caught only at run time.
        ''' </summary>
        Public Class spUTFFoListingRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend construction limits direct creation to this assembly; elsewhere use
            ''' NewspUTFFoListingRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
