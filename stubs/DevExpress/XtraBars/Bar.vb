' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Bar (a tool bar; its manager shows it as a ToolStrip).
Namespace DevExpress.XtraBars
    ''' <summary>
    ''' The constructor must build ItemLinks first, because LinksPersistInfo wraps that same
    ''' collection.
    ''' </summary>
    Public Class Bar
        Public Sub New()
            ItemLinks = New BarItemLinkCollection(Me)
            LinksPersistInfo = New LinksInfo(ItemLinks)
        End Sub

        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property Visible As Boolean = True
        Public Property Manager As BarManager
        Public ReadOnly Property OptionsBar As New BarOptions()
        Public ReadOnly Property ItemLinks As BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As LinksInfo

        Public Function AddItem(item As BarItem) As BarItemLink
            Return ItemLinks.Add(item)
        End Function
    End Class
End Namespace
