Imports System.Diagnostics
Imports PdfSharp.Fonts

''' <summary>
''' This PDFsharp build looks for fonts through Windows GDI. Here each family and style the PDF asks
''' for is found among this system's fonts by fontconfig (fc-match), and read from its file.
''' </summary>
Friend Class SystemFontResolver
    Implements IFontResolver

    ''' <summary>
    ''' PDFsharp takes its font resolver once per process, so a second call leaves the first one.
    ''' </summary>
    Friend Shared Sub Register()
        If GlobalFontSettings.FontResolver Is Nothing Then
            GlobalFontSettings.FontResolver = New SystemFontResolver()
        End If
    End Sub

    Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
        Dim pattern As String = familyName & If(isBold, ":bold", "") & If(isItalic, ":italic", "")
        Dim search As New ProcessStartInfo("fc-match", "--format=%{file} """ & pattern & """")
        search.UseShellExecute = False
        search.RedirectStandardOutput = True
        Using fcMatch As Process = Process.Start(search)
            Dim fontFile As String = fcMatch.StandardOutput.ReadToEnd()
            fcMatch.WaitForExit()
            Return New FontResolverInfo(fontFile)
        End Using
    End Function

    Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
        Return System.IO.File.ReadAllBytes(faceName)
    End Function

End Class
