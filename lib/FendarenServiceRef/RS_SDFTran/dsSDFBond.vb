' Stand-in for the typed dataset dsSDFBond of the RS_SDFTran service reference (its tables are in dsSDFBond.TABLE.vb).
Namespace RS_SDFTran

    Partial Public Class dsSDFBond
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFBond"
        End Sub

    End Class

End Namespace
