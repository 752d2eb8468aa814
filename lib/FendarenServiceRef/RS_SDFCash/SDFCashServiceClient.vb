' Stand-in for the SDFCashService client of the RS_SDFCash service reference.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

Namespace RS_SDFCash

    Partial Public Class SDFCashServiceClient
        Inherits ClientBase(Of ISDFCashService)
        Implements ISDFCashService

        ''' <summary>
        ''' The caller supplies both the binding and the endpoint address, so no configuration file
        ''' entry is needed. The caller also owns closing or aborting the client.
        ''' </summary>
        Public Sub New(ByVal binding As Binding, ByVal remoteAddress As EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Each method forwards straight to Channel, which ClientBase opens on first use.
        ''' Communication errors and faults pass to the caller uncaught.
        ''' </summary>
        Public Function getAllCshType() As dsSDFCash.aaCshTypeSdfDataTable Implements ISDFCashService.getAllCshType
            Return Channel.getAllCshType()
        End Function

        Public Function GetCashValidCounterGroup() As dsSDFCash.FoCshValidCPGroupPdfDataTable Implements ISDFCashService.GetCashValidCounterGroup
            Return Channel.GetCashValidCounterGroup()
        End Function

        ''' <summary>
        ''' The group ID is sent as given; checking it is left to the service.
        ''' </summary>
        Public Function GetCashValidCounterGroupByID(ByVal CPGroupID As String) As dsSDFCash.FoCshValidCPGroupPdfDataTable Implements ISDFCashService.GetCashValidCounterGroupByID
            Return Channel.GetCashValidCounterGroupByID(CPGroupID)
        End Function

        ''' <summary>
        ''' Returns whatever table the service sends, which may be empty if no counterparty matches
        ''' qCPCode.
        ''' </summary>
        Public Function GetCshCounterParty(ByVal qCPCode As String) As dsSDFCash.aaCshCounterPartyPdfDataTable Implements ISDFCashService.GetCshCounterParty
            Return Channel.GetCshCounterParty(qCPCode)
        End Function

        Public Function GetCshCPList() As dsSDFCash.aaCshCounterPartyPdfDataTable Implements ISDFCashService.GetCshCPList
            Return Channel.GetCshCPList()
        End Function

        ''' <summary>
        ''' GetCshSecurityByStockCode and GetCshSecurityDataByStock take the same argument but
        ''' return different table types.
        ''' </summary>
        Public Function GetCshSecurityByStockCode(ByVal StockCode As String) As dsSDFCash.aaCshSecurityPdfDataTable Implements ISDFCashService.GetCshSecurityByStockCode
            Return Channel.GetCshSecurityByStockCode(StockCode)
        End Function

        Public Function GetCshSecurityDataByStock(ByVal StockCode As String) As dsSDFCash.pvaaCshSecurityPdfSelectDataTable Implements ISDFCashService.GetCshSecurityDataByStock
            Return Channel.GetCshSecurityDataByStock(StockCode)
        End Function

        Public Function GetFoCshCPGroupPdfByCPGroup(ByVal CPGroupID As String) As dsSDFCash.FoCshCPGroupPdfDataTable Implements ISDFCashService.GetFoCshCPGroupPdfByCPGroup
            Return Channel.GetFoCshCPGroupPdfByCPGroup(CPGroupID)
        End Function

        ''' <summary>
        ''' Sends the whole table to the service. Its content and row states are whatever the caller
        ''' left in it before the call.
        ''' </summary>
        Public Sub UpdateCashValidCounterGroup(ByVal MyFoCshValidCPGroup As dsSDFCash.FoCshValidCPGroupPdfDataTable) Implements ISDFCashService.UpdateCashValidCounterGroup
            Channel.UpdateCashValidCounterGroup(MyFoCshValidCPGroup)
        End Sub

        Public Sub UpdateCshCounterParty(ByVal CshCounterParty As dsSDFCash.aaCshCounterPartyPdfDataTable) Implements ISDFCashService.UpdateCshCounterParty
            Channel.UpdateCshCounterParty(CshCounterParty)
        End Sub

        ''' <summary>
        ''' After a communication failure the channel becomes Faulted and later calls on this client
        ''' throw; abort it and create a new client.
        ''' </summary>
        Public Sub UpdateFoCshCPGroupPdfByCPGroup(ByVal tmpdsFoCshCPGroupPdf As dsSDFCash.FoCshCPGroupPdfDataTable) Implements ISDFCashService.UpdateFoCshCPGroupPdfByCPGroup
            Channel.UpdateFoCshCPGroupPdfByCPGroup(tmpdsFoCshCPGroupPdf)
        End Sub

    End Class

End Namespace
