' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.BandedGrid.GridBand (a band holding columns and child bands).
Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class GridBand
        Inherits System.ComponentModel.Component

        Private m_VisibleIndex As Integer = 0
        Private m_Visible As Boolean = True

        Public Sub New()
            Columns = New GridBandColumnCollection(Me)
            Children = New GridBandCollection(Nothing, Me)
        End Sub

        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 75
        Public Property MinWidth As Integer = 20
        Public Property RowCount As Integer = 1
        Public Property Tag As Object
        Public Property Fixed As DevExpress.XtraGrid.Columns.FixedStyle = DevExpress.XtraGrid.Columns.FixedStyle.None
        Public Property ToolTip As String = ""
        Public Property ImageIndex As Integer = -1
        Friend Property ParentBand As GridBand
        Public Property View As BandedGridView
        Public ReadOnly Property Columns As GridBandColumnCollection
        Public ReadOnly Property Children As GridBandCollection
        Public ReadOnly Property AppearanceHeader As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property OptionsBand As New OptionsBand()

        Public Property VisibleIndex As Integer
            Get
                Return If(m_Visible, m_VisibleIndex, -1)
            End Get
            Set(value As Integer)
                m_VisibleIndex = value
                m_Visible = value >= 0
                If View IsNot Nothing Then View.LayoutChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value
                If View IsNot Nothing Then View.LayoutChanged()
            End Set
        End Property

        Public ReadOnly Property HasChildren As Boolean
            Get
                Return Children.Count > 0
            End Get
        End Property
    End Class
End Namespace
