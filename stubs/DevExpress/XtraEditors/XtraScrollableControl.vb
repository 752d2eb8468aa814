' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.XtraScrollableControl (a Panel that scrolls its content).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors
    Public Class XtraScrollableControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            AutoScroll = True
            ' Mono gives a scroll bar a range ending below 0 when the content is 0 wide or high and the
            ' panel is briefly narrower than a scroll bar, then fails hiding it ("'0' is not a valid value
            ' for 'Value'"); a margin of 1 keeps the content at least 1 wide and high.
            AutoScrollMargin = New System.Drawing.Size(1, 1)
        End Sub

        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property FireScrollEventOnMouseWheel As Boolean
        Public Property AllowTouchScroll As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
