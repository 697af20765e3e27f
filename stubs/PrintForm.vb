' Stand-in for Microsoft.VisualBasic.PowerPacks.Printing.PrintForm, from the Visual Basic Power
' Packs, which can't be had here. It takes an image of a form's client area as it is on screen and
' prints it on one page, as PrintAction says: a print preview, the default printer, or the file
' PrintFileName. Only the members the price-list form calls are here.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Global.Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits Component

        Public Enum PrintOption
            CompatibleModeClientAreaOnly
        End Enum

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property DocumentName As String
        Public Property Form As Form
        Public Property PrintAction As PrintAction
        Public Property PrinterSettings As PrinterSettings
        Public Property PrintFileName As String

        Public Sub Print()
            Print(Form, PrintOption.CompatibleModeClientAreaOnly)
        End Sub

        Public Sub Print(printForm As Form, printFormOption As PrintOption)
            ' A dialog closed just before (the save dialog) leaves the screen once pending events run.
            Application.DoEvents()
            printForm.Refresh()
            Dim area As Rectangle = printForm.RectangleToScreen(printForm.ClientRectangle)
            Using image As New Bitmap(area.Width, area.Height)
                Using g As Graphics = Graphics.FromImage(image)
                    g.CopyFromScreen(area.Location, Point.Empty, area.Size)
                End Using
                Using document As New PrintDocument()
                    document.DocumentName = DocumentName
                    AddHandler document.PrintPage,
                        Sub(sender, e)
                            Dim scale As Single = Math.Min(1, Math.Min(e.MarginBounds.Width / image.Width, e.MarginBounds.Height / image.Height))
                            e.Graphics.DrawImage(image, e.MarginBounds.X, e.MarginBounds.Y, image.Width * scale, image.Height * scale)
                        End Sub
                    If PrintAction = PrintAction.PrintToPreview Then
                        Using preview As New PrintPreviewDialog()
                            preview.Document = document
                            preview.ShowDialog()
                        End Using
                    Else
                        document.PrinterSettings.PrintToFile = (PrintAction = PrintAction.PrintToFile)
                        document.PrinterSettings.PrintFileName = PrintFileName
                        document.Print()
                    End If
                End Using
            End Using
        End Sub

    End Class

End Namespace
