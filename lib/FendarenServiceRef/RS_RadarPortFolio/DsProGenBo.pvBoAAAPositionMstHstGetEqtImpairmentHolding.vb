' Stand-in for the pvBoAAAPositionMstHstGetEqtImpairmentHolding table of the typed dataset DsProGenBo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenBo

        Public Class pvBoAAAPositionMstHstGetEqtImpairmentHoldingDataTable
            Inherits FendarenDataTable(Of pvBoAAAPositionMstHstGetEqtImpairmentHoldingRow)

            Public Sub New()
                ' HistoryDate is registered with GetType(Date), which in Visual Basic is the same
                ' type as the GetType(DateTime) used elsewhere, so its values compare directly
                ' with other date columns. CostFC, CostSC, MarketValueFC and MarketValueSC are
                ' String and must be parsed before arithmetic, while ExchgRate and UnitFaceValue
                ' are Decimal.
                MyBase.New("pvBoAAAPositionMstHstGetEqtImpairmentHolding", "CostFC", GetType(String), "CostSC", GetType(String), "ExchgRate", GetType(Decimal), "HistoryDate", GetType(Date), "MarketValueFC", GetType(String), "MarketValueSC", GetType(String), "PriceCurr", GetType(String), "StockCurrency", GetType(String), "StockName", GetType(String), "UnitFaceValue", GetType(Decimal), "qFundCode", GetType(String), "qMasterID", GetType(String), "qStockCode", GetType(String))
            End Sub

            Public Function NewpvBoAAAPositionMstHstGetEqtImpairmentHoldingRow() As pvBoAAAPositionMstHstGetEqtImpairmentHoldingRow
                Return CType(NewRow(), pvBoAAAPositionMstHstGetEqtImpairmentHoldingRow)
            End Function
        End Class

        ''' <summary>
        ''' This row has no typed properties, so all thirteen columns are read by name through the
        ''' indexer.
        ''' </summary>
        Public Class pvBoAAAPositionMstHstGetEqtImpairmentHoldingRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
