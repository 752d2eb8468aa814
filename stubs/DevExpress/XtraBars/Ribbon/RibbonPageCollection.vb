' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Ribbon.RibbonPageCollection.
Namespace DevExpress.XtraBars.Ribbon
    Public Class RibbonPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonPage)

        Private ReadOnly m_Ribbon As RibbonControl

        Public Sub New(ribbon As RibbonControl)
            m_Ribbon = ribbon
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPage)
            MyBase.InsertItem(index, item)
            item.Ribbon = m_Ribbon
            m_Ribbon.RefreshPages()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            m_Ribbon.RefreshPages()
        End Sub

        Public Sub AddRange(pages As RibbonPage())
            For Each p In pages
                Add(p)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(text As String) As RibbonPage
            Get
                For Each p In Me
                    If p.Text = text OrElse p.Name = text Then Return p
                Next
                Return Nothing
            End Get
        End Property
    End Class
End Namespace
