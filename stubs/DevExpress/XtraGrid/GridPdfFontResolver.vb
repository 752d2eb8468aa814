' Stand-in for the DevExpress grid suite: gives PDFsharp a font file of this machine for any family asked for (grid export to PDF).
Imports System.IO
Imports PdfSharp.Fonts

Namespace DevExpress.XtraGrid
    Friend Class GridPdfFontResolver
        Implements IFontResolver

        Private Shared ReadOnly s_Files As New Dictionary(Of String, String)

        Shared Sub Register()
            If GlobalFontSettings.FontResolver IsNot Nothing Then Return
            Try
                GlobalFontSettings.FontResolver = New GridPdfFontResolver()
            Catch ex As InvalidOperationException
            End Try
        End Sub

        Private Shared Function FindFile(bold As Boolean) As String
            Dim candidates As String() = If(bold,
                {"/usr/share/fonts/truetype/dejavu/DejaVuSans-Bold.ttf", Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arialbd.ttf")},
                {"/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf", Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf")})
            For Each f In candidates
                If File.Exists(f) Then Return f
            Next
            For Each fontDir In {"/usr/share/fonts", Environment.GetFolderPath(Environment.SpecialFolder.Fonts)}
                If fontDir <> "" AndAlso Directory.Exists(fontDir) Then
                    Dim found As String = Directory.GetFiles(fontDir, "*.ttf", SearchOption.AllDirectories).FirstOrDefault()
                    If found IsNot Nothing Then Return found
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' The family name is ignored: any family asked for, Arial included, gets the same regular
        ''' or bold font file.
        ''' </summary>
        Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Dim face As String = If(bold, "grid-bold", "grid-regular")
            If Not s_Files.ContainsKey(face) Then s_Files(face) = FindFile(bold)
            ' Italic is met by having PDFsharp simulate it over the regular or bold file, not by
            ' loading an italic file.
            Return New FontResolverInfo(face, False, italic)
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            Dim f As String = Nothing
            If s_Files.TryGetValue(faceName, f) AndAlso f IsNot Nothing Then Return File.ReadAllBytes(f)
            Return Nothing
        End Function
    End Class
End Namespace
