' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.Utils
    ''' <summary>
    ''' Each property is plainly settable and starts empty.
    ''' </summary>
    Public Class ToolTipControllerGetActiveObjectInfoEventArgs
        Inherits EventArgs

        Public Property SelectedControl As Control
        Public Property ControlMousePosition As Point
        Public Property Info As ToolTipControlInfo
    End Class
End Namespace
