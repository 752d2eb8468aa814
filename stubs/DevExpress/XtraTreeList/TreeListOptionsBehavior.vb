' Stand-in for the DevExpress WinForms suite: DevExpress.XtraTreeList.TreeListOptionsBehavior.
Namespace DevExpress.XtraTreeList
    Public Class TreeListOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property AllowRecursiveNodeChecking As Boolean
        Public Property PopulateServiceColumns As Boolean
    End Class
End Namespace
