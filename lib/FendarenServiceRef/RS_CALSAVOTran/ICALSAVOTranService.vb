' Stand-in for the CALSAVOTranService service contract of the RS_CALSAVOTran service reference.
Imports System.ServiceModel

Namespace RS_CALSAVOTran

    <ServiceContract()>
    Partial Public Interface ICALSAVOTranService
        <OperationContract()>
        Function GetAmlaRelatedPartiesByPrincipalRpTypeFullname(ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As dsCALSAVOTran.aaAAAAmlaRelatedPartiesDataTable
        <OperationContract()>
        Sub UpdateAmlaRelatedParties(ByVal DT As dsCALSAVOTran.aaAAAAmlaRelatedPartiesDataTable)
    End Interface

End Namespace
