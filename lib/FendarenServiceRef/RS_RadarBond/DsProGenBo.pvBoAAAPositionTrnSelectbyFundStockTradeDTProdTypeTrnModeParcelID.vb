' Stand-in for the pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelID table of the typed dataset DsProGenBo (RS_RadarBond service reference).
Namespace RS_RadarBond
    Partial Public Class DsProGenBo

        ''' <summary>
        ''' Defines the result table of GetTrnbyFundStockTradeDTProdType; its row class adds no
        ''' typed properties, so all columns are accessed by name.
        ''' </summary>
        Public Class pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDDataTable
            Inherits FendarenDataTable(Of pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDRow)

            Public Sub New()
                ' Every numeric column here is Double. That differs from BoAAAPositionTrn, where
                ' TranPrice, TranYTM and SCNetProceed are Decimal and TranExpenses, TranPreAcq and
                ' VAT are String. Moving a value between the two tables therefore needs an
                ' explicit conversion.
                MyBase.New("pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelID", "AccDate", GetType(DateTime), "BrokerageFee", GetType(Double), "LCD", GetType(DateTime), "MasterBuyID", GetType(String), "MaturityDate", GetType(DateTime), "NCD", GetType(DateTime), "qCPCode", GetType(String), "qEventTrxID", GetType(String), "qFundCode", GetType(String), "qProductType", GetType(String), "qStockCode", GetType(String), "qTrnCode", GetType(String), "SCNetProceed", GetType(Double), "SellYTM", GetType(Double), "SettleID", GetType(String), "StampDuty", GetType(Double), "TradeDate", GetType(DateTime), "TranAmortAccre", GetType(Double), "TranExpenses", GetType(Double), "TranPreAcq", GetType(Double), "TranPrice", GetType(Double), "TranYTM", GetType(Double), "UnitFaceValue", GetType(Double), "ValueDate", GetType(DateTime), "VAT", GetType(Double))
            End Sub

            Public Function NewpvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDRow() As pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDRow
                Return CType(NewRow(), pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDRow)
            End Function
        End Class

        ''' <summary>
        ''' The constructor is Friend, so instances come only from
        ''' NewpvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDRow.
        ''' </summary>
        Public Class pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
