' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.Series.
Namespace DevExpress.XtraCharts
    Public Class Series
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Sub New()
            m_Points = New SeriesPointCollection(Me)
        End Sub

        Public Sub New(name As String, viewType As ViewType)
            Me.New()
            Me.Name = name
            Me.ViewType = viewType
        End Sub

        Private ReadOnly m_Points As SeriesPointCollection
        Friend Property Owner As ChartControl
        Friend Property IsTemplate As Boolean
        Friend Property FilterValue As Object
        Friend ReadOnly Property ViewType As ViewType

        Public Property Name As String
        Public Property ArgumentDataMember As String
        Public ReadOnly Property ValueDataMembers As New ValueDataMemberCollection()
        Public Property SeriesDataMember As String
        Public Property DataSource As Object
        ''' <summary>
        ''' The View stays Nothing until it is set, even when the constructor is given a ViewType,
        ''' while the suite always creates a view of the series' type.
        ''' </summary>
        Public Property View As SeriesViewBase
        ''' <summary>
        ''' This is always a plain SeriesLabelBase, so a cast to a view's own label class fails,
        ''' while the suite gives the label class that suits the view.
        ''' </summary>
        Public Property Label As SeriesLabelBase = New SeriesLabelBase()
        Public Property LabelsVisibility As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property LegendText As String
        Public Property LegendTextPattern As String
        Public Property SeriesID As Integer
        Public Property SeriesPointsSorting As SortingMode
        Public Property SeriesPointsSortingKey As SeriesPointKey
        Public Property ValueScaleType As ScaleType
        Public Property ArgumentScaleType As ScaleType
        Public Property Visible As Boolean = True

        Public ReadOnly Property Points As SeriesPointCollection
            Get
                Return m_Points
            End Get
        End Property

        Public Property ValueDataMembersSerializable As String
            Get
                Return String.Join(";", ValueDataMembers)
            End Get
            Set(value As String)
                ValueDataMembers.Clear()
                If Not String.IsNullOrEmpty(value) Then ValueDataMembers.AddRange(value.Split(";"c))
            End Set
        End Property

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.RequestRebuild()
        End Sub
    End Class
End Namespace
