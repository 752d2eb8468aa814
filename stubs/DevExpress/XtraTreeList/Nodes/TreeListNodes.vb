' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.Nodes.TreeListNodes.
Namespace DevExpress.XtraTreeList.Nodes
    ''' <summary>
    ''' Each added node's TreeNode is mirrored into a WinForms TreeView, at the root or under its
    ''' parent, unlike the real TreeList, which draws its nodes itself.
    ''' </summary>
    Public Class TreeListNodes
        Implements IEnumerable(Of TreeListNode)

        Private ReadOnly m_Owner As DevExpress.XtraTreeList.TreeList
        Private ReadOnly m_Parent As TreeListNode
        Private ReadOnly m_List As New List(Of TreeListNode)

        Friend Sub New(owner As DevExpress.XtraTreeList.TreeList, parent As TreeListNode)
            m_Owner = owner
            m_Parent = parent
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As TreeListNode
            Get
                Return m_List(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Friend Sub AddNode(n As TreeListNode)
            n.ParentNode = m_Parent
            m_List.Add(n)
            n.TreeNode.Text = m_Owner.TextOf(n)
            If m_Parent Is Nothing Then
                m_Owner.Controls.OfType(Of System.Windows.Forms.TreeView)().First().Nodes.Add(n.TreeNode)
            Else
                m_Parent.TreeNode.Nodes.Add(n.TreeNode)
            End If
        End Sub

        Friend Sub Clear()
            m_List.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of TreeListNode) Implements IEnumerable(Of TreeListNode).GetEnumerator
            Return m_List.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_List.GetEnumerator()
        End Function
    End Class
End Namespace
