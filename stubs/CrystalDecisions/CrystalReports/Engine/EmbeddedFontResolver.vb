' Stand-in for the Crystal Reports engine: the font for its PDF exports, the font that ships inside
' PDFsharp (no system fonts are looked up under Mono).
Imports PdfSharp.Fonts
Imports PdfSharp.WPFonts

Namespace CrystalDecisions.CrystalReports.Engine
    Friend Class EmbeddedFontResolver
        Implements IFontResolver

        Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Return New FontResolverInfo(If(bold, "SegoeWPBold", "SegoeWP"))
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            Return If(faceName = "SegoeWPBold", FontDataHelper.SegoeWPBold, FontDataHelper.SegoeWP)
        End Function
    End Class
End Namespace
