' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.ListBoxItem (an item of a list box).
Namespace DevExpress.XtraEditors.Controls
    Public Class ListBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property Tag As Object
        Public Overrides Function ToString() As String
            If Not String.IsNullOrEmpty(Description) Then Return Description
            Return If(Value Is Nothing, "", Value.ToString())
        End Function
    End Class
End Namespace
