' Stand-in for the application server's CALSAVOTranService: answers from the in-memory store.
Imports FendarenServiceRef.RS_CALSAVOTran

Namespace Services

    Partial Public Class CALSAVOTranService
        Implements ICALSAVOTranService

        Public Function GetAmlaRelatedPartiesByPrincipalRpTypeFullname(ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As dsCALSAVOTran.aaAAAAmlaRelatedPartiesDataTable Implements ICALSAVOTranService.GetAmlaRelatedPartiesByPrincipalRpTypeFullname
            Return Rows(New dsCALSAVOTran.aaAAAAmlaRelatedPartiesDataTable, "Principal", p1, "RpType", p2, "Fullname", p3)
        End Function

        Public Sub UpdateAmlaRelatedParties(ByVal DT As dsCALSAVOTran.aaAAAAmlaRelatedPartiesDataTable) Implements ICALSAVOTranService.UpdateAmlaRelatedParties
            Save(DT)
        End Sub

    End Class

End Namespace
