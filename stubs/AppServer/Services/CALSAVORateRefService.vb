' Stand-in for the application server's CALSAVORateRefService: answers from the in-memory store.
Imports FendarenServiceRef.RS_CALSAVORateRef

Namespace Services

    Partial Public Class CALSAVORateRefService
        Implements ICALSAVORateRefService

        Public Function GetSpIndexRate(ByVal qIndexBenchMark As String, ByVal dtpStartDate As Date, ByVal dtpEndDate As Date) As dsCALSAVORateRef.BoAAASpIndexIntRateTrnDataTable Implements ICALSAVORateRefService.GetSpIndexRate
            ' The rates of the value dates between the two dates, the benchmark as a pattern (%% for all).
            Return FilteredBetween(New dsCALSAVORateRef.BoAAASpIndexIntRateTrnDataTable, "ValueDate", dtpStartDate, dtpEndDate, "qIndexBenchmark", qIndexBenchMark)
        End Function

        Public Sub UpdateBoAAASpIndexIntRateTrn(ByVal dtSPRate As dsCALSAVORateRef.BoAAASpIndexIntRateTrnDataTable) Implements ICALSAVORateRefService.UpdateBoAAASpIndexIntRateTrn
            Save(dtSPRate)
        End Sub

        Public Function SPIndexRateUpload(ByVal p1 As String, ByVal Upload As String, ByVal dtRateGrid As DataTable) As String Implements ICALSAVORateRefService.SPIndexRateUpload
            ' The uploaded rows (value date, benchmark, rate) become index rates of their dates.
            dtRateGrid.TableName = "BoAAASpIndexIntRateTrn"
            Return Save(dtRateGrid) & " rate(s) uploaded."
        End Function

    End Class

End Namespace
