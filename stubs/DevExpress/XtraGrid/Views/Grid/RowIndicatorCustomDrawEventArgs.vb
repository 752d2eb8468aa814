' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>
    ''' Lacks the real Cache and DefaultDraw, so default painting cannot be requested.
    ''' </summary>
    Public Class RowIndicatorCustomDrawEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(rowHandle As Integer, graphics As System.Drawing.Graphics, bounds As System.Drawing.Rectangle, appearance As DevExpress.Utils.AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Graphics = graphics
            Me.Bounds = bounds
            Me.Appearance = appearance
        End Sub

        Public Property RowHandle As Integer
        Public Property Graphics As System.Drawing.Graphics
        Public Property Bounds As System.Drawing.Rectangle
        Public Property Appearance As DevExpress.Utils.AppearanceObject
        Public Property Handled As Boolean
        Public Property Info As DevExpress.XtraGrid.Views.Grid.IndicatorObjectInfoArgs
    End Class
End Namespace
