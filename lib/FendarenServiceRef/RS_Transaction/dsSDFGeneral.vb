' Stand-in for the typed dataset dsSDFGeneral of the RS_Transaction service reference (its tables are in dsSDFGeneral.TABLE.vb).
Namespace RS_Transaction

    Partial Public Class dsSDFGeneral
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFGeneral"
        End Sub

    End Class

End Namespace
