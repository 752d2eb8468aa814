' Stand-in for the pvBoAAAPositionTrnGetTrnMstExt table of the typed dataset DsProGenBo (RS_RadarDerivative service reference).
Namespace RS_RadarDerivative
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Typed table returned by GetLNKTrnListing(FundCode, TradeDate, LP).
        ''' </summary>
        Public Class pvBoAAAPositionTrnGetTrnMstExtDataTable
            Inherits FendarenDataTable(Of pvBoAAAPositionTrnGetTrnMstExtRow)

            Public Sub New()
                ' 25 column pairs. SecondPrincipal and fPriceMultiple are String columns, not
                ' numbers, and ExchgRateSF is String as in BoAAAPositionTrn. TranYTM, WSYTM,
                ' WSProfit, UPFrCharAmt and UPFrCharRate are Decimal.
                MyBase.New("pvBoAAAPositionTrnGetTrnMstExt", "AccDate", GetType(DateTime), "CostSC", GetType(Decimal), "ExchgRateSF", GetType(String), "MaturityDate", GetType(DateTime), "NCD", GetType(DateTime), "PayDate", GetType(DateTime), "Remarks", GetType(String), "SecondPrincipal", GetType(String), "TradeDate", GetType(DateTime), "TranPrice", GetType(Decimal), "TranYTM", GetType(Decimal), "UPFrCharAmt", GetType(Decimal), "UPFrCharRate", GetType(Decimal), "UnderlyingAsset", GetType(String), "UnitFaceValue", GetType(Decimal), "WSProfit", GetType(Decimal), "WSYTM", GetType(Decimal), "fPriceMultiple", GetType(String), "fTranRefPrice", GetType(Decimal), "qBankAccNo", GetType(String), "qCPCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function NewpvBoAAAPositionTrnGetTrnMstExtRow() As pvBoAAAPositionTrnGetTrnMstExtRow
                Return CType(NewRow(), pvBoAAAPositionTrnGetTrnMstExtRow)
            End Function
        End Class

        Public Class pvBoAAAPositionTrnGetTrnMstExtRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' With no typed properties, callers reach every column through the row indexer using
            ''' the names above. Rows come from NewpvBoAAAPositionTrnGetTrnMstExtRow.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
