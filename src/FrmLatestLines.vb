''' <summary>
''' Activity panel: the latest logged lines (RichTextBox1, appended to by FrmMain's InsertInLog)
''' and the watched drive's space, refreshed every 2 seconds.
''' </summary>
Public Class FrmLatestLines

    Private Sub FrmLatestLines_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ShowSpace()
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ShowSpace()
    End Sub

    Private Sub ShowSpace()
        FrmMain.CalcSpace()
        LblTotal.Text = "Total: " & TotalSpace & " GB"
        LblFree.Text = "Free: " & FreeSpace & " GB"
        LblUsed.Text = "Used: " & UsedSpace & " GB"
        LblUsage.Text = "Usage: " & PercentUsage & " %"
    End Sub

    ''' <summary>
    ''' FrmMain's ChkShowActivity is cleared before this panel closes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FrmMain.ChkShowActivity.Checked = False
        Me.Close()
    End Sub

End Class
