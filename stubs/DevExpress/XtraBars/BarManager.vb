' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.BarManager (shows each bar as a ToolStrip on its form).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly m_Strips As New List(Of ToolStrip)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As New BarCollection()
        Public ReadOnly Property Items As New BarItems()
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property RepositoryItems As New List(Of Object)
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Property StatusBar As Bar
        Public Property AllowCustomization As Boolean = True
        Public Property AllowMoveBarOnToolbar As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property AllowShowToolbarsPopup As Boolean = True
        Public Property CloseButtonAffectAllTabs As Boolean = True
        Public Property Images As Object
        Public Property LargeImages As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' The strips are rebuilt here from Bars and their links, so a link added afterwards
            ' gets no strip item until this runs again, whereas DevExpress shows new links at
            ' once.
            ShowBars()
        End Sub

        ' Each bar becomes a ToolStrip in the dock control of its edge (or on the form).
        Private Sub ShowBars()
            For Each strip In m_Strips
                If strip.Parent IsNot Nothing Then strip.Parent.Controls.Remove(strip)
                strip.Dispose()
            Next
            m_Strips.Clear()
            For Each b In Bars
                If Not b.Visible Then Continue For
                b.Manager = Me
                Dim strip As ToolStrip
                If b Is StatusBar Then strip = New StatusStrip() Else strip = New ToolStrip()
                strip.GripStyle = ToolStripGripStyle.Hidden
                strip.Text = b.Text
                AddToolLinks(strip.Items, b.ItemLinks)
                Dim host As Control = Nothing
                Dim edge As DockStyle = ToDock(b.DockStyle)
                For Each dc In DockControls
                    If dc.Dock = edge Then host = dc : Exit For
                Next
                If host Is Nothing Then host = Form
                If host Is Nothing Then Continue For
                strip.Dock = If(TypeOf host Is BarDockControl, DockStyle.Fill, edge)
                If TypeOf host Is BarDockControl AndAlso (edge = DockStyle.Top OrElse edge = DockStyle.Bottom) Then
                    host.Height = Math.Max(host.Height, strip.PreferredSize.Height)
                End If
                host.Controls.Add(strip)
                m_Strips.Add(strip)
            Next
        End Sub

        Private Shared Function ToDock(style As BarDockStyle) As DockStyle
            Select Case style
                Case BarDockStyle.Left : Return DockStyle.Left
                Case BarDockStyle.Right : Return DockStyle.Right
                Case BarDockStyle.Bottom : Return DockStyle.Bottom
                ' Any other style, floating included, docks at the top in this stub, while
                ' DevExpress keeps a floating bar off the form's edges.
                Case Else : Return DockStyle.Top
            End Select
        End Function
    End Class
End Namespace
