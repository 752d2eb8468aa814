' Stand-in for the pBoCshDownloadAllSettledMaturityTransaction table of the typed dataset DsProCshBo (RS_CashService service reference).
Namespace RS_CashService
    Partial Public Class DsProCshBo

        Public Class pBoCshDownloadAllSettledMaturityTransactionDataTable
            Inherits FendarenDataTable(Of pBoCshDownloadAllSettledMaturityTransactionRow)

            Public Sub New()
                ' Eleven name/type pairs define the columns.
                ' pBoCshDownloadAllSettledMaturityTransactionRow has no typed accessors for any of
                ' them, so code addresses columns such as TranYTM or UnitFaceValue by name through
                ' the row indexer.
                MyBase.New("pBoCshDownloadAllSettledMaturityTransaction", "PaymentEntity", GetType(String), "SettleID", GetType(String), "TradeDate", GetType(DateTime), "TranIncome", GetType(Decimal), "TranYTM", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "qCPCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a detached row. This table has no Add helper, so attaching the row means
            ''' calling Rows.Add directly.
            ''' </summary>
            Public Function NewpBoCshDownloadAllSettledMaturityTransactionRow() As pBoCshDownloadAllSettledMaturityTransactionRow
                Return CType(NewRow(), pBoCshDownloadAllSettledMaturityTransactionRow)
            End Function
        End Class

        Public Class pBoCshDownloadAllSettledMaturityTransactionRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' The Friend constructor keeps row creation inside the table's NewRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
