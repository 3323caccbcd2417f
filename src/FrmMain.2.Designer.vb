Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents PicActive As System.Windows.Forms.PictureBox
    Friend WithEvents Pnl1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents mnuLink2 As System.Windows.Forms.LinkLabel
    Friend WithEvents mnuLink3 As System.Windows.Forms.LinkLabel
    Friend WithEvents mnuLink1 As System.Windows.Forms.LinkLabel
    Friend WithEvents PanGen3 As System.Windows.Forms.Panel
    Friend WithEvents PanGen2 As System.Windows.Forms.Panel
    Friend WithEvents PanGen1 As System.Windows.Forms.Panel
    Friend WithEvents CheckHold As System.Windows.Forms.CheckBox
    Friend WithEvents CheckWrap As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents MyCancelButton As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PicPreviewIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lblpnl2 As System.Windows.Forms.Label
    Friend WithEvents Lblpnl1 As System.Windows.Forms.Label
    Friend WithEvents Lblpnl3 As System.Windows.Forms.Label
    Friend WithEvents PicMnu1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicMnu2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicMnu3 As System.Windows.Forms.PictureBox
    Friend WithEvents Pnl6 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents TmrDonation As System.Windows.Forms.Timer
    Friend WithEvents WhyAskingForDonationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents STlblUDP As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
End Class
