' Stand-in for the DevExpress WinForms suite: DevExpress.XtraBars.Docking.DockPanel, a docked panel with a caption
' header whose custom buttons raise CustomButtonClick.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraBars.Docking2010

Namespace DevExpress.XtraBars.Docking
    Public Class DockPanel
        Inherits Panel

        Private ReadOnly m_Header As New ToolStrip()
        Private ReadOnly m_Caption As New ToolStripLabel()
        Private m_Dock As DockingStyle = DockingStyle.Left
        Private m_Visibility As DockVisibility = DockVisibility.Visible

        Public Sub New()
            m_Header.Dock = DockStyle.Top
            m_Header.GripStyle = ToolStripGripStyle.Hidden
            m_Caption.Font = New Font(m_Header.Font, FontStyle.Bold)
            m_Header.Items.Add(m_Caption)
            Controls.Add(m_Header)
            MyBase.Dock = DockStyle.Left
        End Sub

        Public ReadOnly Property CustomHeaderButtons As New CustomHeaderButtonCollection(Me)
        Public ReadOnly Property Options As New DockPanelOptions()
        Public Property ID As Guid
        Public Property OriginalSize As Size
        Public Property FloatLocation As Point
        Public Property FloatSize As Size
        Public Property FloatVertical As Boolean
        Public Property DockVertical As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property SavedDock As DockingStyle
        Public Property SavedIndex As Integer
        Public Property Tabbed As Boolean
        Public Property DockedAsTabbedDocument As Boolean
        Private m_ActiveChild As DockPanel
        Private m_Tabs As ToolStrip

        ' In a tabbed container only the active child shows; a strip at the bottom switches between them.
        Public Property ActiveChild As DockPanel
            Get
                Return m_ActiveChild
            End Get
            Set(value As DockPanel)
                m_ActiveChild = value
                PerformLayout()
            End Set
        End Property
        Public Property DockManager As DockManager

        Public Event CustomButtonClick As ButtonEventHandler

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                m_Caption.Text = value
                If TypeOf Parent Is DockPanel Then Parent.PerformLayout()
            End Set
        End Property

        Public Shadows Property Dock As DockingStyle
            Get
                Return m_Dock
            End Get
            Set(value As DockingStyle)
                m_Dock = value
                Select Case value
                    Case DockingStyle.Top : MyBase.Dock = DockStyle.Top
                    Case DockingStyle.Bottom : MyBase.Dock = DockStyle.Bottom
                    Case DockingStyle.Left : MyBase.Dock = DockStyle.Left
                    Case DockingStyle.Right : MyBase.Dock = DockStyle.Right
                    Case DockingStyle.Fill : MyBase.Dock = DockStyle.Fill
                    ' Float ends up undocked inside the same parent in this stub, whereas
                    ' DevExpress moves a floating panel into a window of its own.
                    Case Else : MyBase.Dock = DockStyle.None
                End Select
            End Set
        End Property

        Public Property Visibility As DockVisibility
            Get
                Return m_Visibility
            End Get
            Set(value As DockVisibility)
                m_Visibility = value
                ' AutoHide leaves the panel fully shown here, whereas DevExpress collapses an
                ' auto-hidden panel to a tab on the form's edge.
                Visible = (value <> DockVisibility.Hidden)
            End Set
        End Property

        Public Shadows Sub Show()
            Visibility = DockVisibility.Visible
            BringToFront()
        End Sub

        Public Shadows Sub Hide()
            Visibility = DockVisibility.Hidden
        End Sub

        Public Sub Close()
            Hide()
        End Sub

        ' Docking to another panel puts this panel beside it, in the same parent; Fill shares its place.
        Public Sub DockTo(panel As DockPanel, style As DockingStyle)
            If panel Is Nothing Then Return
            If Parent IsNot panel.Parent AndAlso panel.Parent IsNot Nothing Then panel.Parent.Controls.Add(Me)
            Dock = If(style = DockingStyle.Fill, panel.Dock, style)
        End Sub

        Public Sub DockTo(style As DockingStyle)
            Dock = style
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is ControlContainer Then e.Control.BringToFront()
        End Sub

        Private Function ChildPanels() As List(Of DockPanel)
            Dim list As New List(Of DockPanel)
            For Each c As Control In Controls
                If TypeOf c Is DockPanel Then list.Add(DirectCast(c, DockPanel))
            Next
            Return list
        End Function

        ' A container of dock panels shows its children side by side (stacked when docked at a side),
        ' or, when tabbed, one at a time.
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim children As List(Of DockPanel) = ChildPanels()
            If children.Count = 0 Then Return
            m_Header.Visible = False
            Dim area As Rectangle = ClientRectangle
            If Tabbed Then
                If m_Tabs Is Nothing Then
                    m_Tabs = New ToolStrip() With {.Dock = DockStyle.None, .GripStyle = ToolStripGripStyle.Hidden}
                    Controls.Add(m_Tabs)
                End If
                If m_Tabs.Items.Count <> children.Count Then
                    m_Tabs.Items.Clear()
                    For Each c In children
                        Dim child As DockPanel = c
                        m_Tabs.Items.Add(New ToolStripButton(child.Text, Nothing, Sub(s, e) ActiveChild = child))
                    Next
                End If
                For i = 0 To children.Count - 1
                    m_Tabs.Items(i).Text = children(i).Text
                Next
                m_Tabs.Bounds = New Rectangle(area.Left, area.Bottom - m_Tabs.PreferredSize.Height, area.Width, m_Tabs.PreferredSize.Height)
                area.Height -= m_Tabs.Height
                If m_ActiveChild Is Nothing OrElse Not children.Contains(m_ActiveChild) Then m_ActiveChild = children(0)
                ' The tab branch ignores Visibility, so a hidden child keeps its tab and shows
                ' when active, whereas DevExpress takes a hidden panel out of its tab container.
                For Each c In children
                    CType(c, Control).Dock = DockStyle.None
                    c.Visible = (c Is m_ActiveChild)
                    If c Is m_ActiveChild Then c.Bounds = area
                Next
                Return
            End If
            Dim shown As List(Of DockPanel) = children.FindAll(Function(c) c.Visibility <> DockVisibility.Hidden)
            If shown.Count = 0 Then Return
            Dim vertical As Boolean = (m_Dock = DockingStyle.Left OrElse m_Dock = DockingStyle.Right OrElse m_Dock = DockingStyle.Fill)
            If DockVertical = DevExpress.Utils.DefaultBoolean.True Then vertical = True
            If DockVertical = DevExpress.Utils.DefaultBoolean.False Then vertical = False
            ' Shares follow OriginalSize and no splitter is added, so the user cannot resize the
            ' children here, unlike DevExpress.
            Dim total As Integer = 0
            For Each c In shown
                total += Math.Max(1, If(vertical, c.OriginalSize.Height, c.OriginalSize.Width))
            Next
            Dim pos As Integer = If(vertical, area.Top, area.Left)
            For i = 0 To shown.Count - 1
                Dim c As DockPanel = shown(i)
                CType(c, Control).Dock = DockStyle.None
                Dim share As Integer = Math.Max(1, If(vertical, c.OriginalSize.Height, c.OriginalSize.Width))
                Dim len As Integer = If(i = shown.Count - 1, If(vertical, area.Bottom, area.Right) - pos, CInt(If(vertical, area.Height, area.Width) * share / total))
                c.Bounds = If(vertical, New Rectangle(area.Left, pos, area.Width, len), New Rectangle(pos, area.Top, len, area.Height))
                pos += len
            Next
        End Sub

        Friend Sub AddHeaderButton(button As CustomHeaderButton)
            Dim b As New ToolStripButton(button.Caption)
            If button.ImageOptions IsNot Nothing AndAlso button.ImageOptions.Image IsNot Nothing Then b.Image = button.ImageOptions.Image
            b.Alignment = ToolStripItemAlignment.Right
            ' Visible and Enabled are copied once and Checked and ToolTip are not shown, unlike
            ' DevExpress, where later property changes reach the header.
            b.Visible = button.Properties.Visible
            b.Enabled = button.Properties.Enabled
            AddHandler b.Click, Sub(s, e) RaiseEvent CustomButtonClick(Me, New ButtonEventArgs(button))
            m_Header.Items.Add(b)
        End Sub
    End Class
End Namespace
