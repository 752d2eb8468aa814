' Stand-in for the typed dataset DsProCshBo of the RS_CashService service reference (its tables are in DsProCshBo.TABLE.vb).
Namespace RS_CashService

    Partial Public Class DsProCshBo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProCshBo"
        End Sub

    End Class

End Namespace
