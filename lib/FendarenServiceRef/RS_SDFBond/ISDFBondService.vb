' Stand-in for the SDFBondService service contract of the RS_SDFBond service reference.
Imports System.ServiceModel

Namespace RS_SDFBond

    <ServiceContract()>
    Partial Public Interface ISDFBondService
        ''' <summary>
        ''' Each method is a service operation, matched by name, so names must stay unique unless
        ''' OperationContract is given a Name. Subs without IsOneWay are still request-reply, so the
        ''' caller waits and sees service faults.
        ''' </summary>
        <OperationContract()>
        Sub DeleteBNDRatingByAgencyRank(ByVal Agency As String, ByVal qRank As Double)
        <OperationContract()>
        Sub DeleteInflationIndex(ByVal qIndexCode As String, ByVal HistoryDate As Date)
        ''' <summary>
        ''' Query operations return typed tables from dsSDFBond; the client gets a deserialized
        ''' copy, not a live view of the service's data.
        ''' </summary>
        <OperationContract()>
        Function GetAllAgency() As dsSDFBond.aaBndRatingAgencySdfDataTable
        <OperationContract()>
        Function GetBNDCashflowRate(ByVal StockCode As String, ByVal HistDate As Date) As dsSDFBond.aaBNDVariableRateSdfDataTable
        <OperationContract()>
        Function GetBNDRatingByRank(ByVal Rank As Double) As dsSDFBond.aaBndRatingPdfDataTable
        ''' <summary>
        ''' qRank is Integer here, while GetBNDRatingByRank and DeleteBNDRatingByAgencyRank take a
        ''' Double rank, so a fractional rank cannot be passed to this operation.
        ''' </summary>
        <OperationContract()>
        Function GetBNDRatingByRankAgency(ByVal Agency As String, ByVal qRank As Integer) As dsSDFBond.aaBndRatingPdfDataTable
        <OperationContract()>
        Function GetBndSecurityByStockCode(ByVal StockCode As String) As dsSDFBond.aaBndSecurityPdfDataTable
        <OperationContract()>
        Function GetBndSecuritysByStockCodeView(ByVal StockCode As String) As dsSDFBond.viewaaBNDSecuritySDFDataTable
        <OperationContract()>
        Function GetBndSecurityWithBndType(ByVal Stock As String) As dsSDFBond.pvaaBndSecurityWithBndTypePdfDataTable
        <OperationContract()>
        Function GetLatestDateRatingByStockCodeNAgency(ByVal StockCode As String, ByVal Agency As String) As dsSDFBond.aaBNDSecurityRatingPDFDataTable
        <OperationContract()>
        Function GetSecurityRatingByAgencyByStock(ByVal Agency As String, ByVal StockCode As String) As dsSDFBond.aaBNDSecurityRatingPDFDataTable
        <OperationContract()>
        Function GetSelectedIndexValue(ByVal IndexType As String, ByVal StartDate As Date, ByVal EndDate As Date) As dsSDFBond.aaBNDInflationIndexDataTable
        ''' <summary>
        ''' HistoryDate and KeyInDate travel as String rather than Date, so their text format is
        ''' whatever caller and service agree on; Rank is Double, as in the delete operation.
        ''' </summary>
        <OperationContract()>
        Sub InsertaaBNDSecurityRatingPDF(ByVal HistoryDate As String, ByVal StockCode As String, ByVal Agency As String, ByVal Rank As Double, ByVal Rating As String, ByVal KeyInDate As String, ByVal KeyInBy As String)
        ''' <summary>
        ''' The three Update operations each send a whole typed table in one call rather than one
        ''' row per call.
        ''' </summary>
        <OperationContract()>
        Sub UpdateaaBNDInflationIndexPdf(ByVal DTInflationIndex As dsSDFBond.aaBNDInflationIndexDataTable)
        <OperationContract()>
        Sub UpdateaaBndRatingPdf(ByVal tblBNDRatingPDFCreate As dsSDFBond.aaBndRatingPdfDataTable)
        <OperationContract()>
        Sub UpdateBNDCashflowRateDT(ByVal DTRate As dsSDFBond.aaBNDVariableRateSdfDataTable)
    End Interface

End Namespace
