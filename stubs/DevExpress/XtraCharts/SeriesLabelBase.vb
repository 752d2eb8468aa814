' Stand-in for the DevExpress WinForms suite: DevExpress.XtraCharts.SeriesLabelBase.
Namespace DevExpress.XtraCharts
    Public Class SeriesLabelBase
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property ResolveOverlappingMode As ResolveOverlappingMode
        Public Property TextPattern As String
        Public ReadOnly Property Border As New BorderOptions()
        Public Property LineVisibility As DevExpress.Utils.DefaultBoolean
        Public Property TextAlignment As StringAlignment
        Public Property BackColor As Color
        Public Property Font As Font
        Public Property LineLength As Integer
        Public Property ShowForZeroValues As Boolean
        Public Property TextColor As Color
    End Class
End Namespace
