' Stand-in for the LOGIFYService service contract of the LOGIFY service reference.
Imports System.ServiceModel

Namespace LOGIFY

    <ServiceContract()>
    Partial Public Interface ILOGIFYService
        <OperationContract()>
        Sub UpdateEventTrn(ByVal linqLogifyProxy As DsMain.EventTrnDataTable)
    End Interface

End Namespace
