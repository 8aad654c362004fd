Imports System.IO
Imports PdfSharp.Fonts

''' <summary>
''' Hands PDFsharp this machine's DejaVu Sans for every font, where PDFsharp can't read fonts
''' through Windows (under Mono).
''' </summary>
Public Class FontResolver
    Implements IFontResolver

    Public Const FontFolder As String = "/usr/share/fonts/truetype/dejavu"

    ''' <summary>
    ''' Sets this resolver once, on a machine with the DejaVu fonts and no resolver yet.
    ''' </summary>
    Public Shared Sub Install()
        If GlobalFontSettings.FontResolver Is Nothing AndAlso Directory.Exists(FontFolder) Then GlobalFontSettings.FontResolver = New FontResolver()
    End Sub

    Public Function ResolveTypeface(ByVal familyName As String, ByVal isBold As Boolean, ByVal isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
        Return New FontResolverInfo(If(isBold, "DejaVuSans-Bold", "DejaVuSans"))
    End Function

    Public Function GetFont(ByVal faceName As String) As Byte() Implements IFontResolver.GetFont
        Return File.ReadAllBytes(Path.Combine(FontFolder, faceName & ".ttf"))
    End Function
End Class
