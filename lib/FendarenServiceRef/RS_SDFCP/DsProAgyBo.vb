' Stand-in for the typed dataset DsProAgyBo of the RS_SDFCP service reference (its tables are in DsProAgyBo.TABLE.vb).
Namespace RS_SDFCP

    Partial Public Class DsProAgyBo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProAgyBo"
        End Sub

    End Class

End Namespace
