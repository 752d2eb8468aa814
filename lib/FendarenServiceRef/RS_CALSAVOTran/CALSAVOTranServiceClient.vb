' Stand-in for the CALSAVOTranService client of the RS_CALSAVOTran service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_CALSAVOTran

    Partial Public Class CALSAVOTranServiceClient
        Inherits ClientBase(Of ICALSAVOTranService)
        Implements ICALSAVOTranService

        ''' <summary>
        ''' The caller supplies the binding and address, and each method forwards to Channel
        ''' unchanged.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' The three search values go to the service as given. The returned table is a new object
        ''' built from the reply.
        ''' </summary>
        Public Function GetAmlaRelatedPartiesByPrincipalRpTypeFullname(ByVal Principal As String, ByVal RpType As String, ByVal Fullname As String) As dsCALSAVOTran.aaAAAAmlaRelatedPartiesDataTable Implements ICALSAVOTranService.GetAmlaRelatedPartiesByPrincipalRpTypeFullname
            Return Channel.GetAmlaRelatedPartiesByPrincipalRpTypeFullname(Principal, RpType, Fullname)
        End Function

        ''' <summary>
        ''' The table is passed ByVal, so the service's edits are not returned, and the caller's
        ''' rows keep their own RowState after the call.
        ''' </summary>
        Public Sub UpdateAmlaRelatedParties(ByVal DT As dsCALSAVOTran.aaAAAAmlaRelatedPartiesDataTable) Implements ICALSAVOTranService.UpdateAmlaRelatedParties
            Channel.UpdateAmlaRelatedParties(DT)
        End Sub

    End Class

End Namespace
