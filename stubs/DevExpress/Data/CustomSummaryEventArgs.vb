' Stand-in for the DevExpress grid suite's DevExpress.Data.CustomSummaryEventArgs (event data).
Namespace DevExpress.Data
    ''' <summary>
    ''' IsTotalSummary stays True unless set; DevExpress computes it per summary.
    ''' </summary>
    Public Class CustomSummaryEventArgs
        Inherits EventArgs

        Public Sub New()
        End Sub

        Public Sub New(rowHandle As Integer, summaryProcess As CustomSummaryProcess, fieldValue As Object, item As Object)
            Me.RowHandle = rowHandle
            Me.SummaryProcess = summaryProcess
            Me.FieldValue = fieldValue
            Me.Item = item
        End Sub

        Public Property RowHandle As Integer
        Public Property SummaryProcess As CustomSummaryProcess
        Public Property FieldValue As Object
        Public Property Item As Object
        Public Property TotalValue As Object
        Public Property IsTotalSummary As Boolean = True

        Public Property Row As Object
    End Class
End Namespace
