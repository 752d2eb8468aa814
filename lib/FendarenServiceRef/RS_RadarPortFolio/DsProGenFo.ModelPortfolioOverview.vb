' Stand-in for the ModelPortfolioOverview table of the typed dataset DsProGenFo (RS_RadarPortFolio service reference).
Namespace RS_RadarPortFolio
    Partial Public Class DsProGenFo

        Public Class ModelPortfolioOverviewDataTable
            Inherits FendarenDataTable(Of ModelPortfolioOverviewRow)

            Public Sub New()
                ' Four pairs follow the table name. NoOfFund is a String column, so a fund count
                ' must be parsed before arithmetic, and TotalNAV is the only Decimal.
                MyBase.New("ModelPortfolioOverview", "NoOfFund", GetType(String), "StrategyName", GetType(String), "TotalNAV", GetType(Decimal), "qStrategyCode", GetType(String))
            End Sub

            Public Function NewModelPortfolioOverviewRow() As ModelPortfolioOverviewRow
                Return CType(NewRow(), ModelPortfolioOverviewRow)
            End Function
        End Class

        Public Class ModelPortfolioOverviewRow
            Inherits FendarenDataRow

            ''' <summary>
            ''' This row class declares no column properties, so every field is read and written
            ''' through the DataRow string indexer.
            ''' </summary>
            Friend Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class

    End Class
End Namespace
