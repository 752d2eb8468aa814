' Stand-in for the v_BoAAASettlementTrnReversal table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table for v_BoAAASettlementTrnReversal rows. It follows the same pattern as the
        ''' other tables here: the schema is fixed in the constructor and typed rows come from the
        ''' factory method.
        ''' </summary>
        Public Class v_BoAAASettlementTrnReversalDataTable
            Inherits FendarenDataTable(Of v_BoAAASettlementTrnReversalRow)

            Public Sub New()
                ' Forty-one name/type pairs follow the table name. SCNetProceed is Decimal while
                ' SCNetProceed2 is String, so moving a value between them needs a conversion such
                ' as CDec or ToString.
                MyBase.New("v_BoAAASettlementTrnReversal", "TrnRemark", GetType(String), "RevDate", GetType(DateTime), "AccDate", GetType(DateTime), "Adjustment", GetType(String), "BankedAmt", GetType(Decimal), "CapProcDate", GetType(DateTime), "CurrExchgRate", GetType(Decimal), "EventID", GetType(String), "FCProceed", GetType(Decimal), "FXGainsAmt", GetType(Decimal), "FundName", GetType(String), "MaturityDate", GetType(DateTime), "PayDate", GetType(DateTime), "PaymentEntity", GetType(String), "Remarks", GetType(String), "RoundAdj", GetType(String), "SCNetProceed", GetType(Decimal), "SCNetProceed2", GetType(String), "SettCurrency", GetType(String), "SettleAmt", GetType(Decimal), "SettleDate", GetType(DateTime), "SettleGroup", GetType(String), "StockCurrency", GetType(String), "StockName", GetType(String), "TradeDate", GetType(DateTime), "TranExpenses", GetType(Decimal), "TrnDesc", GetType(String), "UTFlag", GetType(String), "UnitFaceValue", GetType(Decimal), "qBankAccNo", GetType(String), "qBankAccNo2", GetType(String), "qCPCode", GetType(String), "qCurrencyCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qMasterID", GetType(String), "qPaymentModeID", GetType(String), "qProductType", GetType(String), "qSettleID", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function Newv_BoAAASettlementTrnReversalRow() As v_BoAAASettlementTrnReversalRow
                ' The checked cast throws InvalidCastException if NewRow returns another row
                ' class. The row stays detached until it is added to Rows.
                Return CType(NewRow(), v_BoAAASettlementTrnReversalRow)
            End Function
        End Class

        Public Class v_BoAAASettlementTrnReversalRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' Callers cannot create a DataRowBuilder, so a row of this class is obtained from the
            ''' table, never with New.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property TrnRemark As String
                Get
                    ' The getter and the setter both address the column by this literal name.
                    ' Renaming the column in the constructor means changing both strings, or the
                    ' DataRow indexer throws ArgumentException.
                    Return GetValue(Of String)("TrnRemark")
                End Get
                Set(ByVal value As String)
                    Me("TrnRemark") = value
                End Set
            End Property

            Public Property SelectionHidden As Boolean
                Get
                    Return GetValue(Of Boolean)("SelectionHidden")
                End Get
                Set(ByVal value As Boolean)
                    ' A Boolean parameter cannot carry a null, so Nothing passed to this setter
                    ' arrives as False.
                    Me("SelectionHidden") = value
                End Set
            End Property

            Public Property RevDate As Date
                Get
                    Return GetValue(Of Date)("RevDate")
                End Get
                Set(ByVal value As Date)
                    ' A Date parameter cannot carry a null either. Nothing arrives as
                    ' Date.MinValue and is stored as that real value, so this property cannot
                    ' write a database null into RevDate.
                    Me("RevDate") = value
                End Set
            End Property
        End Class

    End Class
End Namespace
