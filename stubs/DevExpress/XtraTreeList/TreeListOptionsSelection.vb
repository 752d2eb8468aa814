' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.TreeListOptionsSelection.
Namespace DevExpress.XtraTreeList
    Public Class TreeListOptionsSelection
        Public Property MultiSelect As Boolean
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class
End Namespace
