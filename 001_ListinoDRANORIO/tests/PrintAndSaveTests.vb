Imports System.IO

Public Class PrintAndSaveTests

    ''' <summary>
    ''' Every test starts from this priced telescopic row, so the preview and the saved files have a
    ''' price to show.
    ''' </summary>
    Private Shared Function FormWithPrice() As Form1
        Dim form As Form1 = Choose("Macchine agricole semoventi", "Telescopici", "Telescopici")
        form.txtuno.Text = "100"
        form.txtdue.Text = "5000"
        form.Plscalcola.PerformClick()
        Return form
    End Function

    ''' <summary>
    ''' The name has no extension; the form adds ".eps" or ".pdf", which the tests append when they
    ''' read the file.
    ''' </summary>
    Private Shared Function NewFileName() As String
        Return Path.Combine(Path.GetTempPath(), "listino-" & Guid.NewGuid().ToString("N"))
    End Function

    <Fact>
    Public Sub PrintShowsThePreview()
        Using form As Form1 = FormWithPrice()
            Assert.Equal({"PrintPreviewDialog"}, Answering(Sub() form.Button2.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub SaveEpsPrintsPostScriptIntoTheChosenFile()
        Dim fileName As String = NewFileName()
        Using form As Form1 = FormWithPrice()
            ' The harness writes fileName into the save dialog and clicks Save; the file is read
            ' only after the form is disposed, and "%!PS" is how a PostScript file begins.
            Assert.Equal({"Salva in PostScript"}, Answering(Sub() form.Salva.PerformClick(), fileName))
        End Using
        Assert.StartsWith("%!PS", File.ReadAllText(fileName & ".eps"))
    End Sub

    <Fact>
    Public Sub PrintAfterSaveEpsShowsThePreviewAgain()
        Dim fileName As String = NewFileName()
        Using form As Form1 = FormWithPrice()
            Answering(Sub() form.Salva.PerformClick(), fileName)
            ' The saved file is deleted first, so the check at 318 shows that printing after a
            ' save writes no EPS file again.
            File.Delete(fileName & ".eps")
            Assert.Equal({"PrintPreviewDialog"}, Answering(Sub() form.Button2.PerformClick()))
        End Using
        Assert.False(File.Exists(fileName & ".eps"))
    End Sub

    ''' <summary>
    ''' The desktop's part is a recording xdg-open put first on PATH: it writes down the file that it
    ''' is asked to open.
    ''' </summary>
    <Fact>
    Public Sub SavePdfWritesThePriceSheet()
        ' Opening Form1 here does not pass through MyApplication's startup, so the resolver is
        ' registered directly; a second call keeps the first resolver.
        SystemFontResolver.Register()
        Dim fileName As String = NewFileName()
        Dim desktop As String = NewFileName()
        Dim opened As String = Path.Combine(desktop, "opened")
        Dim xdgOpen As String = Path.Combine(desktop, "xdg-open")
        Directory.CreateDirectory(desktop)
        ' The script writes its first argument, with no newline, into the file named opened.
        File.WriteAllText(xdgOpen, "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > """ & opened & """" & vbLf)
        Process.Start("chmod", "+x """ & xdgOpen & """").WaitForExit()
        Dim searchPath As String = Environment.GetEnvironmentVariable("PATH")
        ' ":" is the Unix separator, and putting desktop first makes this script win over any
        ' system xdg-open.
        Environment.SetEnvironmentVariable("PATH", desktop & ":" & searchPath)
        Dim price As String
        Try
            Using form As Form1 = FormWithPrice()
                price = form.prnlistino.Text
                Assert.Equal({"Salva in PdF"}, Answering(Sub() form.Button1.PerformClick(), fileName))
            End Using
        Finally
            ' PATH is restored even when an assertion fails, since the variable belongs to the
            ' whole test process.
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
        ' xdg-open may run after the click has returned, so the file is polled every 50 ms for up
        ' to 10 seconds.
        Dim waited As Stopwatch = Stopwatch.StartNew()
        While Not File.Exists(opened) AndAlso waited.ElapsedMilliseconds < 10000
            Threading.Thread.Sleep(50)
        End While
        Assert.Equal(fileName & ".pdf", File.ReadAllText(opened))
        Dim text As String = PdfText(fileName & ".pdf")
        Assert.Contains("Telescopici", text)
        Assert.Contains(price, text)
        Assert.Contains(Date.Today.ToLongDateString(), text)
    End Sub

    Private Shared Function PdfText(pdf As String) As String
        ' The "-" argument makes pdftotext write the extracted text to standard output, which is
        ' then read back whole.
        Dim info As New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using pdftotext As Process = Process.Start(info)
            Return pdftotext.StandardOutput.ReadToEnd()
        End Using
    End Function

End Class
