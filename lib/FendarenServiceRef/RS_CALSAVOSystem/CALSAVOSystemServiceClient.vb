' Stand-in for the CALSAVOSystemService client of the RS_CALSAVOSystem service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_CALSAVOSystem

    Partial Public Class CALSAVOSystemServiceClient
        Inherits ClientBase(Of ICALSAVOSystemService)
        Implements ICALSAVOSystemService

        ''' <summary>
        ''' The caller supplies the binding and address, and both operations forward to Channel with
        ''' their arguments unchanged.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' The five filter values go to the service as given, with no checks here. The result is a
        ''' new table built from the reply, not an object the caller held before.
        ''' </summary>
        Public Function GetBoAAADiminutionPctTrnByDateStock(ByVal DtDate As Date, ByVal CmbAgency As String, ByVal TxtStage As Integer, ByVal TxtSecured As Integer, ByVal CmbRank As Double) As dsCALSAVOSystem.BoAAADiminutionPctTrnDataTable Implements ICALSAVOSystemService.GetBoAAADiminutionPctTrnByDateStock
            Return Channel.GetBoAAADiminutionPctTrnByDateStock(DtDate, CmbAgency, TxtStage, TxtSecured, CmbRank)
        End Function

        ''' <summary>
        ''' Sends the whole table to the service. Because the parameter is ByVal, any changes the
        ''' service makes are not copied back into the caller's table.
        ''' </summary>
        Public Sub UpdateBoAAADiminutionPctTrn(ByVal ds As dsCALSAVOSystem.BoAAADiminutionPctTrnDataTable) Implements ICALSAVOSystemService.UpdateBoAAADiminutionPctTrn
            Channel.UpdateBoAAADiminutionPctTrn(ds)
        End Sub

    End Class

End Namespace
