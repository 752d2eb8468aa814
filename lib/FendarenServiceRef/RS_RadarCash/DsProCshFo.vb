' Stand-in for the typed dataset DsProCshFo of the RS_RadarCash service reference (its tables are in DsProCshFo.TABLE.vb).
Namespace RS_RadarCash

    Partial Public Class DsProCshFo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProCshFo"
        End Sub

    End Class

End Namespace
