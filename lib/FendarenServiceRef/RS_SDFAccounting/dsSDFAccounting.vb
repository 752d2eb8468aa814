' Stand-in for the typed dataset dsSDFAccounting of the RS_SDFAccounting service reference (its tables are in dsSDFAccounting.TABLE.vb).
Namespace RS_SDFAccounting

    Partial Public Class dsSDFAccounting
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFAccounting"
        End Sub

    End Class

End Namespace
