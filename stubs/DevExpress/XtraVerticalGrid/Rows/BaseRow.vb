' Stand-in for the DevExpress WinForms suite: DevExpress.XtraVerticalGrid.Rows.BaseRow.
Namespace DevExpress.XtraVerticalGrid.Rows
    Public Class BaseRow
        Public Property Name As String
        Public Property Height As Integer
        Public Property Visible As Boolean = True
        Public Property Expanded As Boolean = True
        Public Property Tag As Object
        Public ReadOnly Property Properties As New RowProperties()
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearanceCell As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearanceHeader As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property ChildRows As New DevExpress.XtraVerticalGrid.VGridRows(Nothing)
    End Class
End Namespace
