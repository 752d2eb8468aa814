' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.Parameters.Parameter.
Namespace DevExpress.XtraReports.Parameters
    Public Class Parameter
        Public Property Name As String
        Public Property Description As String
        Public Property Value As Object
        Public Property Type As Type = GetType(String)
        Public Property Visible As Boolean = True
    End Class
End Namespace
