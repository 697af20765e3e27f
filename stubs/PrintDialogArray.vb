' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.PrintDialogArray, from the Visual Basic 6
' compatibility library, which can't be had here. The form only creates it and brackets its
' initialisation, so it holds nothing.
Imports System.ComponentModel

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Class PrintDialogArray
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
