' Stand-in for the CALSAVOSystemService service contract of the RS_CALSAVOSystem service reference.
Imports System.ServiceModel

Namespace RS_CALSAVOSystem

    <ServiceContract()>
    Partial Public Interface ICALSAVOSystemService
        ''' <summary>
        ''' Both operations are request-reply, so although the update returns nothing, the caller
        ''' still waits for the service to finish or fault.
        ''' </summary>
        <OperationContract()>
        Function GetBoAAADiminutionPctTrnByDateStock(ByVal DtDate As Date, ByVal CmbAgency As String, ByVal TxtStage As Integer, ByVal TxtSecured As Integer, ByVal CmbRank As Double) As dsCALSAVOSystem.BoAAADiminutionPctTrnDataTable
        <OperationContract()>
        Sub UpdateBoAAADiminutionPctTrn(ByVal ds As dsCALSAVOSystem.BoAAADiminutionPctTrnDataTable)
    End Interface

End Namespace
