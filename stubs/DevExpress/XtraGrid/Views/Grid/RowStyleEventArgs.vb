' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Grid
    Public Class RowStyleEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(rowHandle As Integer, appearance As DevExpress.Utils.AppearanceObject, state As Object)
            Me.RowHandle = rowHandle
            Me.Appearance = appearance
            Me.State = state
        End Sub

        Public Property RowHandle As Integer
        Public Property Appearance As DevExpress.Utils.AppearanceObject
        ''' <summary>
        ''' Typed Object here; the real State is a GridRowCellState.
        ''' </summary>
        Public Property State As Object
        Public Property HighPriority As Boolean
    End Class
End Namespace
