' Stand-in for the CALSAVOTranService service contract of the RS_CALSAVOTran service reference.
Imports System.ServiceModel

Namespace RS_CALSAVOTran

    <ServiceContract()>
    Partial Public Interface ICALSAVOTranService
        <OperationContract()>
        Function GetAmlaRelatedPartiesByPrincipalRpTypeFullname(ByVal Principal As String, ByVal RpType As String, ByVal Fullname As String) As dsCALSAVOTran.aaAAAAmlaRelatedPartiesDataTable
        <OperationContract()>
        Sub UpdateAmlaRelatedParties(ByVal DT As dsCALSAVOTran.aaAAAAmlaRelatedPartiesDataTable)
    End Interface

End Namespace
