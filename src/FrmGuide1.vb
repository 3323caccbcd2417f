''' <summary>
''' Explains how to run a second instance with its own settings set.
''' </summary>
Public Class FrmGuide1

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
