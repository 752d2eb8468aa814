' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.ImageCollectionStreamer (stored images, not kept).
Namespace DevExpress.Utils
    Public Class ImageCollectionStreamer
    End Class
End Namespace
