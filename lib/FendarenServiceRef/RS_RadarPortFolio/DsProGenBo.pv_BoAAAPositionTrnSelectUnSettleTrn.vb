' Stand-in for the pv_BoAAAPositionTrnSelectUnSettleTrn table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' The row class gives typed access to only the first five columns registered below. The
        ''' other 32 are read by name through the row's indexer.
        ''' </summary>
        Public Class pv_BoAAAPositionTrnSelectUnSettleTrnDataTable
            Inherits FendarenDataTable(Of pv_BoAAAPositionTrnSelectUnSettleTrnRow)

            Public Sub New()
                ' The first five pairs, AccSCNetProceed through TranProceed, have typed
                ' properties. Everything from AccDate onward, such as SettleAmt, BankedAmt or
                ' qSettleID, goes through the indexer. TranExpenses is Decimal here but Double in
                ' BoAAAPositionTrn, and ExchgRate is Decimal while that table's ExchgRateSF is
                ' Double, so moving these values between the tables needs a conversion.
                MyBase.New("pv_BoAAAPositionTrnSelectUnSettleTrn", "AccSCNetProceed", GetType(Decimal), "ExchgRate", GetType(Decimal), "Remarks", GetType(String), "SCNetProceed", GetType(Decimal), "TranProceed", GetType(Decimal), "AccDate", GetType(DateTime), "BankedAmt", GetType(Decimal), "CapProcDate", GetType(DateTime), "EventID", GetType(String), "FCProceed", GetType(Decimal), "FXGainsAmt", GetType(Decimal), "FundName", GetType(String), "MaturityDate", GetType(DateTime), "PayDate", GetType(DateTime), "PaymentEntity", GetType(String), "RevDate", GetType(DateTime), "SettCurrency", GetType(String), "SettleAmt", GetType(Decimal), "SettleDate", GetType(DateTime), "SettleGroup", GetType(String), "StockCurrency", GetType(String), "StockName", GetType(String), "TradeDate", GetType(DateTime), "TranExpenses", GetType(Decimal), "TrnDesc", GetType(String), "TrnRemark", GetType(String), "UTFlag", GetType(String), "UnitFaceValue", GetType(Decimal), "qBankAccNo", GetType(String), "qCPCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qPaymentModeID", GetType(String), "qProductType", GetType(String), "qSettleID", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            ''' <summary>
            ''' CType throws InvalidCastException if NewRow returns a row of a different type, so
            ''' the generic argument and this row class must stay paired.
            ''' </summary>
            Public Function Newpv_BoAAAPositionTrnSelectUnSettleTrnRow() As pv_BoAAAPositionTrnSelectUnSettleTrnRow
                Return CType(NewRow(), pv_BoAAAPositionTrnSelectUnSettleTrnRow)
            End Function
        End Class

        Public Class pv_BoAAAPositionTrnSelectUnSettleTrnRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Friend construction with a DataRowBuilder means rows are obtained through
            ''' Newpv_BoAAAPositionTrnSelectUnSettleTrnRow, not with New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' AccSCNetProceed and SCNetProceed are both Decimal, so their difference is exact:
            ''' 1500.75 minus 1500.70 gives 0.05 with no rounding.
            ''' </summary>
            Public Property AccSCNetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("AccSCNetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("AccSCNetProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' ExchgRate is Decimal, so multiplying a Decimal amount such as TranProceed by it
            ''' stays Decimal. For example, 200.00 times 4.25 gives 850.0000, keeping the combined
            ''' scale of both operands.
            ''' </summary>
            Public Property ExchgRate As Decimal
                Get
                    Return GetValue(Of Decimal)("ExchgRate")
                End Get
                Set(ByVal value As Decimal)
                    Me("ExchgRate") = value
                End Set
            End Property

            ''' <summary>
            ''' Remarks has the same name and String type as in BoAAAPositionTrn, so its text copies
            ''' between the two rows directly.
            ''' </summary>
            Public Property Remarks As String
                Get
                    Return GetValue(Of String)("Remarks")
                End Get
                Set(ByVal value As String)
                    Me("Remarks") = value
                End Set
            End Property

            Public Property SCNetProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("SCNetProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("SCNetProceed") = value
                End Set
            End Property

            ''' <summary>
            ''' TranProceed is Decimal here as in BoAAAPositionTrn, so its value moves between the
            ''' two tables without conversion.
            ''' </summary>
            Public Property TranProceed As Decimal
                Get
                    Return GetValue(Of Decimal)("TranProceed")
                End Get
                Set(ByVal value As Decimal)
                    Me("TranProceed") = value
                End Set
            End Property

            Public Property SelectionHidden As Boolean
                Get
                    Return GetValue(Of Boolean)("SelectionHidden")
                End Get
                Set(ByVal value As Boolean)
                    Me("SelectionHidden") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
