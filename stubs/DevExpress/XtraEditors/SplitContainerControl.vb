' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.SplitContainerControl (two panels with a movable Splitter between them; Horizontal puts them side by side).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors
    Public Class SplitContainerControl
        Inherits ContainerControl
        Implements ISupportInitialize

        Private ReadOnly m_panel1 As New SplitGroupPanel() With {.Name = "Panel1"}
        Private ReadOnly m_panel2 As New SplitGroupPanel() With {.Name = "Panel2"}
        Private ReadOnly m_splitter As New Splitter()
        Private m_horizontal As Boolean = True
        Private m_position As Integer = 100
        Private m_fixedPanel As SplitFixedPanel = SplitFixedPanel.Panel1
        Private m_collapsed As Boolean
        Private m_panelVisibility As SplitPanelVisibility

        Public Sub New()
            m_panel2.Dock = DockStyle.Fill
            Controls.Add(m_panel2)
            Controls.Add(m_splitter)
            Controls.Add(m_panel1)
            AddHandler m_splitter.SplitterMoved, AddressOf Splitter_Moved
            ApplyLayout()
        End Sub

        Public ReadOnly Property Panel1 As SplitGroupPanel
            Get
                Return m_panel1
            End Get
        End Property

        Public ReadOnly Property Panel2 As SplitGroupPanel
            Get
                Return m_panel2
            End Get
        End Property

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property FireScrollEventOnMouseWheel As Boolean
        Public Property ShowCaption As Boolean
        ''' <summary>
        ''' This value is only kept. The splitter stays draggable, whereas the DevExpress control
        ''' stops the user moving it when this is True.
        ''' </summary>
        Public Property IsSplitterFixed As Boolean
        Public Property ShowSplitGlyph As DevExpress.Utils.DefaultBoolean

        Public Event SplitterPositionChanged As EventHandler
        Public Event SplitterMoved As EventHandler

        ' True: Panel1 left of Panel2; False: Panel1 above Panel2.
        Public Property Horizontal As Boolean
            Get
                Return m_horizontal
            End Get
            Set(value As Boolean)
                m_horizontal = value
                ApplyLayout()
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return m_position
            End Get
            Set(value As Integer)
                m_position = Math.Max(0, value)
                ApplyLayout()
                RaiseEvent SplitterPositionChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property FixedPanel As SplitFixedPanel
            Get
                Return m_fixedPanel
            End Get
            Set(value As SplitFixedPanel)
                m_fixedPanel = value
                ApplyLayout()
            End Set
        End Property

        Public Property Collapsed As Boolean
            Get
                Return m_collapsed
            End Get
            Set(value As Boolean)
                m_collapsed = value
                ApplyLayout()
            End Set
        End Property

        Public Property PanelVisibility As SplitPanelVisibility
            Get
                Return m_panelVisibility
            End Get
            Set(value As SplitPanelVisibility)
                m_panelVisibility = value
                ApplyLayout()
            End Set
        End Property

        Public Property CollapsePanel As SplitCollapsePanel

        ' The fixed panel (Panel1, or Panel2 when FixedPanel says so) is docked at SplitterPosition; the other fills.
        Private Sub ApplyLayout()
            SuspendLayout()
            ' FixedPanel None is laid out here as if Panel1 were fixed, whereas the DevExpress
            ' control resizes both panels in proportion when it resizes.
            Dim fixedIs2 As Boolean = (m_fixedPanel = SplitFixedPanel.Panel2)
            Dim fixedP As SplitGroupPanel = If(fixedIs2, m_panel2, m_panel1)
            Dim fillP As SplitGroupPanel = If(fixedIs2, m_panel1, m_panel2)
            If m_horizontal Then
                fixedP.Dock = If(fixedIs2, DockStyle.Right, DockStyle.Left)
                ' The panels' MinSize is never passed to the splitter, so a drag can shrink a
                ' panel below it, which the DevExpress control prevents.
                fixedP.Width = m_position
            Else
                fixedP.Dock = If(fixedIs2, DockStyle.Bottom, DockStyle.Top)
                fixedP.Height = m_position
            End If
            fillP.Dock = DockStyle.Fill
            m_splitter.Dock = fixedP.Dock
            Controls.SetChildIndex(fillP, 0)
            Controls.SetChildIndex(m_splitter, 1)
            Controls.SetChildIndex(fixedP, 2)
            Dim show1 As Boolean = m_panelVisibility <> SplitPanelVisibility.Panel2 AndAlso Not (m_collapsed AndAlso CollapsePanel <> SplitCollapsePanel.Panel2)
            Dim show2 As Boolean = m_panelVisibility <> SplitPanelVisibility.Panel1 AndAlso Not (m_collapsed AndAlso CollapsePanel = SplitCollapsePanel.Panel2)
            m_panel1.Visible = show1
            m_panel2.Visible = show2
            m_splitter.Visible = show1 AndAlso show2
            If show1 <> show2 Then
                If show1 Then m_panel1.Dock = DockStyle.Fill Else m_panel2.Dock = DockStyle.Fill
            End If
            ResumeLayout()
        End Sub

        Private Sub Splitter_Moved(sender As Object, e As SplitterEventArgs)
            Dim fixedP As SplitGroupPanel = If(m_fixedPanel = SplitFixedPanel.Panel2, m_panel2, m_panel1)
            m_position = If(m_horizontal, fixedP.Width, fixedP.Height)
            RaiseEvent SplitterMoved(Me, EventArgs.Empty)
            RaiseEvent SplitterPositionChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
