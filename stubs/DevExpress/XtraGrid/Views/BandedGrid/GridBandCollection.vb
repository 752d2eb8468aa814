' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.BandedGrid.GridBandCollection (a view's or band's bands).
Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class GridBandCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridBand)

        Private ReadOnly m_View As BandedGridView
        Private ReadOnly m_Parent As GridBand

        Public Sub New(view As BandedGridView, parent As GridBand)
            m_View = view
            m_Parent = parent
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As GridBand
            Get
                Return Me.FirstOrDefault(Function(b) b.Name = name OrElse b.Caption = name)
            End Get
        End Property

        Public Sub AddRange(bands As GridBand())
            For Each b In bands
                Add(b)
            Next
        End Sub

        Public Function AddBand(caption As String) As GridBand
            Dim b As New GridBand() With {.Caption = caption, .VisibleIndex = Count}
            Add(b)
            Return b
        End Function

        Private ReadOnly Property OwnerView As BandedGridView
            Get
                If m_View IsNot Nothing Then Return m_View
                If m_Parent IsNot Nothing Then Return m_Parent.View
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As GridBand)
            MyBase.InsertItem(index, item)
            item.ParentBand = m_Parent
            If OwnerView IsNot Nothing Then OwnerView.AttachBand(item)
        End Sub
    End Class
End Namespace
