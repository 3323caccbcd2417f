' Stores the trimmed command-line text in PassedCommand when the application first starts, and
' again whenever the application framework reports that a further launch was attempted.
Namespace My
    Partial Class MyApplication

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles MyBase.Startup
            PassedCommand = Trim$(Command$)

        End Sub

        Private Sub MyApplication_StartupNextInstance(sender As Object, e As ApplicationServices.StartupNextInstanceEventArgs) Handles MyBase.StartupNextInstance
            PassedCommand = Trim$(Command$)

        End Sub

    End Class

End Namespace
