' Stand-in for the typed dataset DsProGenAc of the RS_AssetClassPricingService service reference (its tables are in DsProGenAc.TABLE.vb).
Namespace RS_AssetClassPricingService

    Partial Public Class DsProGenAc
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProGenAc"
        End Sub

    End Class

End Namespace
