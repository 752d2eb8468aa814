' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Base
    Public Class RowObjectCustomDrawEventArgs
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
        ''' <summary>
        ''' Neither constructor sets Cache, so it is Nothing until assigned; DevExpress always
        ''' supplies one.
        ''' </summary>
        Public Property Cache As DevExpress.Utils.Drawing.GraphicsCache
    End Class
End Namespace
