' Stand-in for the ExcelService service contract of the RS_ExcelReport service reference.
Imports System.ServiceModel

Namespace RS_ExcelReport

    <ServiceContract()>
    Partial Public Interface IExcelService
        <OperationContract()>
        Sub Multipurpose(ByVal action As String, ByVal dt As DataTable)
        ''' <summary>
        ''' On the wire this operation is named GetParamList, so GetParamNames maps to the service
        ''' operation of that name; the client's GetParamList is a separate local helper.
        ''' </summary>
        <OperationContract(Name:="GetParamList")>
        Function GetParamNames(ByVal procedureName As String) As String()
        ''' <summary>
        ''' dt is ByRef, so the table the service fills comes back to the caller.
        ''' </summary>
        <OperationContract()>
        Sub GetReportData(ByVal procedureName As String, ByVal tableName As String, ByRef dt As DataTable, ByVal parameterValues As String())
    End Interface

End Namespace
