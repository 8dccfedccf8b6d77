Imports System.IO
Imports PdfSharp.Fonts

' Font resolver for PDFsharp, which finds no system fonts on Linux: every family the PDF code asks
' for ("Arial") is served by the Liberation Sans faces of Debian's fonts-liberation (Arial's metrics).
Public Class FontResolver
    Implements IFontResolver

    Private Const Cartella As String = "/usr/share/fonts/truetype/liberation/"

    ' Sets the resolver once, before the first XFont of a PDF is made.
    Public Shared Sub Imposta()
        If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New FontResolver
    End Sub

    Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
        Dim stile As String = If(bold, "Bold", "") & If(italic, "Italic", "")
        Return New FontResolverInfo("LiberationSans-" & If(stile = "", "Regular", stile))
    End Function

    Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
        Return File.ReadAllBytes(Cartella & faceName & ".ttf")
    End Function
End Class
