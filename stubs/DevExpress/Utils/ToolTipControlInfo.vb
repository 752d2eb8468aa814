' Stand-in for the DevExpress WinForms suite: DevExpress.Utils.ToolTipControlInfo.
Namespace DevExpress.Utils
    ''' <summary>
    ''' Holds fewer settings than the DevExpress class.
    ''' </summary>
    Public Class ToolTipControlInfo
        Public Sub New()
        End Sub

        Public Sub New([object] As Object, text As String)
            Me.Object = [object]
            Me.Text = text
        End Sub

        Public Property [Object] As Object
        Public Property Text As String
        Public Property Title As String
        Public Property SuperTip As SuperToolTip
    End Class
End Namespace
