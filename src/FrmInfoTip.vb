''' <summary>
''' Tip shown beside the extra indicator (FrmInd) when it opens; FrmInd closes it with itself.
''' </summary>
Public Class FrmInfoTip

    Private Sub FrmInfoTip_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Left of the indicator at its height, kept inside the working area: to its right when
        ' there is no room on the left, and raised when it would pass the bottom.
        Me.Top = FrmInd.Top
        Me.Left = FrmInd.Left - Me.Width
        If Me.Left < 0 Then Me.Left = FrmInd.Left + FrmInd.Width
        If Me.Top + Me.Height > My.Computer.Screen.WorkingArea.Height Then
            Me.Top = My.Computer.Screen.WorkingArea.Height - Me.Height
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        SaveSetting("Activity Indicator", SettingsSet, "ShowInfoTip", Not CheckBox1.Checked)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
