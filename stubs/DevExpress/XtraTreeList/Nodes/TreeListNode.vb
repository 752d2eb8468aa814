' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.Nodes.TreeListNode.
Namespace DevExpress.XtraTreeList.Nodes
    Public Class TreeListNode
        Private ReadOnly m_Owner As DevExpress.XtraTreeList.TreeList

        Friend Sub New(owner As DevExpress.XtraTreeList.TreeList, record As Object, id As Integer)
            m_Owner = owner
            Me.Record = record
            Me.Id = id
            m_Nodes = New TreeListNodes(owner, Me)
            TreeNode = New System.Windows.Forms.TreeNode() With {.Tag = Me}
        End Sub

        Private ReadOnly m_Nodes As TreeListNodes
        Friend ReadOnly Property Record As Object
        Friend ReadOnly Property TreeNode As System.Windows.Forms.TreeNode
        Public ReadOnly Property Id As Integer
        Public Property ParentNode As TreeListNode
        Public Property Tag As Object

        Public ReadOnly Property TreeList As DevExpress.XtraTreeList.TreeList
            Get
                Return m_Owner
            End Get
        End Property

        Public ReadOnly Property Nodes As TreeListNodes
            Get
                Return m_Nodes
            End Get
        End Property

        Public ReadOnly Property HasChildren As Boolean
            Get
                Return m_Nodes.Count > 0
            End Get
        End Property

        Public ReadOnly Property Level As Integer
            Get
                Return If(ParentNode Is Nothing, 0, ParentNode.Level + 1)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return TreeNode.Checked
            End Get
            Set(value As Boolean)
                TreeNode.Checked = value
            End Set
        End Property

        ''' <summary>
        ''' Only Checked and Unchecked exist here, so setting Indeterminate reads back as Unchecked,
        ''' whereas DevExpress keeps a third, indeterminate state.
        ''' </summary>
        Public Property CheckState As System.Windows.Forms.CheckState
            Get
                Return If(TreeNode.Checked, System.Windows.Forms.CheckState.Checked, System.Windows.Forms.CheckState.Unchecked)
            End Get
            Set(value As System.Windows.Forms.CheckState)
                TreeNode.Checked = value = System.Windows.Forms.CheckState.Checked
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return TreeNode.IsExpanded
            End Get
            Set(value As Boolean)
                If value Then TreeNode.Expand() Else TreeNode.Collapse()
            End Set
        End Property

        Default Public Property Item(fieldName As String) As Object
            Get
                Return GetValue(fieldName)
            End Get
            Set(value As Object)
                SetValue(fieldName, value)
            End Set
        End Property

        Default Public Property Item(column As DevExpress.XtraTreeList.Columns.TreeListColumn) As Object
            Get
                Return GetValue(column.FieldName)
            End Get
            Set(value As Object)
                SetValue(column.FieldName, value)
            End Set
        End Property

        Public Function GetValue(fieldName As String) As Object
            Return m_Owner.GetValue(Record, fieldName)
        End Function

        Public Function GetValue(column As DevExpress.XtraTreeList.Columns.TreeListColumn) As Object
            Return m_Owner.GetValue(Record, column.FieldName)
        End Function

        Public Sub SetValue(fieldName As String, value As Object)
            m_Owner.SetValue(Record, fieldName, value)
            TreeNode.Text = m_Owner.TextOf(Me)
        End Sub

        ''' <summary>
        ''' The display text is the raw value passed through Convert.ToString, with none of the
        ''' column Format or editor formatting that DevExpress applies, so a date shows in the
        ''' current culture's default form.
        ''' </summary>
        Public Function GetDisplayText(fieldName As String) As String
            Return Convert.ToString(GetValue(fieldName))
        End Function

        Public Function GetDisplayText(column As DevExpress.XtraTreeList.Columns.TreeListColumn) As String
            If column Is Nothing Then Return ""
            Return Convert.ToString(GetValue(column.FieldName))
        End Function
    End Class
End Namespace
