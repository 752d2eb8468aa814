' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.TreeListOptionsView.
Namespace DevExpress.XtraTreeList
    Public Class TreeListOptionsView
        Public Property CheckBoxStyle As DefaultNodeCheckBoxStyle
        Public Property RootCheckBoxStyle As NodeCheckBoxStyle
        Public Property ShowCheckBoxes As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowHorzLines As Boolean = True
        Public Property ShowVertLines As Boolean = True
    End Class
End Namespace
