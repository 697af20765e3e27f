Namespace My

    Partial Friend Class MyApplication

        ' The fonts for the PDF price sheet are found on this system, once, before the form opens.
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            SystemFontResolver.Register()
        End Sub

    End Class

End Namespace
