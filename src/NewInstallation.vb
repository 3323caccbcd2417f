Public Class NewInstallation
    ''' <summary>
    ''' Any close, by OK or the title bar, shows the main form again, undoing the Hide in Load.
    ''' </summary>
    Private Sub NewInstallation_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        FrmMain.Show()
    End Sub

    Private Sub NewInstallation_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The main form's position is copied before it is hidden.
        Me.Top = FrmMain.Top
        Me.Left = FrmMain.Left
        Label3.Text = Application.ProductVersion
        FrmMain.Hide()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Me.Close()

    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked

        Try
            ' A failure to open the browser is ignored; the screenshot opens the same video.
            Process.Start("https://www.youtube.com/watch?v=UWqiD0bcraQ&t=2s")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

        Try
            Process.Start("https://www.youtube.com/watch?v=UWqiD0bcraQ&t=2s")
        Catch ex As Exception

        End Try

    End Sub
End Class
