<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLatestLines
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.LblFree = New System.Windows.Forms.Label()
        Me.LblUsed = New System.Windows.Forms.Label()
        Me.LblUsage = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.DimGray
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox1.Location = New System.Drawing.Point(8, 8)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(424, 180)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.WordWrap = False
        '
        'LblTotal
        '
        Me.LblTotal.AutoSize = True
        Me.LblTotal.ForeColor = System.Drawing.Color.White
        Me.LblTotal.Location = New System.Drawing.Point(8, 198)
        Me.LblTotal.Name = "LblTotal"
        Me.LblTotal.Size = New System.Drawing.Size(34, 13)
        Me.LblTotal.TabIndex = 1
        Me.LblTotal.Text = "Total:"
        '
        'LblFree
        '
        Me.LblFree.AutoSize = True
        Me.LblFree.ForeColor = System.Drawing.Color.White
        Me.LblFree.Location = New System.Drawing.Point(8, 216)
        Me.LblFree.Name = "LblFree"
        Me.LblFree.Size = New System.Drawing.Size(31, 13)
        Me.LblFree.TabIndex = 2
        Me.LblFree.Text = "Free:"
        '
        'LblUsed
        '
        Me.LblUsed.AutoSize = True
        Me.LblUsed.ForeColor = System.Drawing.Color.White
        Me.LblUsed.Location = New System.Drawing.Point(160, 198)
        Me.LblUsed.Name = "LblUsed"
        Me.LblUsed.Size = New System.Drawing.Size(35, 13)
        Me.LblUsed.TabIndex = 3
        Me.LblUsed.Text = "Used:"
        '
        'LblUsage
        '
        Me.LblUsage.AutoSize = True
        Me.LblUsage.ForeColor = System.Drawing.Color.White
        Me.LblUsage.Location = New System.Drawing.Point(160, 216)
        Me.LblUsage.Name = "LblUsage"
        Me.LblUsage.Size = New System.Drawing.Size(41, 13)
        Me.LblUsage.TabIndex = 4
        Me.LblUsage.Text = "Usage:"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(380, 194)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 52)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'FrmLatestLines
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(440, 274)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LblUsage)
        Me.Controls.Add(Me.LblUsed)
        Me.Controls.Add(Me.LblFree)
        Me.Controls.Add(Me.LblTotal)
        Me.Controls.Add(Me.RichTextBox1)
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmLatestLines"
        Me.ShowInTaskbar = False
        Me.Text = "Activity Indicator - Activity panel"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents LblTotal As Label
    Friend WithEvents LblFree As Label
    Friend WithEvents LblUsed As Label
    Friend WithEvents LblUsage As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
