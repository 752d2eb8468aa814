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
        Private m_description As String = ""
        Private m_enabled As Boolean = True
        ' A caption or Enabled changed after the items were laid out shows on the group.
        Friend Event Changed As EventHandler
        Public Property Description As String
            Get
                Return m_description
            End Get
            Set(value As String)
                m_description = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return m_enabled
            End Get
            Set(value As Boolean)
                m_enabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Tag As Object
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class
End Namespace
