''' <summary>
''' Icon set picker. Each set is an inactive/active pair; clicking either image of a pair applies
''' that set and closes the form.
''' </summary>
Public Class FrmIcons

    ''' <summary>
    ''' Applies icon set index (0 = gray/purple rectangles, 1 = second set) to FrmMain's icon
    ''' images and previews, then puts the inactive image on the tray icon. Any other index uses
    ''' set 0. FrmMain_Load calls it for the saved set without showing this form.
    ''' </summary>
    Public Sub ApplyIconSet(ByVal index As Integer)
        Dim inactiveImage As Image
        Dim activeImage As Image

        If index = 1 Then
            inactiveImage = My.Resources.IconSet2Inactive
            activeImage = My.Resources.IconSet2Active
        Else
            index = 0
            inactiveImage = My.Resources.RectangleGray
            activeImage = My.Resources.RectanglePurple
        End If

        IconIndex = index
        FrmMain.PicInactive.Image = inactiveImage
        FrmMain.PicActive.Image = activeImage
        FrmMain.HotSpotPictureBox.Image = inactiveImage
        FrmMain.HotSpotPictureBox3.Image = activeImage
        FrmMain.IconInactive()
    End Sub

    Private Sub PicSet0_Click(sender As Object, e As EventArgs) Handles PicSet0Inactive.Click, PicSet0Active.Click
        ApplyIconSet(0)
        Me.Close()
    End Sub

    Private Sub PicSet1_Click(sender As Object, e As EventArgs) Handles PicSet1Inactive.Click, PicSet1Active.Click
        ApplyIconSet(1)
        Me.Close()
    End Sub

End Class
