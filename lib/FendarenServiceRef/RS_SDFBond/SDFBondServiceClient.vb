' Stand-in for the SDFBondService client of the RS_SDFBond service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_SDFBond

    Partial Public Class SDFBondServiceClient
        Inherits ClientBase(Of ISDFBondService)
        Implements ISDFBondService

        ''' <summary>
        ''' The caller supplies the binding and endpoint, so no configuration file is read;
        ''' ClientBase opens the channel on the first call if it is not opened first.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        Public Sub DeleteBNDRatingByAgencyRank(ByVal Agency As String, ByVal qRank As Double) Implements ISDFBondService.DeleteBNDRatingByAgencyRank
            ' Every member only forwards to Channel, the proxy ClientBase builds from
            ' ISDFBondService, with arguments and results passed through unchanged. Calls block
            ' until the reply arrives, and failures surface as exceptions such as FaultException
            ' or CommunicationException.
            Channel.DeleteBNDRatingByAgencyRank(Agency, qRank)
        End Sub

        Public Sub DeleteInflationIndex(ByVal qIndexCode As String, ByVal HistoryDate As Date) Implements ISDFBondService.DeleteInflationIndex
            ' Once a call fails at the communication level the channel is Faulted and later calls
            ' on this client fail too; Abort it and construct a new client.
            Channel.DeleteInflationIndex(qIndexCode, HistoryDate)
        End Sub

        Public Function GetAllAgency() As dsSDFBond.aaBndRatingAgencySdfDataTable Implements ISDFBondService.GetAllAgency
            ' The returned table is deserialized from the reply, so edits to it stay local unless
            ' sent back through one of the Update methods.
            Return Channel.GetAllAgency()
        End Function

        Public Function GetBNDCashflowRate(ByVal StockCode As String, ByVal HistDate As Date) As dsSDFBond.aaBNDVariableRateSdfDataTable Implements ISDFBondService.GetBNDCashflowRate
            Return Channel.GetBNDCashflowRate(StockCode, HistDate)
        End Function

        Public Function GetBNDRatingByRank(ByVal Rank As Double) As dsSDFBond.aaBndRatingPdfDataTable Implements ISDFBondService.GetBNDRatingByRank
            Return Channel.GetBNDRatingByRank(Rank)
        End Function

        Public Function GetBNDRatingByRankAgency(ByVal Agency As String, ByVal qRank As Integer) As dsSDFBond.aaBndRatingPdfDataTable Implements ISDFBondService.GetBNDRatingByRankAgency
            ' qRank is an Integer in this call, unlike the Double rank of GetBNDRatingByRank, so
            ' callers holding a Double must convert first.
            Return Channel.GetBNDRatingByRankAgency(Agency, qRank)
        End Function

        Public Function GetBndSecurityByStockCode(ByVal StockCode As String) As dsSDFBond.aaBndSecurityPdfDataTable Implements ISDFBondService.GetBndSecurityByStockCode
            Return Channel.GetBndSecurityByStockCode(StockCode)
        End Function

        Public Function GetBndSecuritysByStockCodeView(ByVal StockCode As String) As dsSDFBond.viewaaBNDSecuritySDFDataTable Implements ISDFBondService.GetBndSecuritysByStockCodeView
            Return Channel.GetBndSecuritysByStockCodeView(StockCode)
        End Function

        Public Function GetBndSecurityWithBndType(ByVal Stock As String) As dsSDFBond.pvaaBndSecurityWithBndTypePdfDataTable Implements ISDFBondService.GetBndSecurityWithBndType
            Return Channel.GetBndSecurityWithBndType(Stock)
        End Function

        Public Function GetLatestDateRatingByStockCodeNAgency(ByVal StockCode As String, ByVal Agency As String) As dsSDFBond.aaBNDSecurityRatingPDFDataTable Implements ISDFBondService.GetLatestDateRatingByStockCodeNAgency
            Return Channel.GetLatestDateRatingByStockCodeNAgency(StockCode, Agency)
        End Function

        Public Function GetSecurityRatingByAgencyByStock(ByVal Agency As String, ByVal StockCode As String) As dsSDFBond.aaBNDSecurityRatingPDFDataTable Implements ISDFBondService.GetSecurityRatingByAgencyByStock
            Return Channel.GetSecurityRatingByAgencyByStock(Agency, StockCode)
        End Function

        Public Function GetSelectedIndexValue(ByVal IndexType As String, ByVal StartDate As Date, ByVal EndDate As Date) As dsSDFBond.aaBNDInflationIndexDataTable Implements ISDFBondService.GetSelectedIndexValue
            Return Channel.GetSelectedIndexValue(IndexType, StartDate, EndDate)
        End Function

        Public Sub InsertaaBNDSecurityRatingPDF(ByVal HistoryDate As String, ByVal StockCode As String, ByVal Agency As String, ByVal Rank As Double, ByVal Rating As String, ByVal KeyInDate As String, ByVal KeyInBy As String) Implements ISDFBondService.InsertaaBNDSecurityRatingPDF
            ' The date arguments are forwarded as the strings the caller gave; this client does no
            ' formatting or parsing, so the caller must send the format the service expects.
            Channel.InsertaaBNDSecurityRatingPDF(HistoryDate, StockCode, Agency, Rank, Rating, KeyInDate, KeyInBy)
        End Sub

        Public Sub UpdateaaBNDInflationIndexPdf(ByVal DTInflationIndex As dsSDFBond.aaBNDInflationIndexDataTable) Implements ISDFBondService.UpdateaaBNDInflationIndexPdf
            ' The table is sent as passed; the client does not trim it to changed rows, so message
            ' size grows with the whole table.
            Channel.UpdateaaBNDInflationIndexPdf(DTInflationIndex)
        End Sub

        Public Sub UpdateaaBndRatingPdf(ByVal tblBNDRatingPDFCreate As dsSDFBond.aaBndRatingPdfDataTable) Implements ISDFBondService.UpdateaaBndRatingPdf
            Channel.UpdateaaBndRatingPdf(tblBNDRatingPDFCreate)
        End Sub

        Public Sub UpdateBNDCashflowRateDT(ByVal DTRate As dsSDFBond.aaBNDVariableRateSdfDataTable) Implements ISDFBondService.UpdateBNDCashflowRateDT
            ' Like the other Update calls, this returns nothing; a completed call without an
            ' exception is the only sign the service accepted the table.
            Channel.UpdateBNDCashflowRateDT(DTRate)
        End Sub

    End Class

End Namespace
