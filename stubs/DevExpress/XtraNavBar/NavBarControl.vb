' Stand-in for the DevExpress WinForms suite: DevExpress.XtraNavBar.NavBarControl, showing each group as a caption
' followed by its links (or its control container); a chosen link raises LinkClicked.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraNavBar
    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly m_Layout As New FlowLayoutPanel()

        Public Sub New()
            m_Layout.Dock = DockStyle.Fill
            m_Layout.FlowDirection = FlowDirection.TopDown
            m_Layout.WrapContents = False
            m_Layout.AutoScroll = True
            Controls.Add(m_Layout)
        End Sub

        Public ReadOnly Property Groups As New NavBarGroupCollection()
        Public ReadOnly Property Items As New List(Of NavBarItem)
        Public ReadOnly Property OptionsNavPane As New NavBarOptionsNavPane()
        Public Property ActiveGroup As NavBarGroup
        Public Property View As Object
        Public Property PaintStyleKind As NavBarViewKind = NavBarViewKind.Default
        Public Property NavigationPaneMaxVisibleGroups As Integer = -1
        Public Property ShowIcons As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default

        Public Event LinkClicked As NavBarLinkEventHandler

        Friend Sub RaiseLinkClicked(e As NavBarLinkEventArgs)
            RaiseEvent LinkClicked(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RefreshGroups()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            RefreshGroups()
        End Sub

        ''' <summary>
        ''' Rebuilds only at EndInit and handle creation, so groups or links changed later, or a
        ''' resize, are not reflected, unlike the real control. Expanded, ActiveGroup and the paint
        ''' style are ignored.
        ''' </summary>
        Private Sub RefreshGroups()
            m_Layout.SuspendLayout()
            m_Layout.Controls.Clear()
            Dim w As Integer = Math.Max(50, ClientSize.Width - SystemInformation.VerticalScrollBarWidth - 8)
            For Each g In Groups
                If Not g.Visible Then Continue For
                Dim header As New Label() With {.Text = g.Caption, .AutoSize = False, .Width = w, .Height = 22, .TextAlign = ContentAlignment.MiddleLeft}
                header.Font = New Font(Font, FontStyle.Bold)
                m_Layout.Controls.Add(header)
                If g.GroupStyle = NavBarGroupStyle.ControlContainer AndAlso g.ControlContainer IsNot Nothing Then
                    g.ControlContainer.Width = w
                    If g.GroupClientHeight > 0 Then g.ControlContainer.Height = g.GroupClientHeight
                    m_Layout.Controls.Add(g.ControlContainer)
                    Continue For
                End If
                For Each l In g.ItemLinks
                    Dim link As NavBarItemLink = l
                    ' Hint, LargeImage and the image indexes go unused for links, while the real
                    ' control shows hints and can draw large icons.
                    If Not link.Visible OrElse Not link.Item.Visible Then Continue For
                    If TypeOf link.Item Is NavBarSeparatorItem Then
                        m_Layout.Controls.Add(New Label() With {.AutoSize = False, .Width = w, .Height = 2, .BorderStyle = BorderStyle.Fixed3D})
                        Continue For
                    End If
                    ' Indented by its margin: Mono's LinkLabel clips a caption that padding moves.
                    Dim ll As New LinkLabel() With {.Text = link.Item.Caption, .AutoSize = False, .Width = w - 18, .Height = 20, .Enabled = link.Item.Enabled, .Image = link.Item.SmallImage, .ImageAlign = ContentAlignment.MiddleLeft, .TextAlign = ContentAlignment.MiddleLeft, .Margin = New Padding(21, 3, 3, 3)}
                    AddHandler ll.LinkClicked, Sub(s, a) link.Item.PerformClick(link, Me)
                    m_Layout.Controls.Add(ll)
                Next
            Next
            m_Layout.ResumeLayout()
        End Sub
    End Class
End Namespace
