' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.Brick.
Namespace DevExpress.XtraPrinting
    Public Class Brick
        Public Property Rect As RectangleF
        Public Property BackColor As Color
        Public Property Sides As BorderSide
        Public Property BorderColor As Color
    End Class
End Namespace
