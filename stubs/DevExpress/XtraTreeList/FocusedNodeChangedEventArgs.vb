' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.FocusedNodeChangedEventArgs.
Namespace DevExpress.XtraTreeList
    Public Class FocusedNodeChangedEventArgs
        Inherits DevExpress.XtraTreeList.NodeEventArgs

        Public Sub New(oldNode As DevExpress.XtraTreeList.Nodes.TreeListNode, node As DevExpress.XtraTreeList.Nodes.TreeListNode)
            MyBase.New(node)
            Me.OldNode = oldNode
        End Sub

        Public ReadOnly Property OldNode As DevExpress.XtraTreeList.Nodes.TreeListNode
    End Class
End Namespace
