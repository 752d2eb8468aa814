' Stand-in for the typed dataset DsMain of the LOGIFY service reference (its tables are in DsMain.TABLE.vb).
Namespace LOGIFY

    Partial Public Class DsMain
        Inherits DataSet

        Public Sub New()
            DataSetName = "DsMain"
        End Sub

    End Class

End Namespace
