' Handles Form1's option menu, its tray icon and its fade-out. Save picks an image format by the
' dialog's filter position, and Copy takes all of RichTextBox1's text. The text colour items
' change the colours of ListBox1, RichTextBox1 and Form4's RichTextBox1. Saving, copying and
' hiding are confirmed by tray balloons, which all use the same title. Minimising hides the form
' and shows the tray icon, and clicking that icon shows the form again in Normal state.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub SaveImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveImageToolStripMenuItem.Click

        ' The dialog is created before the Try, so any failure after it, such as an empty picture
        ' box or a failed write, lands in the Catch and shows the error box.
        Dim fileSav As New SaveFileDialog

        Try


            fileSav.Title = "Save File"

            ' The selected list entry becomes the suggested file name, and no extension is added
            ' here.
            fileSav.FileName = ListBox1.SelectedItem


            ' The five filter entries must stay in the same order as the formats given to Choose
            ' below, because the position of the chosen entry picks the format.
            fileSav.Filter = "Windows Bitmap (BMP) |*.bmp " & "|Joint Photographic Experts Group (JPEG) |*.jpeg " & "|Portable Network Graphics (PNG) |*.png " & "|Graphics Interchange Format (GIF) |*.gif " & "|Tag Image File Format (TIFF) |*.tiff"

            If fileSav.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' FilterIndex and Choose both count from 1. Picking the third entry gives index 3,
                ' so Choose returns ImageFormat.Png, whatever extension the typed name has.
                PictureBox1.Image.Save(fileSav.FileName, Choose(fileSav.FilterIndex, Imaging.ImageFormat.Bmp, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Png, Imaging.ImageFormat.Gif, Imaging.ImageFormat.Tiff))
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                NotifyIcon1.BalloonTipTitle = "T3 VB Theme Archive 1.1"
                NotifyIcon1.BalloonTipText = "Screenshot has been saved"
                NotifyIcon1.ShowBalloonTip(1)
            End If

        Catch ex As Exception
            MsgBox("Couldn't save image", MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

    ''' <summary>
    ''' These save steps are the same as in the handler above, only reached from a different menu
    ''' item, so a change to one should be copied to the other.
    ''' </summary>
    Private Sub SaveTheThemeScToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveTheThemeScToolStripMenuItem.Click
        Dim fileSav As New SaveFileDialog

        Try

            fileSav.Title = "Save File"

            fileSav.FileName = ListBox1.SelectedItem


            fileSav.Filter = "Windows Bitmap (BMP) |*.bmp " & "|Joint Photographic Experts Group (JPEG) |*.jpeg " & "|Portable Network Graphics (PNG) |*.png " & "|Graphics Interchange Format (GIF) |*.gif " & "|Tag Image File Format (TIFF) |*.tiff"

            If fileSav.ShowDialog = Windows.Forms.DialogResult.OK Then
                PictureBox1.Image.Save(fileSav.FileName, Choose(fileSav.FilterIndex, Imaging.ImageFormat.Bmp, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Png, Imaging.ImageFormat.Gif, Imaging.ImageFormat.Tiff))
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                NotifyIcon1.BalloonTipTitle = "T3 VB Theme Archive 1.1"
                NotifyIcon1.BalloonTipText = "Screenshot has been saved"
                NotifyIcon1.ShowBalloonTip(1)
            End If

        Catch ex As Exception
            MsgBox("Couldn't save image", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub ReactorButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReactorButton3.Click
        ' Selecting everything first makes Copy put the whole text on the clipboard, not just the
        ' current selection. The text stays selected afterwards.
        RichTextBox1.SelectAll()
        RichTextBox1.Copy()
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = "T3 VB Theme Archive 1.1"
        NotifyIcon1.BalloonTipText = "Code has been copied"
        NotifyIcon1.ShowBalloonTip(1)
    End Sub

    Private Sub TextColor1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextColor1ToolStripMenuItem.Click
        Try
            Dim colord As New ColorDialog

            ' The dialog starts at the current colour, so Cancel, or OK with no change, leaves the
            ' text as it was. Any exception is dropped without a message.
            colord.Color = RichTextBox1.ForeColor

            If colord.ShowDialog = DialogResult.OK Then
                RichTextBox1.ForeColor = colord.Color

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextColor2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextColor2ToolStripMenuItem.Click

        Try
            Dim colord As New ColorDialog

            colord.Color = ListBox1.ForeColor

            colord.Color = Form4.RichTextBox1.ForeColor

            If colord.ShowDialog = DialogResult.OK Then
                ' The list and Form4's text box get the same colour, which keeps them matched.
                ListBox1.ForeColor = colord.Color
                Form4.RichTextBox1.ForeColor = colord.Color
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ResetToDefaultToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetToDefaultToolStripMenuItem.Click
        ' Reset puts all three controls the colour pickers change back to orange.
        ListBox1.ForeColor = System.Drawing.Color.Orange
        RichTextBox1.ForeColor = System.Drawing.Color.Orange
        Form4.RichTextBox1.ForeColor = System.Drawing.Color.Orange
    End Sub

    Private Sub AboutToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem2.Click
        Form2.Show()
    End Sub

    Private Sub ReadmeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadmeToolStripMenuItem.Click
        Form4.Show()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Each tick lowers opacity by 0.03, and once it reaches 0 the form closes, so the window
        ' fades out before it exits.
        Me.Opacity = Me.Opacity - 0.03

        If Opacity = 0 Then
            Close()

        End If
    End Sub

    Private Sub Form1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' A form that is already hidden is left alone: the rewrite below raises Resize once more,
        ' and would otherwise repeat without end.
        If WindowState = FormWindowState.Minimized AndAlso Visible Then
            Me.Hide()
            ' Under Mono the hidden window's state still reads as minimised, so the tray click's Show
            ' would raise Resize here and hide it again. Reapplying the styles drops that mark.
            UpdateStyles()
            ' Once the form is hidden, the tray icon is the only way back to it, so it is made
            ' visible here.
            NotifyIcon1.Visible = True
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "T3 VB Theme Archive 1.1"
            NotifyIcon1.BalloonTipText = "Theme Archive is running in background mode"
            NotifyIcon1.ShowBalloonTip(1)

        End If
    End Sub

    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        If WindowState = FormWindowState.Minimized Then
            ' Show runs before the state change. Setting Normal raises Resize, and the handler
            ' leaves the form alone because it is no longer minimised.
            Me.Show()
            WindowState = FormWindowState.Normal

        End If
    End Sub

End Class
