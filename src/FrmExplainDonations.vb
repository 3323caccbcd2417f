''' <summary>
''' Explains why the program asks for donations.
''' </summary>
Public Class FrmExplainDonations

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
