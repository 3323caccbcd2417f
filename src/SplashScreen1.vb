''' <summary>
''' Splash screen of the application framework: logo, title and version while the main form loads.
''' </summary>
Public Class SplashScreen1

    Private Sub SplashScreen1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = Application.ProductVersion
    End Sub

End Class
