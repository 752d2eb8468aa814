' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridField.
Namespace DevExpress.XtraPivotGrid
    ''' <summary>
    ''' Most of these settings are only stored. This stub's pivot never reads Width, EmptyCellText,
    ''' SortOrder, CustomTotals, TotalValueFormat or GrandTotalCellFormat, while DevExpress applies
    ''' them.
    ''' </summary>
    Public Class PivotGridField
        Inherits PivotGridFieldBase

        Public Sub New()
            FilterValues = New PivotGridFieldFilterValues(Me)
        End Sub

        Public Sub New(fieldName As String, area As PivotArea)
            Me.New()
            Me.FieldName = fieldName
            Me.Area = area
        End Sub

        Public Property Width As Integer = 100
        Public Property MinWidth As Integer
        Public Property EmptyCellText As String
        Public Property EmptyValueText As String
        Public Property TopValueShowOthers As Boolean
        Public Property UnboundExpression As String
        Public Property UnboundFieldName As String
        Public Property UnboundType As DevExpress.Data.UnboundColumnType
        Private m_RunningTotal As Boolean

        ''' <summary>A column field's running total: each cell adds up the cells of its row up to its column.</summary>
        Public Property RunningTotal As Boolean
            Get
                Return m_RunningTotal
            End Get
            Set(value As Boolean)
                m_RunningTotal = value
                Changed()
            End Set
        End Property
        Public Property SortOrder As DevExpress.XtraPivotGrid.PivotSortOrder
        Public Property Index As Integer
        Public ReadOnly Property CellFormat As New DevExpress.Utils.FormatInfo()
        Public ReadOnly Property ValueFormat As New DevExpress.Utils.FormatInfo()
        Public ReadOnly Property TotalValueFormat As New DevExpress.Utils.FormatInfo()
        Public ReadOnly Property GrandTotalCellFormat As New DevExpress.Utils.FormatInfo()
        Public ReadOnly Property Appearance As New PivotGridFieldAppearances()
        Public ReadOnly Property Options As New PivotGridFieldOptions()
        Public ReadOnly Property CustomTotals As New PivotGridCustomTotalCollection()
        Public ReadOnly Property ToolTips As New PivotGridFieldToolTips()
        Public ReadOnly Property FilterValues As PivotGridFieldFilterValues
    End Class
End Namespace
