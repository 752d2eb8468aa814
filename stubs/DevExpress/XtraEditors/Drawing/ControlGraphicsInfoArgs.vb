' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.Drawing.ControlGraphicsInfoArgs (what a painter draws, and where).
Namespace DevExpress.XtraEditors.Drawing
    Public Class ControlGraphicsInfoArgs
        Public Sub New(viewInfo As Object, cache As DevExpress.Utils.Drawing.GraphicsCache, bounds As System.Drawing.Rectangle)
            Me.ViewInfo = viewInfo
            Me.Cache = cache
            Me.Bounds = bounds
        End Sub
        Public ReadOnly Property ViewInfo As Object
        Public ReadOnly Property Cache As DevExpress.Utils.Drawing.GraphicsCache
        Public ReadOnly Property Bounds As System.Drawing.Rectangle
    End Class
End Namespace
