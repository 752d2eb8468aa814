' Stand-in for the pvBoAAAPositionTrnGetTrnMstExt table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        Public Class pvBoAAAPositionTrnGetTrnMstExtDataTable
            Inherits FendarenDataTable(Of pvBoAAAPositionTrnGetTrnMstExtRow)

            Public Sub New()
                ' Twenty-four columns. CummFV and TranBuyCapital are Decimal here but Double in
                ' BoAAAPositionTrn, so copying a value from that table into this one needs CDec
                ' under Option Strict On, while copying the other way widens implicitly. LCD, NCD
                ' and SecondPrincipal are String, and FixedRate, FloatRate, TranPrice and TranYTM
                ' are Decimal.
                MyBase.New("pvBoAAAPositionTrnGetTrnMstExt", "CummFV", GetType(Decimal), "DerType", GetType(String), "DerTypeDesc", GetType(String), "FixedRate", GetType(Decimal), "FloatIndex", GetType(String), "FloatRate", GetType(Decimal), "LCD", GetType(String), "MasterBuyID", GetType(String), "MaturityDate", GetType(DateTime), "NCD", GetType(String), "Remarks", GetType(String), "SCNetProceed", GetType(Decimal), "SecondPrincipal", GetType(String), "SettCurrency", GetType(String), "TradeDate", GetType(DateTime), "TranBuyCapital", GetType(Decimal), "TranPrice", GetType(Decimal), "TranYTM", GetType(Decimal), "UnitFaceValue", GetType(Decimal), "fTranRefPrice", GetType(Decimal), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String))
            End Sub

            Public Function NewpvBoAAAPositionTrnGetTrnMstExtRow() As pvBoAAAPositionTrnGetTrnMstExtRow
                Return CType(NewRow(), pvBoAAAPositionTrnGetTrnMstExtRow)
            End Function
        End Class

        ''' <summary>
        ''' This row has no typed properties, so columns such as CummFV or MasterBuyID are read by
        ''' name through the indexer.
        ''' </summary>
        Public Class pvBoAAAPositionTrnGetTrnMstExtRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
