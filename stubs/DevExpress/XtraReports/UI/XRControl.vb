' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UI.XRControl.
Namespace DevExpress.XtraReports.UI
    Public Class XRControl
        Inherits System.ComponentModel.Component

        Public Property Name As String
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public Property Tag As Object
        Public ReadOnly Property Controls As New XRControlCollection()
    End Class
End Namespace
