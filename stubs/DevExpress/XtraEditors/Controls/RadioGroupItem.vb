' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Controls.RadioGroupItem (an option of a radio group).
Namespace DevExpress.XtraEditors.Controls
    Public Class RadioGroupItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Sub New(value As Object, description As String, enabled As Boolean)
            Me.New(value, description)
            Me.Enabled = enabled
        End Sub
        Public Sub New(value As Object, description As String, enabled As Boolean, tag As Object)
            Me.New(value, description, enabled)
            Me.Tag = tag
        End Sub
        Public Sub New(value As Object, description As String, enabled As Boolean, tag As Object, accessibleName As String)
        Me.New(value, description, enabled, tag)
        Me.AccessibleName = accessibleName
    End Sub
    Public Property AccessibleName As String
    Public Property Value As Object
        Public Property Description As String = ""
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class
End Namespace
