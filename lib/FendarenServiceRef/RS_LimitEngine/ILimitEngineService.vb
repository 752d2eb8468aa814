' Stand-in for the LimitEngineService service contract of the RS_LimitEngine service reference.
Imports System.ServiceModel

Namespace RS_LimitEngine

    <ServiceContract()>
    Partial Public Interface ILimitEngineService
        <OperationContract()>
        Function GetFoTempWorkingTrnByUser(ByVal KeyInBy As String) As DsProRskMo.FoTempWorkingTrnDataTable
        <OperationContract()>
        Sub UpdateFoTempWorkingTrn(ByVal dt As DsProRskMo.FoTempWorkingTrnDataTable)
    End Interface

End Namespace
