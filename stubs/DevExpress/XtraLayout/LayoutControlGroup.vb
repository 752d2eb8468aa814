' Stand-in for the DevExpress WinForms suite: DevExpress.XtraLayout.LayoutControlGroup (items placed relative to the group).
Namespace DevExpress.XtraLayout
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public ReadOnly Property Items As New LayoutItemCollection()
        Public Property LayoutMode As Utils.LayoutMode = Utils.LayoutMode.Regular
        Public Property EnableIndentsWithoutBorders As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property ExpandButtonVisible As Boolean
        ''' <summary>
        ''' Kept only: a collapsed group still lays out its items in this stub.
        ''' </summary>
        Public Property Expanded As Boolean = True
        Public Property GroupBordersVisible As Boolean = True
        Public ReadOnly Property OptionsTableLayoutGroup As New OptionsTableLayoutGroup()
    End Class
End Namespace
