' Stand-in for System.Diagnostics.Process where the price-list form opens a saved file. Mono 6.8
' hands a document to the desktop only when the file is executable; for the saved PDF it throws
' Win32Exception ("Access denied") and never asks xdg-open. Here the file goes to xdg-open, started
' as a program, which opens it with the desktop's viewer. Only the member the form calls is here.
Imports System.Diagnostics

Namespace Global.ListinoStubs.Desktop

    Public NotInheritable Class Process

        Private Sub New()
        End Sub

        Public Shared Function Start(fileName As String) As System.Diagnostics.Process
            Dim opening As New ProcessStartInfo("xdg-open", """" & fileName & """")
            opening.UseShellExecute = False
            Return System.Diagnostics.Process.Start(opening)
        End Function

    End Class

End Namespace
