' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.LegendMarkerMode.
Namespace DevExpress.XtraCharts
    Public Enum LegendMarkerMode
        Marker = 0
        CheckBox = 1
        CheckBoxAndMarker = 2
        MarkerAndCheckBox = 3
        LineOnly = 4
        None = 5
    End Enum
End Namespace
