' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPivotGrid.PivotGridFieldBase.
Namespace DevExpress.XtraPivotGrid
    ''' <summary>
    ''' Only setting Caption, Area, AreaIndex or Visible recomputes the owner's pivot. Changing
    ''' FieldName or SummaryType does not, whereas DevExpress updates its view after those too.
    ''' </summary>
    Public Class PivotGridFieldBase
        Inherits System.ComponentModel.Component

        Friend Property Owner As PivotGridControl
        Private m_Area As PivotArea = PivotArea.FilterArea
        Private m_Visible As Boolean = True
        Private m_AreaIndex As Integer

        Private m_Caption As String
        Public Property Name As String
        Public Property FieldName As String
        Public Property SummaryType As DevExpress.Data.PivotGrid.PivotSummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Sum

        Public Property Caption As String
            Get
                Return m_Caption
            End Get
            Set(value As String)
                m_Caption = value
                Changed()
            End Set
        End Property

        Public Property Area As PivotArea
            Get
                Return m_Area
            End Get
            Set(value As PivotArea)
                m_Area = value
                Changed()
            End Set
        End Property

        Public Property AreaIndex As Integer
            Get
                Return m_AreaIndex
            End Get
            Set(value As Integer)
                m_AreaIndex = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value
                Changed()
            End Set
        End Property

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.RefreshData()
        End Sub
    End Class
End Namespace
