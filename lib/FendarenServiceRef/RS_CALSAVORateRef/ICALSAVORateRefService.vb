' Stand-in for the CALSAVORateRefService service contract of the RS_CALSAVORateRef service reference.
Imports System.ServiceModel

Namespace RS_CALSAVORateRef

    <ServiceContract()>
    Partial Public Interface ICALSAVORateRefService
        ''' <summary>
        ''' UpdateBoAAASpIndexIntRateTrn is still request-reply, so the caller waits for it to
        ''' complete. SPIndexRateUpload takes an untyped DataTable, which must carry a TableName to
        ''' serialize.
        ''' </summary>
        <OperationContract()>
        Function GetSpIndexRate(ByVal qIndexBenchMark As String, ByVal dtpStartDate As Date, ByVal dtpEndDate As Date) As dsCALSAVORateRef.BoAAASpIndexIntRateTrnDataTable
        <OperationContract()>
        Sub UpdateBoAAASpIndexIntRateTrn(ByVal dtSPRate As dsCALSAVORateRef.BoAAASpIndexIntRateTrnDataTable)
        <OperationContract()>
        Function SPIndexRateUpload(ByVal p1 As String, ByVal Upload As String, ByVal dtRateGrid As DataTable) As String
    End Interface

End Namespace
