' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UI.XRControlCollection.
Namespace DevExpress.XtraReports.UI
    Public Class XRControlCollection
        Inherits List(Of XRControl)

        Public Overloads Sub AddRange(controls As XRControl())
            MyBase.AddRange(controls)
        End Sub
    End Class
End Namespace
