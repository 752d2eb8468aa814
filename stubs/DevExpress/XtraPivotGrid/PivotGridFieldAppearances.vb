' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridFieldAppearances.
Namespace DevExpress.XtraPivotGrid
    ''' <summary>
    ''' Stored only; the stub grid draws with none of these, unlike DevExpress.
    ''' </summary>
    Public Class PivotGridFieldAppearances
        Public ReadOnly Property Cell As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property CellTotal As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Header As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Value As New DevExpress.Utils.AppearanceObject()
    End Class
End Namespace
