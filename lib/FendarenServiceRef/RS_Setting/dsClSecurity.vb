' Stand-in for the typed dataset dsClSecurity of the RS_Setting service reference (its tables are in dsClSecurity.TABLE.vb).
Namespace RS_Setting

    Partial Public Class dsClSecurity
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsClSecurity"
        End Sub

    End Class

End Namespace
