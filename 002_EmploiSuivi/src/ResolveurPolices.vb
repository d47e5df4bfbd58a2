''' <summary>
''' Polices de l'export PDF des relances (PDFsharp). Sans les appels GDI de Windows, PDFsharp
''' demande à un IFontResolver le fichier de chaque police : celui-ci le demande à fontconfig
''' (fc-match), qui donne pour "Calibri" sa police métriquement compatible (Carlito).
''' </summary>
Public Class ResolveurPolices
    Implements PdfSharp.Fonts.IFontResolver

    Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
        Dim motif As String = familyName & ":weight=" & If(isBold, "bold", "regular") & ":slant=" & If(isItalic, "italic", "roman")
        Dim infos As New ProcessStartInfo("fc-match", "-f %{file} """ & motif & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(infos)
            Return New PdfSharp.Fonts.FontResolverInfo(p.StandardOutput.ReadToEnd())
        End Using
    End Function

    Public Function GetFont(faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
        Return IO.File.ReadAllBytes(faceName)
    End Function
End Class
