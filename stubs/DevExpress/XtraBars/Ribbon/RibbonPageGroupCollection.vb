' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Ribbon.RibbonPageGroupCollection.
Namespace DevExpress.XtraBars.Ribbon
    Public Class RibbonPageGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonPageGroup)

        Private ReadOnly m_Page As RibbonPage

        Public Sub New(page As RibbonPage)
            m_Page = page
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPageGroup)
            MyBase.InsertItem(index, item)
            item.Page = m_Page
        End Sub

        Public Sub AddRange(groups As RibbonPageGroup())
            For Each g In groups
                Add(g)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As RibbonPageGroup
            Get
                For Each g In Me
                    If g.Name = name OrElse g.Text = name Then Return g
                Next
                Return Nothing
            End Get
        End Property
    End Class
End Namespace
