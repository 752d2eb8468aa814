' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Base
    ''' <summary>
    ''' Settable here; the library's two row handles are read-only.
    ''' </summary>
    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub

        Public Property PrevFocusedRowHandle As Integer
        Public Property FocusedRowHandle As Integer
    End Class
End Namespace
