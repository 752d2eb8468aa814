' Stand-in for the typed dataset dsClSetting of the RS_Setting service reference (its tables are in dsClSetting.TABLE.vb).
Namespace RS_Setting

    Partial Public Class dsClSetting
        Inherits DataSet

        Public Sub New()
            DataSetName = "dsClSetting"
        End Sub

    End Class

End Namespace
