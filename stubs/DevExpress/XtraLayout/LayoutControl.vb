' Stand-in for the DevExpress WinForms suite: DevExpress.XtraLayout.LayoutControl, which puts each item's control at
' the item's designed bounds (group offsets added; a group with borders also shows its caption as a GroupBox), stretched
' as the root group to the control's size, so the items fill it and follow the form's scaling.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly m_Frames As New List(Of Control)
        Private m_Stretch As New SizeF(1, 1)

        Public Sub New()
            AutoScroll = True
        End Sub

        Public Property Root As LayoutControlGroup
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm()
        Public ReadOnly Property OptionsFocus As New OptionsFocus()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ArrangeItems()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ArrangeItems()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If IsHandleCreated Then ArrangeItems()
        End Sub

        Private Sub ArrangeItems()
            For Each f In m_Frames
                Controls.Remove(f)
                f.Dispose()
            Next
            m_Frames.Clear()
            If Root Is Nothing Then Return
            m_Stretch = New SizeF(CSng(ClientSize.Width / Math.Max(1, Root.Size.Width)), CSng(ClientSize.Height / Math.Max(1, Root.Size.Height)))
            Arrange(Root, Point.Empty, True)
        End Sub

        ' A designed location or size stretched as the root group is to the control's size.
        Private Function Stretched(s As Size) As Size
            Return New Size(CInt(s.Width * m_Stretch.Width), CInt(s.Height * m_Stretch.Height))
        End Function

        ''' <summary>
        ''' Item captions (Text, TextSize) are not drawn, and Table or Flow mode, MinSize and
        ''' Expanded are ignored, whereas the real LayoutControl shows item labels and honours
        ''' these.
        ''' </summary>
        Private Sub Arrange(group As LayoutControlGroup, origin As Point, isRoot As Boolean)
            Dim inner As Point = origin
            If Not isRoot AndAlso group.GroupBordersVisible AndAlso group.TextVisible Then
                Dim frame As New GroupBox() With {.Text = group.Text, .Bounds = New Rectangle(origin, Stretched(group.Size))}
                m_Frames.Add(frame)
                Controls.Add(frame)
                frame.SendToBack()
                ' A fixed 4 by 18 inset stands in for the real group's border and caption.
                inner = New Point(origin.X + 4, origin.Y + 18)
            End If
            For Each item In group.Items
                Dim at As Point = inner + Stretched(New Size(item.Location))
                If TypeOf item Is LayoutControlGroup Then
                    Arrange(DirectCast(item, LayoutControlGroup), at, False)
                ElseIf TypeOf item Is LayoutControlItem Then
                    Dim ci As LayoutControlItem = DirectCast(item, LayoutControlItem)
                    If ci.Control Is Nothing Then Continue For
                    If ci.Control.Parent IsNot Me Then Controls.Add(ci.Control)
                    ci.Control.Dock = DockStyle.None
                    ci.Control.Bounds = New Rectangle(at, Stretched(ci.Size))
                    ' Only Never hides a control here, so an OnlyInCustomization item still shows
                    ' at run time, unlike in the real control.
                    ci.Control.Visible = (ci.Visibility <> Utils.LayoutVisibility.Never)
                    ci.Control.BringToFront()
                End If
            Next
        End Sub
    End Class
End Namespace
