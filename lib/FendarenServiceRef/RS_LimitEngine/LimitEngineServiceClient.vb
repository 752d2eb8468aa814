' Stand-in for the LimitEngineService client of the RS_LimitEngine service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_LimitEngine

    Partial Public Class LimitEngineServiceClient
        Inherits ClientBase(Of ILimitEngineService)
        Implements ILimitEngineService

        ''' <summary>
        ''' Takes the binding and address directly, so no configuration entry is read. The caller
        ''' owns the client and must close it, or abort it once it has faulted.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Both calls forward to Channel unchanged, and the returned table is a new object
        ''' deserialized from the reply.
        ''' </summary>
        Public Function GetFoTempWorkingTrnByUser(ByVal KeyInBy As String) As DsProRskMo.FoTempWorkingTrnDataTable Implements ILimitEngineService.GetFoTempWorkingTrnByUser
            Return Channel.GetFoTempWorkingTrnByUser(KeyInBy)
        End Function

        Public Sub UpdateFoTempWorkingTrn(ByVal dt As DsProRskMo.FoTempWorkingTrnDataTable) Implements ILimitEngineService.UpdateFoTempWorkingTrn
            Channel.UpdateFoTempWorkingTrn(dt)
        End Sub

    End Class

End Namespace
