<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIcons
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PicSet0Inactive = New System.Windows.Forms.PictureBox()
        Me.PicSet0Active = New System.Windows.Forms.PictureBox()
        Me.PicSet1Inactive = New System.Windows.Forms.PictureBox()
        Me.PicSet1Active = New System.Windows.Forms.PictureBox()
        CType(Me.PicSet0Inactive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSet0Active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSet1Inactive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSet1Active, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(196, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Click an icon set (inactive / active) to use it."
        '
        'PicSet0Inactive
        '
        Me.PicSet0Inactive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicSet0Inactive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicSet0Inactive.Image = My.Resources.Resources.RectangleGray
        Me.PicSet0Inactive.Location = New System.Drawing.Point(15, 32)
        Me.PicSet0Inactive.Name = "PicSet0Inactive"
        Me.PicSet0Inactive.Size = New System.Drawing.Size(48, 48)
        Me.PicSet0Inactive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicSet0Inactive.TabIndex = 1
        Me.PicSet0Inactive.TabStop = False
        '
        'PicSet0Active
        '
        Me.PicSet0Active.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicSet0Active.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicSet0Active.Image = My.Resources.Resources.RectanglePurple
        Me.PicSet0Active.Location = New System.Drawing.Point(69, 32)
        Me.PicSet0Active.Name = "PicSet0Active"
        Me.PicSet0Active.Size = New System.Drawing.Size(48, 48)
        Me.PicSet0Active.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicSet0Active.TabIndex = 2
        Me.PicSet0Active.TabStop = False
        '
        'PicSet1Inactive
        '
        Me.PicSet1Inactive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicSet1Inactive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicSet1Inactive.Image = My.Resources.Resources.IconSet2Inactive
        Me.PicSet1Inactive.Location = New System.Drawing.Point(141, 32)
        Me.PicSet1Inactive.Name = "PicSet1Inactive"
        Me.PicSet1Inactive.Size = New System.Drawing.Size(48, 48)
        Me.PicSet1Inactive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicSet1Inactive.TabIndex = 3
        Me.PicSet1Inactive.TabStop = False
        '
        'PicSet1Active
        '
        Me.PicSet1Active.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicSet1Active.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicSet1Active.Image = My.Resources.Resources.IconSet2Active
        Me.PicSet1Active.Location = New System.Drawing.Point(195, 32)
        Me.PicSet1Active.Name = "PicSet1Active"
        Me.PicSet1Active.Size = New System.Drawing.Size(48, 48)
        Me.PicSet1Active.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicSet1Active.TabIndex = 4
        Me.PicSet1Active.TabStop = False
        '
        'FrmIcons
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(258, 94)
        Me.Controls.Add(Me.PicSet1Active)
        Me.Controls.Add(Me.PicSet1Inactive)
        Me.Controls.Add(Me.PicSet0Active)
        Me.Controls.Add(Me.PicSet0Inactive)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = My.Resources.Resources.Logo_new
        Me.Name = "FrmIcons"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select icon set"
        Me.TopMost = True
        CType(Me.PicSet0Inactive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSet0Active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSet1Inactive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSet1Active, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents PicSet0Inactive As PictureBox
    Friend WithEvents PicSet0Active As PictureBox
    Friend WithEvents PicSet1Inactive As PictureBox
    Friend WithEvents PicSet1Active As PictureBox
End Class
