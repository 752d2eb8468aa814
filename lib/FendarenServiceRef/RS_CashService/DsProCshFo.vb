' Stand-in for the typed dataset DsProCshFo of the RS_CashService service reference (its tables are in DsProCshFo.TABLE.vb).
Namespace RS_CashService

    Partial Public Class DsProCshFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProCshFo"
        End Sub

    End Class

End Namespace
