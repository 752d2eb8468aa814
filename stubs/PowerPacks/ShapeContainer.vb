' Stand-in for Microsoft.VisualBasic.PowerPacks: Microsoft.VisualBasic.PowerPacks.ShapeContainer, the
' control that holds line and rectangle shapes; here a plain empty control.
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks
    Public Class ShapeContainer
        Inherits UserControl
    End Class
End Namespace
