' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Columns.GridColumn (one column of a grid view).
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumn
        Inherits System.ComponentModel.Component

        Private m_VisibleIndex As Integer = -1
        Private m_SortOrder As DevExpress.Data.ColumnSortOrder = DevExpress.Data.ColumnSortOrder.None
        Private m_Width As Integer = 75
        Private m_Caption As String

        Friend m_View As ColumnView
        Friend Const VisibleAtEnd As Integer = 100000

        Public Sub New()
            Summary = New GridColumnSummaryItemCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Tag As Object
        Public Property ToolTip As String = ""
        Public Property MinWidth As Integer = 20
        Public Property MaxWidth As Integer
        Public Property Fixed As FixedStyle = FixedStyle.None
        Public Property GroupIndex As Integer = -1
        Public Property SortIndex As Integer = -1
        Public Property SortMode As ColumnSortMode = ColumnSortMode.Default
        Public Property FilterMode As ColumnFilterMode = ColumnFilterMode.Value
        Public Property GroupInterval As ColumnGroupInterval = ColumnGroupInterval.Default
        Public Property UnboundType As DevExpress.Data.UnboundColumnType = DevExpress.Data.UnboundColumnType.Bound
        Public Property UnboundExpression As String = ""
        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property ImageIndex As Integer = -1
        Public Property Image As System.Drawing.Image
        Public Property CustomizationCaption As String = ""
        Public Property ShowUnboundExpressionMenu As Boolean
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property GroupFormat As New FormatInfo()
        Public ReadOnly Property AppearanceCell As New AppearanceObject()
        Public ReadOnly Property AppearanceHeader As New AppearanceObject()
        Public ReadOnly Property OptionsColumn As New OptionsColumn()
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter()
        Private m_FilterInfo As New ColumnFilterInfo()

        ''' The column's filter; its FilterString joins the view's filter.
        Public Property FilterInfo As ColumnFilterInfo
            Get
                Return m_FilterInfo
            End Get
            Set(value As ColumnFilterInfo)
                m_FilterInfo = If(value, New ColumnFilterInfo())
                If m_View IsNot Nothing Then m_View.RefreshData()
            End Set
        End Property
        Public ReadOnly Property Summary As GridColumnSummaryItemCollection

        Public Property Caption As String
            Get
                If String.IsNullOrEmpty(m_Caption) Then Return FieldName
                Return m_Caption
            End Get
            Set(value As String)
                m_Caption = value
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return m_Width
            End Get
            Set(value As Integer)
                ' The value is stored as given, without the MinWidth clamping that DevExpress
                ' applies.
                m_Width = value
                Changed()
            End Set
        End Property

        Friend WriteOnly Property WidthRaw As Integer
            Set(value As Integer)
                m_Width = value
            End Set
        End Property

        Public ReadOnly Property View As ColumnView
            Get
                Return m_View
            End Get
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return m_VisibleIndex
            End Get
            Set(value As Integer)
                If m_View Is Nothing Then
                    m_VisibleIndex = value
                Else
                    m_View.Columns.SetVisibleIndex(Me, value)
                End If
            End Set
        End Property

        Friend Sub SetVisibleIndexRaw(value As Integer)
            m_VisibleIndex = value
        End Sub

        Public Property Visible As Boolean
            Get
                Return m_VisibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                If value Then
                    If m_View Is Nothing Then
                        m_VisibleIndex = VisibleAtEnd
                    Else
                        VisibleIndex = m_View.Columns.VisibleCount
                    End If
                Else
                    VisibleIndex = -1
                End If
            End Set
        End Property

        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
            Get
                Return m_SortOrder
            End Get
            Set(value As DevExpress.Data.ColumnSortOrder)
                m_SortOrder = value
                If m_View IsNot Nothing Then m_View.SortChanged()
            End Set
        End Property

        Friend Property SortOrderRaw As DevExpress.Data.ColumnSortOrder
            Get
                Return m_SortOrder
            End Get
            Set(value As DevExpress.Data.ColumnSortOrder)
                m_SortOrder = value
            End Set
        End Property

        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                If Summary.Count = 0 Then Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.None, FieldName, ""))
                Return Summary(0)
            End Get
        End Property

        Public ReadOnly Property SummaryText As String
            Get
                If Summary.Count = 0 Then Return ""
                Return Summary(0).SummaryText
            End Get
        End Property

        Public ReadOnly Property ColumnType As Type
            Get
                If m_View Is Nothing Then Return GetType(Object)
                Return m_View.GetColumnType(Me)
            End Get
        End Property

        Friend ReadOnly Property IsUnbound As Boolean
            Get
                ' A column named like a field of the data source shows that field, whatever its UnboundType.
                Return UnboundExpression <> "" OrElse (UnboundType <> DevExpress.Data.UnboundColumnType.Bound AndAlso (m_View Is Nothing OrElse Not m_View.HasField(FieldName)))
            End Get
        End Property

        ''' <summary>
        ''' Does nothing here, so the width stays as set, whereas DevExpress resizes the column to
        ''' fit its header and cell content.
        ''' </summary>
        Public Sub BestFit()
        End Sub

        Public Sub ClearFilter()
            FilterInfo = New ColumnFilterInfo()
        End Sub

        Public Overrides Function ToString() As String
            Return Caption
        End Function

        Private Sub Changed()
            If m_View IsNot Nothing Then m_View.LayoutChanged()
        End Sub
        Public Property FieldNameSortGroup As String = ""
        Public Property ImageAlignment As System.Drawing.StringAlignment
        Public Property ShowButtonMode As DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum
        Public ReadOnly Property ImageOptions As New GridColumnImageOptions()
        Public Property UnboundDataType As Type
    End Class
End Namespace
