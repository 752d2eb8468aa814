' Stand-in for the application server's CALSAVOSystemService: answers from the in-memory store.
Imports FendarenServiceRef.RS_CALSAVOSystem

Namespace Services

    Partial Public Class CALSAVOSystemService
        Implements ICALSAVOSystemService

        Public Function GetBoAAADiminutionPctTrnByDateStock(ByVal DtDate As Date, ByVal CmbAgency As String, ByVal TxtStage As Integer, ByVal TxtSecured As Integer, ByVal CmbRank As Double) As dsCALSAVOSystem.BoAAADiminutionPctTrnDataTable Implements ICALSAVOSystemService.GetBoAAADiminutionPctTrnByDateStock
            Return Rows(New dsCALSAVOSystem.BoAAADiminutionPctTrnDataTable, "DiminutionDate", DtDate.Date, "Agency", CmbAgency, "Stage", TxtStage, "Secured", TxtSecured, "qRank", CmbRank)
        End Function

        Public Sub UpdateBoAAADiminutionPctTrn(ByVal ds As dsCALSAVOSystem.BoAAADiminutionPctTrnDataTable) Implements ICALSAVOSystemService.UpdateBoAAADiminutionPctTrn
            Save(ds)
        End Sub

    End Class

End Namespace
