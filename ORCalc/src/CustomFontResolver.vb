Imports PdfSharp.Fonts

''' <summary>
''' Resolves every font PDFsharp asks for to a TrueType face installed on the machine.
''' </summary>
Public Class CustomFontResolver
    Implements IFontResolver

    ' Sans, serif and monospace faces: the Windows fonts folder on Windows, otherwise the
    ' Liberation fonts of Debian's fonts-liberation2. The face name is the font file's path.
    Private Shared ReadOnly OnWindows As Boolean = Environment.OSVersion.Platform = PlatformID.Win32NT
    Private Shared ReadOnly WindowsFiles As String() = {"arial", "times", "cour"}
    Private Shared ReadOnly WindowsStyles As String() = {"", "bd", "i", "bi"}
    Private Shared ReadOnly LinuxFiles As String() = {"LiberationSans", "LiberationSerif", "LiberationMono"}
    Private Shared ReadOnly LinuxStyles As String() = {"Regular", "Bold", "Italic", "BoldItalic"}

    Private Shared Function FontFile(family As Integer, bold As Boolean, italic As Boolean) As String
        Dim style As Integer = If(bold, 1, 0) + If(italic, 2, 0)
        If OnWindows Then
            Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), WindowsFiles(family) & WindowsStyles(style) & ".ttf")
        End If
        Return IO.Path.Combine("/usr/share/fonts/truetype/liberation2", LinuxFiles(family) & "-" & LinuxStyles(style) & ".ttf")
    End Function

    Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
        Dim name As String = If(familyName, "").ToLowerInvariant()
        Dim family As Integer = 0
        If name.Contains("mono") OrElse name.Contains("courier") OrElse name.Contains("consol") Then
            family = 2
        ElseIf (name.Contains("serif") AndAlso Not name.Contains("sans")) OrElse name.Contains("times") OrElse name.Contains("georgia") Then
            family = 1
        End If
        ' The closest installed style is used; styles it lacks are simulated.
        For Each withBold As Boolean In {bold, False}
            For Each withItalic As Boolean In {italic, False}
                Dim file As String = FontFile(family, withBold, withItalic)
                If IO.File.Exists(file) Then Return New FontResolverInfo(file, bold AndAlso Not withBold, italic AndAlso Not withItalic)
            Next
        Next
        Return New FontResolverInfo(FontFile(0, False, False), bold, italic)
    End Function

    Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
        Return IO.File.ReadAllBytes(faceName)
    End Function

End Class
