' Stand-in for the typed dataset DsProGenUp of the RS_UnitPricing service reference (its tables are in DsProGenUp.TABLE.vb).
Namespace RS_UnitPricing

    Partial Public Class DsProGenUp
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProGenUp"
        End Sub

    End Class

End Namespace
