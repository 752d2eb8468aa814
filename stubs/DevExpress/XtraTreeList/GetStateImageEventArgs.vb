' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.GetStateImageEventArgs.
Namespace DevExpress.XtraTreeList
    Public Class GetStateImageEventArgs
        Inherits DevExpress.XtraTreeList.NodeEventArgs

        Public Sub New(node As DevExpress.XtraTreeList.Nodes.TreeListNode)
            MyBase.New(node)
        End Sub

        Public Property NodeImageIndex As Integer = -1
    End Class
End Namespace
