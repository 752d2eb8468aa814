' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridAppearances.
Namespace DevExpress.XtraPivotGrid
    ''' <summary>
    ''' Kept only: the stub grid paints no cells with these, unlike DevExpress.
    ''' </summary>
    Public Class PivotGridAppearances
        Public ReadOnly Property Cell As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property CustomTotalCell As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FieldValue As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FieldValueGrandTotal As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FieldValueTotal As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property TotalCell As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property GrandTotalCell As New DevExpress.Utils.AppearanceObject()
    End Class
End Namespace
