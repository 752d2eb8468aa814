' Stand-in for the DevExpress WinForms suite: DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType.
Namespace DevExpress.XtraGauges.Core.Model
    Public Enum DigitalBackgroundShapeSetType
        [Default] = 0
        Style1 = 1
        Style2 = 2
        Style3 = 3
        Style4 = 4
        Style5 = 5
        Style6 = 6
        Style7 = 7
    End Enum
End Namespace
