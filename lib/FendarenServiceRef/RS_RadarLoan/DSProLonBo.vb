' Stand-in for the typed dataset DSProLonBo of the RS_RadarLoan service reference (its tables are in DSProLonBo.TABLE.vb).
Namespace RS_RadarLoan

    Partial Public Class DSProLonBo
        Inherits DataSet

        Public Sub New()
            DataSetName = "DSProLonBo"
        End Sub

    End Class

End Namespace
