' Stand-in for the application server's CALSAVORateRefService: answers from the in-memory store.
Imports FendarenServiceRef.RS_CALSAVORateRef

Namespace Services

    Partial Public Class CALSAVORateRefService
        Implements ICALSAVORateRefService

        Public Function GetSpIndexRate(ByVal qIndexBenchMark As String, ByVal dtpStartDate As Date, ByVal dtpEndDate As Date) As dsCALSAVORateRef.BoAAASpIndexIntRateTrnDataTable Implements ICALSAVORateRefService.GetSpIndexRate
            Return Rows(New dsCALSAVORateRef.BoAAASpIndexIntRateTrnDataTable, "qIndexBenchmark", qIndexBenchMark)
        End Function

        Public Sub UpdateBoAAASpIndexIntRateTrn(ByVal dtSPRate As dsCALSAVORateRef.BoAAASpIndexIntRateTrnDataTable) Implements ICALSAVORateRefService.UpdateBoAAASpIndexIntRateTrn
            Save(dtSPRate)
        End Sub

        Public Function SPIndexRateUpload(ByVal p1 As String, ByVal Upload As String, ByVal dtRateGrid As DataTable) As String Implements ICALSAVORateRefService.SPIndexRateUpload
            Return ""
        End Function

    End Class

End Namespace
