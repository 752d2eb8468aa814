' Stand-in for the application server's SDFCashService: answers from the in-memory store.
Imports FendarenServiceRef.RS_SDFCash

Namespace Services

    Partial Public Class SDFCashService
        Implements ISDFCashService

        Public Function getAllCshType() As dsSDFCash.aaCshTypeSdfDataTable Implements ISDFCashService.getAllCshType
            Return Filtered(New dsSDFCash.aaCshTypeSdfDataTable)
        End Function

        Public Function GetCashValidCounterGroup() As dsSDFCash.FoCshValidCPGroupPdfDataTable Implements ISDFCashService.GetCashValidCounterGroup
            Return Filtered(New dsSDFCash.FoCshValidCPGroupPdfDataTable)
        End Function

        Public Function GetCashValidCounterGroupByID(ByVal CPGroupID As String) As dsSDFCash.FoCshValidCPGroupPdfDataTable Implements ISDFCashService.GetCashValidCounterGroupByID
            Return Filtered(New dsSDFCash.FoCshValidCPGroupPdfDataTable, "qCshCPGroup", CPGroupID)
        End Function

        Public Function GetCshCounterParty(ByVal qCPCode As String) As dsSDFCash.aaCshCounterPartyPdfDataTable Implements ISDFCashService.GetCshCounterParty
            Return Filtered(New dsSDFCash.aaCshCounterPartyPdfDataTable, "qCPCode", qCPCode)
        End Function

        Public Function GetCshCPList() As dsSDFCash.aaCshCounterPartyPdfDataTable Implements ISDFCashService.GetCshCPList
            Return Filtered(New dsSDFCash.aaCshCounterPartyPdfDataTable)
        End Function

        Public Function GetCshSecurityByStockCode(ByVal StockCode As String) As dsSDFCash.aaCshSecurityPdfDataTable Implements ISDFCashService.GetCshSecurityByStockCode
            Return Filtered(New dsSDFCash.aaCshSecurityPdfDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetCshSecurityDataByStock(ByVal StockCode As String) As dsSDFCash.pvaaCshSecurityPdfSelectDataTable Implements ISDFCashService.GetCshSecurityDataByStock
            Return FilteredFrom("aaCshSecurityPdf", New dsSDFCash.pvaaCshSecurityPdfSelectDataTable, "qStockCode", StockCode)
        End Function

        Public Function GetFoCshCPGroupPdfByCPGroup(ByVal CPGroupID As String) As dsSDFCash.FoCshCPGroupPdfDataTable Implements ISDFCashService.GetFoCshCPGroupPdfByCPGroup
            Return Filtered(New dsSDFCash.FoCshCPGroupPdfDataTable, "qCshCPGroup", CPGroupID)
        End Function

        Public Sub UpdateCashValidCounterGroup(ByVal MyFoCshValidCPGroup As dsSDFCash.FoCshValidCPGroupPdfDataTable) Implements ISDFCashService.UpdateCashValidCounterGroup
            Save(MyFoCshValidCPGroup)
        End Sub

        Public Sub UpdateCshCounterParty(ByVal CshCounterParty As dsSDFCash.aaCshCounterPartyPdfDataTable) Implements ISDFCashService.UpdateCshCounterParty
            Save(CshCounterParty)
        End Sub

        Public Sub UpdateFoCshCPGroupPdfByCPGroup(ByVal tmpdsFoCshCPGroupPdf As dsSDFCash.FoCshCPGroupPdfDataTable) Implements ISDFCashService.UpdateFoCshCPGroupPdfByCPGroup
            Save(tmpdsFoCshCPGroupPdf)
        End Sub

    End Class

End Namespace
