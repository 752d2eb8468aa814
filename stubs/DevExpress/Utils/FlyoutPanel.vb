' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.FlyoutPanel, a panel shown over its owner control by
' ShowPopup and hidden by HidePopup; its button panel's buttons raise ButtonClick.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils
    Public Class FlyoutPanel
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        ' The designer brackets its settings with these; nothing waits on them.
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private m_ButtonBar As FlowLayoutPanel

        Public Sub New()
            Visible = False
            BorderStyle = BorderStyle.FixedSingle
        End Sub

        Public Property OwnerControl As Control
        Public ReadOnly Property Options As New FlyoutPanelOptions()
        Public ReadOnly Property OptionsButtonPanel As New FlyoutPanelButtonOptions()
        Public ReadOnly Property OptionsBeakPanel As New FlyoutPanelBeakPanelOptions()
        Public ReadOnly Property Appearance As New AppearanceObject()

        Public Event ButtonClick As FlyoutPanelButtonClickEventHandler

        Public Sub ShowPopup()
            ShowPopup(False)
        End Sub

        ' The panel is put on the owner's form, at Options.Location (Manual) or at the anchor in the owner.
        Public Sub ShowPopup(immediate As Boolean)
            ' The immediate argument is ignored and the panel always appears at once, while
            ' DevExpress uses it to skip the show animation.
            Dim owner As Control = If(OwnerControl, Parent)
            If owner Is Nothing Then Return
            Dim host As Control = If(owner.FindForm(), owner)
            If Parent IsNot host Then host.Controls.Add(Me)
            Dim ownerOrigin As Point = host.PointToClient(owner.PointToScreen(Point.Empty))
            Dim pt As Point
            ' Only top placements are worked out: Center and Right stay on the owner's top edge,
            ' and Bottom, Left and the bottom corners fall to the owner's top-left, while
            ' DevExpress places the panel at the named edge or corner.
            Select Case Options.AnchorType
                Case Win.PopupToolWindowAnchor.Manual
                    pt = New Point(ownerOrigin.X + Options.Location.X, ownerOrigin.Y + Options.Location.Y)
                Case Win.PopupToolWindowAnchor.Top, Win.PopupToolWindowAnchor.Center
                    pt = New Point(ownerOrigin.X + (owner.Width - Width) \ 2, ownerOrigin.Y)
                Case Win.PopupToolWindowAnchor.TopRight, Win.PopupToolWindowAnchor.Right
                    pt = New Point(ownerOrigin.X + owner.Width - Width, ownerOrigin.Y)
                Case Else
                    pt = ownerOrigin
            End Select
            Location = pt
            EnsureButtonBar()
            Visible = True
            BringToFront()
        End Sub

        Public Sub HidePopup()
            Visible = False
        End Sub

        Public Sub HidePopup(immediate As Boolean)
            HidePopup()
        End Sub

        Private Sub EnsureButtonBar()
            If m_ButtonBar IsNot Nothing OrElse Not OptionsButtonPanel.ShowButtonPanel Then Return
            m_ButtonBar = New FlowLayoutPanel() With {.Height = OptionsButtonPanel.ButtonPanelHeight, .FlowDirection = FlowDirection.RightToLeft}
            m_ButtonBar.Dock = If(OptionsButtonPanel.ButtonPanelLocation = FlyoutPanelButtonPanelLocation.Bottom, DockStyle.Bottom, DockStyle.Top)
            For i = OptionsButtonPanel.Buttons.Count - 1 To 0 Step -1
                Dim pb As PeekFormButton = TryCast(OptionsButtonPanel.Buttons(i), PeekFormButton)
                If pb Is Nothing OrElse Not pb.Visible Then Continue For
                Dim b As New Button() With {.Text = pb.Caption, .Enabled = pb.Enabled, .AutoSize = True}
                AddHandler b.Click, Sub(s, e) RaiseEvent ButtonClick(Me, New FlyoutPanelButtonClickEventArgs(pb))
                m_ButtonBar.Controls.Add(b)
            Next
            Controls.Add(m_ButtonBar)
        End Sub
    End Class
End Namespace
