' Stand-in for the CALSAVORateRefService client of the RS_CALSAVORateRef service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_CALSAVORateRef

    Partial Public Class CALSAVORateRefServiceClient
        Inherits ClientBase(Of ICALSAVORateRefService)
        Implements ICALSAVORateRefService

        ''' <summary>
        ''' The endpoint and binding come from the caller, not from a configuration section, and
        ''' each method below forwards to Channel unchanged.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' The three arguments go to the service as given. No date-order check is made here, so a
        ''' start date later than the end date is passed through.
        ''' </summary>
        Public Function GetSpIndexRate(ByVal qIndexBenchMark As String, ByVal dtpStartDate As Date, ByVal dtpEndDate As Date) As dsCALSAVORateRef.BoAAASpIndexIntRateTrnDataTable Implements ICALSAVORateRefService.GetSpIndexRate
            Return Channel.GetSpIndexRate(qIndexBenchMark, dtpStartDate, dtpEndDate)
        End Function

        Public Sub UpdateBoAAASpIndexIntRateTrn(ByVal dtSPRate As dsCALSAVORateRef.BoAAASpIndexIntRateTrnDataTable) Implements ICALSAVORateRefService.UpdateBoAAASpIndexIntRateTrn
            Channel.UpdateBoAAASpIndexIntRateTrn(dtSPRate)
        End Sub

        ''' <summary>
        ''' dtRateGrid is serialized with the request, so it needs a TableName. The String result is
        ''' whatever the service returns.
        ''' </summary>
        Public Function SPIndexRateUpload(ByVal p1 As String, ByVal Upload As String, ByVal dtRateGrid As DataTable) As String Implements ICALSAVORateRefService.SPIndexRateUpload
            Return Channel.SPIndexRateUpload(p1, Upload, dtRateGrid)
        End Function

    End Class

End Namespace
