' Stand-in for the ExcelService client of the RS_ExcelReport service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_ExcelReport

    Partial Public Class ExcelServiceClient
        Inherits ClientBase(Of IExcelService)
        Implements IExcelService

        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        Public Sub Multipurpose(ByVal action As String, ByVal dt As DataTable) Implements IExcelService.Multipurpose
            Channel.Multipurpose(action, dt)
        End Sub

        ''' <summary>
        ''' Calls the operation that appears on the wire as GetParamList.
        ''' </summary>
        Public Function GetParamNames(ByVal procedureName As String) As String() Implements IExcelService.GetParamNames
            Return Channel.GetParamNames(procedureName)
        End Function

        Public Sub GetReportData(ByVal procedureName As String, ByVal tableName As String, ByRef dt As DataTable, ByVal parameterValues As String()) Implements IExcelService.GetReportData
            Channel.GetReportData(procedureName, tableName, dt, parameterValues)
        End Sub

        ''' <summary>
        ''' A local helper, not a contract operation. It makes one GetParamNames call and wraps each
        ''' returned name, in order, in a SqlParameter valued DBNull.Value; two names give a
        ''' two-element array. A Nothing reply makes Select throw ArgumentNullException.
        ''' </summary>
        Public Function GetParamList(ByVal procedureName As String) As SqlClient.SqlParameter()
            Return GetParamNames(procedureName).Select(Function(n) New SqlClient.SqlParameter(n, DBNull.Value)).ToArray()
        End Function

    End Class

End Namespace
