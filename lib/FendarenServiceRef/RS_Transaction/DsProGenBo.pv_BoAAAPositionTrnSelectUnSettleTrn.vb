' Stand-in for the pv_BoAAAPositionTrnSelectUnSettleTrn table of the typed dataset DsProGenBo (RS_Transaction service reference).
Namespace RS_Transaction
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table of settlement-related transaction columns: amounts are Decimal, dates are
        ''' DateTime, and codes, identifiers and descriptions are String.
        ''' </summary>
        Public Class pv_BoAAAPositionTrnSelectUnSettleTrnDataTable
            Inherits FendarenDataTable(Of pv_BoAAAPositionTrnSelectUnSettleTrnRow)

            Public Sub New()
                MyBase.New("pv_BoAAAPositionTrnSelectUnSettleTrn", "SCNetProceed", GetType(Decimal), "AccDate", GetType(DateTime), "BankedAmt", GetType(Decimal), "EventID", GetType(String), "FCProceed", GetType(Decimal), "FXGainsAmt", GetType(Decimal), "PayDate", GetType(DateTime), "PaymentEntity", GetType(String), "Remarks", GetType(String), "RevDate", GetType(DateTime), "RoundAdj", GetType(String), "SettCurrency", GetType(String), "SettleAmt", GetType(Decimal), "SettleDate", GetType(DateTime), "TrnDesc", GetType(String), "qBankAccNo", GetType(String), "qCPCode", GetType(String), "qCurrencyCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qMasterID", GetType(String), "qPaymentModeID", GetType(String), "qProductType", GetType(String), "qSettleID", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            ''' <summary>
            ''' Returns a row typed as pv_BoAAAPositionTrnSelectUnSettleTrnRow that is not part of
            ''' Rows until it is added.
            ''' </summary>
            Public Function Newpv_BoAAAPositionTrnSelectUnSettleTrnRow() As pv_BoAAAPositionTrnSelectUnSettleTrnRow
                Return CType(NewRow(), pv_BoAAAPositionTrnSelectUnSettleTrnRow)
            End Function
        End Class

        ''' <summary>
        ''' Of this table's columns only SCNetProceed has a typed property here; the others are read
        ''' and written by column name through the DataRow indexer.
        ''' </summary>
        Public Class pv_BoAAAPositionTrnSelectUnSettleTrnRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The setter boxes the Decimal and stores it under "SCNetProceed", so the key in both
            ''' accessors must stay identical to the column name in the constructor.
            ''' </summary>
            Public Property SCNetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("SCNetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("SCNetProceed") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
