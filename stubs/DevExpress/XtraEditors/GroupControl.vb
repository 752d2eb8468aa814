' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.GroupControl (a panel with its Text drawn as a caption bar above its content).
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors
    Public Class GroupControl
        Inherits PanelControl

        Private Const CaptionHeight As Integer = 20

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property AppearanceCaption As New DevExpress.Utils.AppearanceObject()
        Public Property GroupStyle As DevExpress.Utils.GroupStyle

        Private ReadOnly Property CaptionShown As Boolean
            Get
                Return ShowCaption
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r As Rectangle = MyBase.DisplayRectangle
                If Not CaptionShown Then Return r
                Return New Rectangle(r.X, r.Y + CaptionHeight, r.Width, Math.Max(0, r.Height - CaptionHeight))
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not CaptionShown Then Return
            Dim r As New Rectangle(0, 0, Width, CaptionHeight)
            Using b As New SolidBrush(SystemColors.Control)
                e.Graphics.FillRectangle(b, r)
            End Using
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, CaptionHeight - 1, Width, CaptionHeight - 1)
            ' Only the font of AppearanceCaption is used, and GroupStyle is ignored. The bar is a
            ' fixed 20 pixels in system colours, unlike DevExpress, where these settings change
            ' the caption's look.
            Dim f As Font = If(AppearanceCaption.Options.UseFont, AppearanceCaption.Font, Font)
            TextRenderer.DrawText(e.Graphics, Text, f, New Rectangle(4, 0, Width - 8, CaptionHeight), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
        End Sub
    End Class
End Namespace
