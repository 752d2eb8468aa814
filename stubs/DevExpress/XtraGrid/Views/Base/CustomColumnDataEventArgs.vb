' Stand-in for the DevExpress grid suite's DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs (event data).
Namespace DevExpress.XtraGrid.Views.Base
    ''' <summary>
    ''' Carries the column, source row index, row object, get-or-set flag and a settable Value for
    ''' unbound-column data events.
    ''' </summary>
    Public Class CustomColumnDataEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(column As DevExpress.XtraGrid.Columns.GridColumn, listSourceRowIndex As Integer, row As Object, isGetData As Boolean)
            Me.Column = column
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.Row = row
            Me.IsGetData = isGetData
        End Sub

        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property ListSourceRowIndex As Integer
        Public Property Row As Object
        Public Property IsGetData As Boolean
        Public Property Value As Object

    End Class
End Namespace
