' Stand-in for the application server's SDFBondService: answers from the in-memory store.
Imports FendarenServiceRef.RS_SDFBond

Namespace Services

    Partial Public Class SDFBondService
        Implements ISDFBondService

        Public Sub DeleteBNDRatingByAgencyRank(ByVal Agency As String, ByVal qRank As Double) Implements ISDFBondService.DeleteBNDRatingByAgencyRank
            Delete("aaBndRatingPdf", "Agency", Agency, "qRank", qRank)
        End Sub

        Public Sub DeleteInflationIndex(ByVal qIndexCode As String, ByVal HistoryDate As Date) Implements ISDFBondService.DeleteInflationIndex
            Delete("aaBNDInflationIndex", "qIndexCode", qIndexCode, "HistoryDate", HistoryDate)
        End Sub

        Public Function GetAllAgency() As dsSDFBond.aaBndRatingAgencySdfDataTable Implements ISDFBondService.GetAllAgency
            Return Filtered(New dsSDFBond.aaBndRatingAgencySdfDataTable)
        End Function

        Public Function GetBNDCashflowRate(ByVal StockCode As String, ByVal HistDate As Date) As dsSDFBond.aaBNDVariableRateSdfDataTable Implements ISDFBondService.GetBNDCashflowRate
            Return Filtered(New dsSDFBond.aaBNDVariableRateSdfDataTable, "qStockCode", StockCode, "HistoryDate", HistDate)
        End Function

        Public Function GetBNDRatingByRank(ByVal Rank As Double) As dsSDFBond.aaBndRatingPdfDataTable Implements ISDFBondService.GetBNDRatingByRank
            Return Filtered(New dsSDFBond.aaBndRatingPdfDataTable, "qRank", Rank)
        End Function

        Public Function GetBNDRatingByRankAgency(ByVal Agency As String, ByVal qRank As Integer) As dsSDFBond.aaBndRatingPdfDataTable Implements ISDFBondService.GetBNDRatingByRankAgency
            Return Filtered(New dsSDFBond.aaBndRatingPdfDataTable, "Agency", Agency, "qRank", qRank)
        End Function

        Public Function GetBndSecurityByStockCode(ByVal StockCode As String) As dsSDFBond.aaBndSecurityPdfDataTable Implements ISDFBondService.GetBndSecurityByStockCode
            Return Filtered(New dsSDFBond.aaBndSecurityPdfDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetBndSecuritysByStockCodeView(ByVal StockCode As String) As dsSDFBond.viewaaBNDSecuritySDFDataTable Implements ISDFBondService.GetBndSecuritysByStockCodeView
            Return FilteredFrom("aaBndSecurityPdf", New dsSDFBond.viewaaBNDSecuritySDFDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetBndSecurityWithBndType(ByVal Stock As String) As dsSDFBond.pvaaBndSecurityWithBndTypePdfDataTable Implements ISDFBondService.GetBndSecurityWithBndType
            Return FilteredFrom("aaBndSecurityPdf", New dsSDFBond.pvaaBndSecurityWithBndTypePdfDataTable, "qStockCode", Stock)
        End Function

        Public Function GetLatestDateRatingByStockCodeNAgency(ByVal StockCode As String, ByVal Agency As String) As dsSDFBond.aaBNDSecurityRatingPDFDataTable Implements ISDFBondService.GetLatestDateRatingByStockCodeNAgency
            Return Filtered(New dsSDFBond.aaBNDSecurityRatingPDFDataTable, "qStockCode", StockCode, "Agency", Agency)
        End Function

        Public Function GetSecurityRatingByAgencyByStock(ByVal Agency As String, ByVal StockCode As String) As dsSDFBond.aaBNDSecurityRatingPDFDataTable Implements ISDFBondService.GetSecurityRatingByAgencyByStock
            Return Filtered(New dsSDFBond.aaBNDSecurityRatingPDFDataTable, "Agency", Agency, "qStockCode", StockCode)
        End Function

        Public Function GetSelectedIndexValue(ByVal IndexType As String, ByVal StartDate As Date, ByVal EndDate As Date) As dsSDFBond.aaBNDInflationIndexDataTable Implements ISDFBondService.GetSelectedIndexValue
            Return FilteredBetween(New dsSDFBond.aaBNDInflationIndexDataTable, "HistoryDate", StartDate, EndDate, "qIndexCode", IndexType)
        End Function

        Public Sub InsertaaBNDSecurityRatingPDF(ByVal HistoryDate As String, ByVal StockCode As String, ByVal Agency As String, ByVal Rank As Double, ByVal Rating As String, ByVal KeyInDate As String, ByVal KeyInBy As String) Implements ISDFBondService.InsertaaBNDSecurityRatingPDF
            Insert("aaBNDSecurityRatingPDF", "HistoryDate", CDate(HistoryDate), "qStockCode", StockCode, "Agency", Agency, "qRank", Rank, "Rating", Rating, "KeyInDate", CDate(KeyInDate), "KeyInBy", KeyInBy)
        End Sub

        Public Sub UpdateaaBNDInflationIndexPdf(ByVal DTInflationIndex As dsSDFBond.aaBNDInflationIndexDataTable) Implements ISDFBondService.UpdateaaBNDInflationIndexPdf
            Save(DTInflationIndex)
        End Sub

        Public Sub UpdateaaBndRatingPdf(ByVal tblBNDRatingPDFCreate As dsSDFBond.aaBndRatingPdfDataTable) Implements ISDFBondService.UpdateaaBndRatingPdf
            Save(tblBNDRatingPDFCreate)
        End Sub

        Public Sub UpdateBNDCashflowRateDT(ByVal DTRate As dsSDFBond.aaBNDVariableRateSdfDataTable) Implements ISDFBondService.UpdateBNDCashflowRateDT
            Save(DTRate)
        End Sub

    End Class

End Namespace
