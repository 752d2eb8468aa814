' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.TextBrick.
Namespace DevExpress.XtraPrinting
    Public Class TextBrick
        Inherits Brick

        Public Property Text As String
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property HorzAlignment As DevExpress.Utils.HorzAlignment
        Public Property VertAlignment As DevExpress.Utils.VertAlignment
        Public Property StringFormat As BrickStringFormat
    End Class
End Namespace
