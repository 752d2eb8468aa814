' Stand-in for the application server's CALSAVOTranService: answers from the in-memory store.
Imports FendarenServiceRef.RS_CALSAVOTran

Namespace Services

    Partial Public Class CALSAVOTranService
        Implements ICALSAVOTranService

        Public Function GetAmlaRelatedPartiesByPrincipalRpTypeFullname(ByVal Principal As String, ByVal RpType As String, ByVal Fullname As String) As dsCALSAVOTran.aaAAAAmlaRelatedPartiesDataTable Implements ICALSAVOTranService.GetAmlaRelatedPartiesByPrincipalRpTypeFullname
            Return Rows(New dsCALSAVOTran.aaAAAAmlaRelatedPartiesDataTable, "Principal", Principal, "RpType", RpType, "Fullname", Fullname)
        End Function

        Public Sub UpdateAmlaRelatedParties(ByVal DT As dsCALSAVOTran.aaAAAAmlaRelatedPartiesDataTable) Implements ICALSAVOTranService.UpdateAmlaRelatedParties
            Save(DT)
        End Sub

    End Class

End Namespace
