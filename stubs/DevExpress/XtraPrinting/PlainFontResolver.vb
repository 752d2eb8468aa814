' Stand-in for the DevExpress WinForms suite: the font source the printing stand-in gives PDFsharp.
Imports PdfSharp.Fonts

Namespace DevExpress.XtraPrinting
    ''' <summary>Gives PDFsharp one installed TrueType font for every family asked for.</summary>
    Friend Class PlainFontResolver
        Implements IFontResolver

        Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Return New FontResolverInfo(If(bold, "PlainBold", "Plain"))
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            Dim bold As Boolean = faceName = "PlainBold"
            Dim candidates As String() = {
                If(bold, "/usr/share/fonts/truetype/dejavu/DejaVuSans-Bold.ttf", "/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf"),
                "/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf",
                "/usr/share/fonts/truetype/liberation/LiberationSans-Regular.ttf",
                System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf")}
            For Each p As String In candidates
                If System.IO.File.Exists(p) Then Return System.IO.File.ReadAllBytes(p)
            Next
            Dim any As String = System.IO.Directory.GetFiles("/usr/share/fonts", "*.ttf", System.IO.SearchOption.AllDirectories).FirstOrDefault()
            Return System.IO.File.ReadAllBytes(any)
        End Function
    End Class
End Namespace
