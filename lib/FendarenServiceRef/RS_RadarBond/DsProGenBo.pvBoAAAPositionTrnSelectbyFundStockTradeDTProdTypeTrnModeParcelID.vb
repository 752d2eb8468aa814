' Stand-in for the pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelID table of the typed dataset DsProGenBo (RS_RadarBond service reference).
Namespace RS_RadarBond
    Partial Public Class DsProGenBo

        Public Class pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDDataTable
            Inherits FendarenDataTable(Of pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDRow)

            Public Sub New()
                MyBase.New("pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelID", "Description", GetType(String))
            End Sub

            Public Function NewpvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDRow() As pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDRow
                Return CType(NewRow(), pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDRow)
            End Function
        End Class

        Public Class pvBoAAAPositionTrnSelectbyFundStockTradeDTProdTypeTrnModeParcelIDRow
            Inherits FendarenDataRow

            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
