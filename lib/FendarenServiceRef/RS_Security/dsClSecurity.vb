' Stand-in for the typed dataset dsClSecurity of the RS_Security service reference (its tables are in dsClSecurity.TABLE.vb).
Namespace RS_Security

    Partial Public Class dsClSecurity
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsClSecurity"
        End Sub

    End Class

End Namespace
