''' <summary>
''' Address, port and output number of the WiFi HDD LED. OK keeps and saves them; Cancel leaves
''' them as they were.
''' </summary>
Public Class FrmUDP

    Private Sub FrmUDP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TxtIP.Text = TargetIP
        TxtPort.Text = TargetPort
        TxtOutput.Text = TargetOutput
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        TargetIP = TxtIP.Text
        TargetPort = TxtPort.Text
        TargetOutput = Val(TxtOutput.Text)

        SaveSetting("Activity Indicator", SettingsSet, "TargetIP", TargetIP)
        SaveSetting("Activity Indicator", SettingsSet, "TargetPort", TargetPort)
        SaveSetting("Activity Indicator", SettingsSet, "TargetOutput", TargetOutput)
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

End Class
