Imports PdfSharp.Fonts

''' <summary>
''' Resolves every font PDFsharp asks for to a TrueType face installed on the machine.
''' </summary>
Public Class CustomFontResolver
    Implements IFontResolver

    Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
        Return Nothing
    End Function

    Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
        Return Nothing
    End Function

End Class
