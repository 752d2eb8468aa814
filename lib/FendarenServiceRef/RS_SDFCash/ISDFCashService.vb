' Stand-in for the SDFCashService service contract of the RS_SDFCash service reference.
Imports System.ServiceModel

Namespace RS_SDFCash

    <ServiceContract()>
    Partial Public Interface ISDFCashService
        ''' <summary>
        ''' Service contract: each member is an operation whose typed table is serialized back to
        ''' the caller. Operations default to request-reply, so callers wait for a reply.
        ''' </summary>
        <OperationContract()>
        Function getAllCshType() As dsSDFCash.aaCshTypeSdfDataTable
        <OperationContract()>
        Function GetCashValidCounterGroup() As dsSDFCash.FoCshValidCPGroupPdfDataTable
        <OperationContract()>
        Function GetCashValidCounterGroupByID(ByVal CPGroupID As String) As dsSDFCash.FoCshValidCPGroupPdfDataTable
        <OperationContract()>
        Function GetCshCounterParty(ByVal qCPCode As String) As dsSDFCash.aaCshCounterPartyPdfDataTable
        <OperationContract()>
        Function GetCshCPList() As dsSDFCash.aaCshCounterPartyPdfDataTable
        <OperationContract()>
        Function GetCshSecurityByStockCode(ByVal StockCode As String) As dsSDFCash.aaCshSecurityPdfDataTable
        <OperationContract()>
        Function GetCshSecurityDataByStock(ByVal StockCode As String) As dsSDFCash.pvaaCshSecurityPdfSelectDataTable
        <OperationContract()>
        Function GetFoCshCPGroupPdfByCPGroup(ByVal CPGroupID As String) As dsSDFCash.FoCshCPGroupPdfDataTable
        ''' <summary>
        ''' The Update operations return nothing, but they are still request-reply, not one-way. A
        ''' service fault therefore reaches the caller as an exception.
        ''' </summary>
        <OperationContract()>
        Sub UpdateCashValidCounterGroup(ByVal MyFoCshValidCPGroup As dsSDFCash.FoCshValidCPGroupPdfDataTable)
        <OperationContract()>
        Sub UpdateCshCounterParty(ByVal CshCounterParty As dsSDFCash.aaCshCounterPartyPdfDataTable)
        <OperationContract()>
        Sub UpdateFoCshCPGroupPdfByCPGroup(ByVal tmpdsFoCshCPGroupPdf As dsSDFCash.FoCshCPGroupPdfDataTable)
    End Interface

End Namespace
