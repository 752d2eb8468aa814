' Stand-in for the typed dataset dsSDFEquity of the RS_SDFEquity service reference (its tables are in dsSDFEquity.TABLE.vb).
Namespace RS_SDFEquity

    Partial Public Class dsSDFEquity
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFEquity"
        End Sub

    End Class

End Namespace
