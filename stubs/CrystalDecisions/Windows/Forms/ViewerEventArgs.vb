' Stand-in for the Crystal Reports engine: CrystalDecisions.Windows.Forms.ViewerEventArgs.
Namespace CrystalDecisions.Windows.Forms
    Public Class ViewerEventArgs
        Inherits EventArgs

        Public Property Handled As Boolean
    End Class
End Namespace
