' Stand-in for the DevExpress WinForms suite: DevExpress.XtraPrinting.ImageBrick.
Namespace DevExpress.XtraPrinting
    Public Class ImageBrick
        Inherits Brick

        Public Property Image As Image
    End Class
End Namespace
