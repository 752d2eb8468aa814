' Stand-in for the typed dataset dsClAutoWizard of the RS_AutoWizard service reference (its tables are in dsClAutoWizard.TABLE.vb).
Namespace RS_AutoWizard

    Partial Public Class dsClAutoWizard
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsClAutoWizard"
        End Sub

    End Class

End Namespace
