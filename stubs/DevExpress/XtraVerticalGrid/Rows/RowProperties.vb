' Stand-in for the DevExpress WinForms suite: DevExpress.XtraVerticalGrid.Rows.RowProperties.
Namespace DevExpress.XtraVerticalGrid.Rows
    Public Class RowProperties
        Public Property Caption As String
        Public Property FieldName As String
        Public Property [ReadOnly] As Boolean
        Public Property Value As Object
        Public Property UnboundType As DevExpress.Data.UnboundColumnType
        Public ReadOnly Property Format As New DevExpress.Utils.FormatInfo()
    End Class
End Namespace
