' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.SeriesPointKey.
Namespace DevExpress.XtraCharts
    Public Enum SeriesPointKey
        Argument = 0
        Value_1 = 1
        Value_2 = 2
        Value = 3
    End Enum
End Namespace
