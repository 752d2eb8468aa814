' Stand-in for the typed dataset dsSDFSODEOD of the RS_SDFSODEOD service reference (its tables are in dsSDFSODEOD.TABLE.vb).
Namespace RS_SDFSODEOD

    Partial Public Class dsSDFSODEOD
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFSODEOD"
        End Sub

    End Class

End Namespace
