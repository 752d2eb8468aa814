' Stand-in for the DevExpress WinForms suite: DevExpress.XtraLayout.LayoutControl, which puts each item's control at
' the item's designed bounds (group offsets added; a group with borders also shows its caption as a GroupBox).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly m_Frames As New List(Of Control)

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

        Private Sub ArrangeItems()
            For Each f In m_Frames
                Controls.Remove(f)
                f.Dispose()
            Next
            m_Frames.Clear()
            If Root IsNot Nothing Then Arrange(Root, Point.Empty, True)
        End Sub

        Private Sub Arrange(group As LayoutControlGroup, origin As Point, isRoot As Boolean)
            Dim inner As Point = origin
            If Not isRoot AndAlso group.GroupBordersVisible AndAlso group.TextVisible Then
                Dim frame As New GroupBox() With {.Text = group.Text, .Bounds = New Rectangle(origin, group.Size)}
                m_Frames.Add(frame)
                Controls.Add(frame)
                frame.SendToBack()
                inner = New Point(origin.X + 4, origin.Y + 18)
            End If
            For Each item In group.Items
                Dim at As New Point(inner.X + item.Location.X, inner.Y + item.Location.Y)
                If TypeOf item Is LayoutControlGroup Then
                    Arrange(DirectCast(item, LayoutControlGroup), at, False)
                ElseIf TypeOf item Is LayoutControlItem Then
                    Dim ci As LayoutControlItem = DirectCast(item, LayoutControlItem)
                    If ci.Control Is Nothing Then Continue For
                    If ci.Control.Parent IsNot Me Then Controls.Add(ci.Control)
                    ci.Control.Dock = DockStyle.None
                    ci.Control.Bounds = New Rectangle(at, ci.Size)
                    ci.Control.Visible = (ci.Visibility <> Utils.LayoutVisibility.Never)
                    ci.Control.BringToFront()
                End If
            Next
        End Sub
    End Class
End Namespace
