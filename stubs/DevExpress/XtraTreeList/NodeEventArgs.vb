' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.NodeEventArgs.
Namespace DevExpress.XtraTreeList
    Public Class NodeEventArgs
        Inherits EventArgs

        Public Sub New(node As DevExpress.XtraTreeList.Nodes.TreeListNode)
            Me.Node = node
        End Sub

        Public ReadOnly Property Node As DevExpress.XtraTreeList.Nodes.TreeListNode
    End Class
End Namespace
