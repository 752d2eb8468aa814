' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.ChartControl.
Imports System.Windows.Forms

Namespace DevExpress.XtraCharts
    Public Class ChartControl
        Inherits System.Windows.Forms.UserControl
        Implements DevExpress.XtraPrinting.IBasePrintable
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private m_DataSource As Object
        Private m_Diagram As Diagram
        Private m_Pending As Boolean

        Public Sub New()
            m_Series = New SeriesCollection(Me)
            m_Titles = New ChartTitleCollection(Me)
            ' The control paints itself through the simple bar-and-line drawing in ChartData,
            ' which never reads Diagram, PaletteName or AppearanceNameSerializable, so unlike
            ' DevExpress those properties only store their values.
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Private ReadOnly m_Series As SeriesCollection
        Private ReadOnly m_Titles As ChartTitleCollection

        Public ReadOnly Property Series As SeriesCollection
            Get
                Return m_Series
            End Get
        End Property

        Public Property SeriesSerializable As Series()
            Get
                Return m_Series.ToArray()
            End Get
            Set(value As Series())
                m_Series.Clear()
                If value IsNot Nothing Then m_Series.AddRange(value)
            End Set
        End Property

        Public ReadOnly Property Titles As ChartTitleCollection
            Get
                Return m_Titles
            End Get
        End Property

        Public ReadOnly Property SeriesTemplate As New Series() With {.IsTemplate = True}
        Public ReadOnly Property Legend As New Legend()
        Public Property SeriesDataMember As String
        Public Property AppearanceNameSerializable As String

        ''' <summary>The designer sets this to Nothing; the bindings themselves stay.</summary>
        Public Shadows Property DataBindings As ControlBindingsCollection
            Get
                Return MyBase.DataBindings
            End Get
            Set(value As ControlBindingsCollection)
            End Set
        End Property
        Public Property PaletteName As String

        ''' <summary>The diagram; an XYDiagram once the chart has series (as for bar and line views).</summary>
        Public Property Diagram As Diagram
            Get
                If m_Diagram Is Nothing AndAlso m_Series.Count > 0 Then m_Diagram = New XYDiagram()
                Return m_Diagram
            End Get
            Set(value As Diagram)
                m_Diagram = value
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return m_DataSource
            End Get
            Set(value As Object)
                m_DataSource = value
                RequestRebuild()
            End Set
        End Property

        Public Event CustomDrawSeriesPoint As CustomDrawSeriesPointEventHandler

        ''' <summary>
        ''' This only repaints, since each paint reads the points from the data source again.
        ''' </summary>
        Public Sub RefreshData()
            Rebuild()
        End Sub

        Public Sub ExportToImage(stream As IO.Stream, format As Imaging.ImageFormat)
            Dim w As Integer = Math.Max(Width, 400)
            Dim h As Integer = Math.Max(Height, 300)
            Using bmp As New Bitmap(w, h)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    ChartData.Draw(Me, g, New Rectangle(0, 0, w, h))
                End Using
                bmp.Save(stream, format)
            End Using
        End Sub

        Public Sub ExportToImage(fileName As String, format As Imaging.ImageFormat)
            Using s As New IO.FileStream(fileName, IO.FileMode.Create)
                ExportToImage(s, format)
            End Using
        End Sub

        Friend Sub RequestRebuild()
            If m_Pending Then Return
            If IsHandleCreated Then
                m_Pending = True
                BeginInvoke(New MethodInvoker(AddressOf Rebuild))
            End If
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            RequestRebuild()
        End Sub

        ''' <summary>The points a series shows: its own, or those read from the data source.</summary>
        Friend Function PointsOf(s As Series) As List(Of SeriesPoint)
            If s.Points.Count > 0 OrElse String.IsNullOrEmpty(s.ArgumentDataMember) Then Return s.Points.ToList()
            Dim list As New List(Of SeriesPoint)
            Dim view As DataView = ChartData.ViewOf(If(s.DataSource, m_DataSource))
            If view Is Nothing OrElse s.ValueDataMembers.Count = 0 Then Return list
            Dim valueMember As String = s.ValueDataMembers(0)
            If Not view.Table.Columns.Contains(s.ArgumentDataMember) OrElse Not view.Table.Columns.Contains(valueMember) Then Return list
            For Each rv As DataRowView In view
                If s.FilterValue IsNot Nothing AndAlso Not Object.Equals(rv(SeriesDataMember), s.FilterValue) Then Continue For
                Dim v As Object = rv(valueMember)
                ' Only the first value member is read, and a DBNull value counts as 0, whereas
                ' DevExpress uses every value member a view needs and leaves a null point empty.
                list.Add(New SeriesPoint(rv(s.ArgumentDataMember), New Double() {If(IsDBNull(v), 0, Convert.ToDouble(v))}))
            Next
            Return list
        End Function

        ''' <summary>The series shown: the collection, or one a SeriesDataMember value from the template.</summary>
        Friend Function ShownSeries() As List(Of Series)
            Dim list As List(Of Series) = m_Series.ToList()
            Dim view As DataView = ChartData.ViewOf(m_DataSource)
            Dim member As String = If(SeriesDataMember, SeriesTemplate.SeriesDataMember)
            If list.Count = 0 AndAlso Not String.IsNullOrEmpty(member) AndAlso view IsNot Nothing AndAlso view.Table.Columns.Contains(member) Then
                SeriesDataMember = member
                For Each key As Object In view.ToTable(True, member).Rows.Cast(Of DataRow)().Select(Function(r) r(0))
                    Dim s As New Series(Convert.ToString(key), ViewType.Line)
                    s.View = SeriesTemplate.View
                    s.ArgumentDataMember = SeriesTemplate.ArgumentDataMember
                    s.ValueDataMembersSerializable = SeriesTemplate.ValueDataMembersSerializable
                    s.FilterValue = key
                    list.Add(s)
                Next
            End If
            Return list
        End Function

        Private Sub Rebuild()
            m_Pending = False
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ChartData.Draw(Me, e.Graphics, ClientRectangle)
        End Sub

        ''' <summary>Raises CustomDrawSeriesPoint for a point and returns the label text the handler set.</summary>
        Friend Function LabelOf(s As Series, p As SeriesPoint) As String
            Dim e As New CustomDrawSeriesPointEventArgs(s, p)
            RaiseEvent CustomDrawSeriesPoint(Me, e)
            Return If(e.LabelText, If(p.Values.Length > 0, p.Values(0).ToString("N2"), ""))
        End Function
    End Class
End Namespace
