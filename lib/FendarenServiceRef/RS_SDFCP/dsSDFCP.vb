' Stand-in for the typed dataset dsSDFCP of the RS_SDFCP service reference (its tables are in dsSDFCP.TABLE.vb).
Namespace RS_SDFCP

    Partial Public Class dsSDFCP
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsSDFCP"
        End Sub

    End Class

End Namespace
