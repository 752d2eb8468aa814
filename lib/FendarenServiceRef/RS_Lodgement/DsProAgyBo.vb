' Stand-in for the typed dataset DsProAgyBo of the RS_Lodgement service reference (its tables are in DsProAgyBo.TABLE.vb).
Namespace RS_Lodgement

    Partial Public Class DsProAgyBo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsProAgyBo"
        End Sub

    End Class

End Namespace
