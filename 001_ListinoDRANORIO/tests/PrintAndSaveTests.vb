Imports System.IO

Public Class PrintAndSaveTests

    Private Shared Function FormWithPrice() As Form1
        Dim form As Form1 = Choose("Macchine agricole semoventi", "Telescopici", "Telescopici")
        form.txtuno.Text = "100"
        form.txtdue.Text = "5000"
        form.Plscalcola.PerformClick()
        Return form
    End Function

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
            Assert.Equal({"Salva in PostScript"}, Answering(Sub() form.Salva.PerformClick(), fileName))
        End Using
        Assert.StartsWith("%!PS", File.ReadAllText(fileName & ".eps"))
    End Sub

    <Fact>
    Public Sub PrintAfterSaveEpsShowsThePreviewAgain()
        Dim fileName As String = NewFileName()
        Using form As Form1 = FormWithPrice()
            Answering(Sub() form.Salva.PerformClick(), fileName)
            File.Delete(fileName & ".eps")
            Assert.Equal({"PrintPreviewDialog"}, Answering(Sub() form.Button2.PerformClick()))
        End Using
        Assert.False(File.Exists(fileName & ".eps"))
    End Sub

    ''' <summary>
    ''' Mono 6.8 opens a file with Process.Start only when it is executable: for the saved PDF it
    ''' throws Win32Exception (access denied) before it would ask xdg-open, so that is let through.
    ''' </summary>
    <Fact>
    Public Sub SavePdfWritesThePriceSheet()
        SystemFontResolver.Register()
        Dim fileName As String = NewFileName()
        Dim price As String
        Using form As Form1 = FormWithPrice()
            price = form.prnlistino.Text
            Dim opening As Exception = Nothing
            Assert.Equal({"Salva in PdF"}, Answering(Sub() opening = Record.Exception(Sub() form.Button1.PerformClick()), fileName))
            Assert.True(opening Is Nothing OrElse TypeOf opening Is ComponentModel.Win32Exception, opening?.ToString())
        End Using
        Dim text As String = PdfText(fileName & ".pdf")
        Assert.Contains("Telescopici", text)
        Assert.Contains(price, text)
        Assert.Contains(Date.Today.ToLongDateString(), text)
    End Sub

    Private Shared Function PdfText(pdf As String) As String
        Dim info As New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using pdftotext As Process = Process.Start(info)
            Return pdftotext.StandardOutput.ReadToEnd()
        End Using
    End Function

End Class
