''' <summary>The branches and error paths that the jobs rest on.</summary>
Public Class BranchTests

    ''' <summary>
    ''' Each entry is selected after its picture and code are cleared, so a non-empty result can
    ''' only come from that entry's own selection branch. The entries are copied into a list before
    ''' the loop so that changing the selection never touches the collection being walked.
    ''' </summary>
    <Fact>
    Sub EveryListEntryHasAPreviewAndACodeBranch()
        Using f As Form1 = Open()
            For Each Item As String In f.ListBox1.Items.Cast(Of String)().Reverse().ToList()
                f.PictureBox1.Image = Nothing
                f.RichTextBox1.Text = ""
                f.ListBox1.SelectedItem = Item
                Assert.True(f.PictureBox1.Image IsNot Nothing, Item)
                Assert.True(f.RichTextBox1.Text <> "", Item)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Each of the three save paths is answered with Cancel: the Save button, the Theme Bases menu
    ''' and the Save image menu.
    ''' </summary>
    <Fact>
    Sub CancelInASaveDialogWritesNothing()
        Using f As Form1 = Open()
            ' A fresh empty working folder means any file written to a relative path would show up
            ' in the emptiness check below.
            Environment.CurrentDirectory = TempDir()
            f.ListBox1.SelectedItem = "iBlack Theme"
            For Each Save As Action In {Sub() Click(f.ReactorButton1), New Action(AddressOf f.ThemeBasesToolStripMenuItem.PerformClick), New Action(AddressOf f.SaveImageToolStripMenuItem.PerformClick)}
                f.NotifyIcon1.BalloonTipText = ""
                Using Answer(Reply("Cancel"))
                    Save()
                End Using
                ' A set Shown proves that a dialog really appeared and was cancelled, and that the
                ' save did not simply run without one.
                Assert.NotNull(Shown)
                Assert.Empty(Directory.GetFileSystemEntries("."))
                Assert.Equal("", f.NotifyIcon1.BalloonTipText)
            Next
        End Using
    End Sub

    <Fact>
    Sub TheIBlackEntrySavesTheArchiveBytesUnchanged()
        Using f As Form1 = Open()
            Dim Target As String = Path.Combine(TempDir(), "black")
            f.ListBox1.SelectedItem = "iBlack Theme"
            Using Answer(SaveAs(Target))
                Click(f.ReactorButton1)
            End Using
            ' The name typed into the dialog has no extension, so the test expects the form to add
            ' .rar for this entry and to write the archive resource byte for byte.
            Assert.Equal(My.Resources.iBlackTheme, File.ReadAllBytes(Target & ".rar"))
        End Using
    End Sub

    ''' <summary>
    ''' The desktop is pointed at an empty temp folder, and a plain file takes the target folder's
    ''' name there, so creating the folder must fail.
    ''' </summary>
    <Fact>
    Sub SaveAllIntoAnUnwritableFolderShowsItsMessage()
        Using f As Form1 = Open()
            Dim Desktop As String = TempDir()
            Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Desktop)
            File.WriteAllText(Path.Combine(Desktop, "Visual Basic Themes"), "a file where the folder goes")
            f.NotifyIcon1.BalloonTipText = ""
            Using Answer(Reply("OK"))
                Click(f.ReactorButton2)
            End Using
            ' The error box must appear and no success balloon may be set.
            Assert.Equal("Couldn't save files, please try again", Shown)
            Assert.Equal("", f.NotifyIcon1.BalloonTipText)
        End Using
    End Sub

    ''' <summary>
    ''' The save dialog is answered with a real path, but with no picture shown the test expects the
    ''' error box and no file.
    ''' </summary>
    <Fact>
    Sub SavingThePreviewWithNoPictureShowsTheErrorBox()
        Using f As Form1 = Open()
            Dim Target As String = Path.Combine(TempDir(), "none.bmp")
            f.PictureBox1.Image = Nothing
            Dim ErrorBox As Timer = Nothing
            ' The second timer is armed only after the save dialog is answered, so it cannot
            ' mistake that dialog for the error box. It sits outside any Using block and is
            ' disposed by hand below.
            Using Answer(Sub(d)
                             SaveAs(Target)(d)
                             ErrorBox = Answer(Reply("OK"))
                         End Sub)
                f.SaveImageToolStripMenuItem.PerformClick()
            End Using
            ErrorBox.Dispose()
            Assert.Equal("Couldn't save image", Shown)
            Assert.False(File.Exists(Target))
        End Using
    End Sub

    ''' <summary>
    ''' The settings menu, the tray menu and the title-bar close button each answer the exit
    ''' question with No, and the form must still be shown and undisposed.
    ''' </summary>
    <Fact>
    Sub NoInTheExitBoxKeepsTheProgramOpen()
        Using f As Form1 = Open()
            For Each Leave As Action In {New Action(AddressOf f.ExitToolStripMenuItem.PerformClick), New Action(AddressOf f.EToolStripMenuItem.PerformClick), Sub() Click(f.ReactorTopButton1)}
                Using Answer(Reply("No"))
                    Leave()
                End Using
                Assert.Equal("Are you sure you would like to exit?", Shown)
                Assert.False(f.IsDisposed)
                Assert.True(f.Visible)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Reading Form4 through My.Forms creates its default instance, so the Finally block disposes
    ''' it and later tests start from a new one.
    ''' </summary>
    <Fact>
    Sub CancelInAColourDialogKeepsTheColours()
        Using f As Form1 = Open()
            Try
                For Each Item As ToolStripMenuItem In {f.TextColor1ToolStripMenuItem, f.TextColor2ToolStripMenuItem}
                    Using Answer(PickColor(Color.Red, "Cancel"))
                        Item.PerformClick()
                    End Using
                    ' Shown holds the dialog's title, which proves that the colour dialog opened
                    ' before Cancel.
                    Assert.Equal("Color", Shown)
                Next
                Assert.Equal(Color.Orange, f.RichTextBox1.ForeColor)
                Assert.Equal(Color.Orange, f.ListBox1.ForeColor)
                Assert.Equal(Color.Orange, My.Forms.Form4.RichTextBox1.ForeColor)
            Finally
                My.Forms.Form4.Dispose()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' y = 40 lies below ReactorTheme's 30-pixel title bar, so OnMouseDown starts no drag and the
    ''' move leaves the form in place.
    ''' </summary>
    <Fact>
    Sub DraggingBelowTheTitleBarLeavesTheWindowWhereItIs()
        Using f As Form1 = Open()
            Dim Start As Point = f.Location
            Raise(f.ReactorTheme1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 40, 0))
            Raise(f.ReactorTheme1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 130, 60, 0))
            Assert.Equal(Start, f.Location)
        End Using
    End Sub
End Class
