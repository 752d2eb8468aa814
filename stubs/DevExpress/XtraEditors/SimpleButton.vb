' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.SimpleButton (a Button; its image options show the image;
' its caption shows at any height).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors
    Public Class SimpleButton
        Inherits Button
        Implements ISupportInitialize

        Public Sub New()
            ImageOptions = New SimpleButtonImageOptions(Me)
        End Sub

        Public ReadOnly Property ImageOptions As SimpleButtonImageOptions
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearanceHovered As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearancePressed As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearanceDisabled As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property ButtonStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property PaintStyle As Integer
        Public Property AllowFocus As Boolean = True
        Public Property ShowFocus As Boolean = True
        Public Property AllowHtmlDraw As DevExpress.Utils.DefaultBoolean
        Public Property AutoWidthInLayoutControl As Boolean
        Public Property StyleController As Object
        Public Property ToolTip As String = ""
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIconType As DevExpress.Utils.ToolTipIconType
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property ShowToolTips As Boolean = True
        Public Property AllowHtmlTextInToolTip As DevExpress.Utils.DefaultBoolean
        Public Property ImageLocation As ImageLocation
        Public Property ShowFocusRectangle As DevExpress.Utils.DefaultBoolean

        ' Mono draws no caption in a button lower than its font's height and 9 px (as the screen's scaling leaves many);
        ' the caption is then drawn over the button at the size it has, as the real SimpleButton draws it whatever its height.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Text <> "" AndAlso ClientSize.Height < Font.Height + 9 Then
                TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
