' Stand-in for the sp_UTFGetOrderDetails table of the typed dataset DsProUTFFo (RS_RadarUTF service reference).
Namespace RS_RadarUTF
    Partial Public Class DsProUTFFo

        ''' <summary>
        ''' Table returned by GetDataByValueDateNStockCode. Its row class has no typed properties,
        ''' so all 24 columns are read and written by name through the indexer.
        ''' </summary>
        Public Class sp_UTFGetOrderDetailsDataTable
            Inherits FendarenDataTable(Of sp_UTFGetOrderDetailsRow)

            Public Sub New()
                ' Column types come from this list only. For example, TranPrice and TranUnit are
                ' Decimal while UpfrontRebate and Uploaded are String, so callers must write
                ' values that convert to those types.
                MyBase.New("sp_UTFGetOrderDetails", "BankCharges", GetType(Decimal), "BaseCommAmt", GetType(Decimal), "ErrDesc", GetType(String), "FundName", GetType(String), "FundPrefixMap", GetType(String), "GSTAmount", GetType(Decimal), "GrossProceed", GetType(Decimal), "NetInvAmt", GetType(Decimal), "NetProceed", GetType(Decimal), "StockName", GetType(String), "TradeDate", GetType(DateTime), "TranPrice", GetType(Decimal), "TranUnit", GetType(Decimal), "UpfrontCharge", GetType(Decimal), "UpfrontRebate", GetType(String), "Uploaded", GetType(String), "ValueDate", GetType(DateTime), "qAgentCode", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "qUTFTrnID", GetType(String), "qCompanyID", GetType(String), "CompanyName", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row. It joins Rows only when it is added.
            ''' </summary>
            Public Function Newsp_UTFGetOrderDetailsRow() As sp_UTFGetOrderDetailsRow
                Return CType(NewRow(), sp_UTFGetOrderDetailsRow)
            End Function
        End Class

        Public Class sp_UTFGetOrderDetailsRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
