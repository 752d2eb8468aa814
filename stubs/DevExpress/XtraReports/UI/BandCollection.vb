' Stand-in for the DevExpress WinForms suite: DevExpress.XtraReports.UI.BandCollection.
Namespace DevExpress.XtraReports.UI
    Public Class BandCollection
        Inherits List(Of Band)

        Public Overloads Sub AddRange(bands As Band())
            MyBase.AddRange(bands)
        End Sub
    End Class
End Namespace
