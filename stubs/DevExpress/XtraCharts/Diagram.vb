' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.Diagram.
Namespace DevExpress.XtraCharts
    Public Class Diagram
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
