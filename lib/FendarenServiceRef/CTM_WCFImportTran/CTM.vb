' Stand-in for the typed dataset CTM of the CTM_WCFImportTran service reference (its tables are in CTM.TABLE.vb).
Namespace CTM_WCFImportTran

    Partial Public Class CTM
        Inherits DataSet

        Public Sub New()
            DataSetName = "CTM"
        End Sub

    End Class

End Namespace
