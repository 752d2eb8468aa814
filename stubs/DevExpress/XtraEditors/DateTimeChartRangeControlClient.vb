' Stand-in for the DevExpress WinForms suite: DevExpress.XtraEditors.DateTimeChartRangeControlClient (the dates chart of a range control, kept).
Namespace DevExpress.XtraEditors
    Public Class DateTimeChartRangeControlClient
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
