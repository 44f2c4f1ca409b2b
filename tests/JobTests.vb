Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>One test for each job of the theme archive, through Form1 as the program joins it.</summary>
Public Class JobTests
    ''' <summary>
    ''' The application object is built as the runtime would build it and its hidden
    ''' OnCreateMainForm is called. The protected MainForm is then read, so the form checked is the
    ''' start-up form and not a separately created Form1.
    ''' </summary>
    <Fact>
    Sub StartOpensTheArchiveWithAdobeThemeShown()
        Dim App As New My.MyApplication
        App.GetType().GetMethod("OnCreateMainForm", Hidden).Invoke(App, Nothing)
        Using f As Form1 = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(App)
            f.Show()
            Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
            ' 106 list entries, and the start-up state is Adobe Theme selected with its preview,
            ' its code and the load balloon.
            Assert.Equal(106, f.ListBox1.Items.Count)
            Assert.Equal("Adobe Theme", f.ListBox1.SelectedItem)
            Assert.NotNull(f.PictureBox1.Image)
            Assert.Equal(My.Resources.Adobe_Theme1, f.RichTextBox1.Text)
            Assert.Equal("Theme archive successfully loaded", f.NotifyIcon1.BalloonTipText)
            ' The title is drawn at x = 8 and centred in the 30-pixel bar. With a 13-pixel font it
            ' starts at y = (30 - 13) \ 2 = 8 and spans row 15. Any orange pixel in the 200
            ' columns from x = 8 therefore shows that the title was painted.
            Using Shot As New Bitmap(f.ReactorTheme1.Width, f.ReactorTheme1.Height)
                f.ReactorTheme1.DrawToBitmap(Shot, New Rectangle(Point.Empty, Shot.Size))
                Assert.Contains(Enumerable.Range(8, 200), Function(x) Shot.GetPixel(x, 15).ToArgb() = Color.Orange.ToArgb())
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Selecting a theme must replace the picture object with one the size of its image resource,
    ''' and must load its code resource.
    ''' </summary>
    <Fact>
    Sub PickingAThemeShowsItsPreviewAndCode()
        Using f As Form1 = Open()
            Dim Before As Image = f.PictureBox1.Image
            f.ListBox1.SelectedItem = "Reactor Theme"
            Assert.NotSame(Before, f.PictureBox1.Image)
            Assert.Equal(My.Resources.Reactor_Theme.Size, f.PictureBox1.Image.Size)
            Assert.Equal(My.Resources.Reactor_Theme1, f.RichTextBox1.Text)
            ' This ties the shown text to the source of the ReactorTheme class itself.
            Assert.Contains("Class ReactorTheme", f.RichTextBox1.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The dialog's preset name must be the theme name. The target is typed without an extension,
    ''' so the test expects .vb to be added and the code resource to be written as text.
    ''' </summary>
    <Fact>
    Sub SaveWritesTheChosenThemesCode()
        Using f As Form1 = Open()
            Dim Target As String = Path.Combine(TempDir(), "mine")
            f.ListBox1.SelectedItem = "Alpha Theme"
            Using Answer(SaveAs(Target))
                Click(f.ReactorButton1)
            End Using
            Assert.Equal("Alpha Theme", Shown)
            Assert.Equal(My.Resources.Alpha_Theme, File.ReadAllText(Target & ".vb"))
            Assert.Equal("Theme has been saved", f.NotifyIcon1.BalloonTipText)
        End Using
    End Sub

    <Fact>
    Sub SaveAllWritesEveryThemeAndTheReadme()
        Using f As Form1 = Open()
            Dim Desktop As String = TempDir()
            Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Desktop)
            ' The second click saves over the folder the first click created, so a repeated Save
            ' All must also succeed.
            Click(f.ReactorButton2)
            Click(f.ReactorButton2)
            Dim Folder As String = Path.Combine(Desktop, "Visual Basic Themes")
            Assert.Equal(My.Resources.Readme, File.ReadAllText(Path.Combine(Folder, "Readme.txt")))
            ' These two file names differ from their resource names, so the names come from the
            ' list entries and not from the resources.
            Assert.Equal(My.Resources.Zeus_Theme1, File.ReadAllText(Path.Combine(Folder, "Zeus Theme.vb")))
            Assert.Equal(My.Resources.V2black, File.ReadAllText(Path.Combine(Folder, "The Black Theme.vb")))
            ' iBlack is written as its archive bytes under a .vb name here, unlike the single
            ' save, which adds .rar.
            Assert.Equal(My.Resources.iBlackTheme, File.ReadAllBytes(Path.Combine(Folder, "iBlack Theme.vb")))
            ' One .vb file for each of the 106 list entries.
            Assert.Equal(106, Directory.GetFiles(Folder, "*.vb").Length)
            Assert.Equal("All the themes were saved on your Desktop", f.NotifyIcon1.BalloonTipText)
        End Using
    End Sub

    <Fact>
    Sub CopyPutsTheWholeCodeOnTheClipboard()
        Using f As Form1 = Open()
            f.ListBox1.SelectedItem = "Reactor Theme"
            Click(f.ReactorButton3)
            Assert.Equal(f.RichTextBox1.Text, Clipboard.GetText())
            Assert.Equal("Code has been copied", f.NotifyIcon1.BalloonTipText)
        End Using
    End Sub

    ''' <summary>
    ''' The file type is chosen in the dialog's type list by its exact text, trailing space
    ''' included. Names are typed without an extension, so the test expects the extension of the
    ''' chosen type. The decoded format and size of each file must match the shown picture.
    ''' </summary>
    <Fact>
    Sub BothPreviewMenusSaveTheShownPictureInTheChosenFormat()
        Using f As Form1 = Open()
            Dim Dir As String = TempDir()
            Dim Menu As ContextMenuStrip = f.PictureBox1.ContextMenuStrip
            Menu.Show(f.PictureBox1, New Point(20, 20))
            Using Answer(SaveAs(Path.Combine(Dir, "menu"), "Portable Network Graphics (PNG) "))
                Menu.Items.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Text = "Save image").PerformClick()
            End Using
            ' The preset name of the image save is the selected theme's name.
            Assert.Equal("Adobe Theme", Shown)
            Using Answer(SaveAs(Path.Combine(Dir, "settings"), "Graphics Interchange Format (GIF) "))
                f.SaveTheThemeScToolStripMenuItem.PerformClick()
            End Using
            For Each Name As String In {"menu.png", "settings.gif"}
                Using Saved As Image = Image.FromFile(Path.Combine(Dir, Name))
                    Assert.Equal(If(Name.EndsWith("png"), Imaging.ImageFormat.Png, Imaging.ImageFormat.Gif), Saved.RawFormat)
                    Assert.Equal(f.PictureBox1.Image.Size, Saved.Size)
                End Using
            Next
            Assert.Equal("Screenshot has been saved", f.NotifyIcon1.BalloonTipText)
        End Using
    End Sub

    ''' <summary>
    ''' The test expects the Theme Bases resource bytes saved with .zip added, and the preset name
    ''' to be Theme Bases.
    ''' </summary>
    <Fact>
    Sub ThemeBasesSavesTheZippedBases()
        Using f As Form1 = Open()
            Dim Target As String = Path.Combine(TempDir(), "bases")
            Using Answer(SaveAs(Target))
                f.ThemeBasesToolStripMenuItem.PerformClick()
            End Using
            Assert.Equal("Theme Bases", Shown)
            Assert.Equal(My.Resources.Theme_Bases, File.ReadAllBytes(Target & ".zip"))
        End Using
    End Sub

    ''' <summary>
    ''' Colour 1 recolours the code box. Colour 2 recolours the list and the readme window's text
    ''' box. Reset returns all three to orange.
    ''' </summary>
    <Fact>
    Sub TextColoursRecolourTheCodeTheListAndTheReadme()
        Using f As Form1 = Open()
            Try
                Using Answer(PickColor(Color.FromArgb(10, 200, 30)))
                    f.TextColor1ToolStripMenuItem.PerformClick()
                End Using
                ' ToArgb is compared because Color equality also checks whether a colour is named.
                ' The Orange checks compare directly, so reset must assign the named colour.
                Assert.Equal(Color.FromArgb(10, 200, 30).ToArgb(), f.RichTextBox1.ForeColor.ToArgb())
                Using Answer(PickColor(Color.FromArgb(40, 50, 250)))
                    f.TextColor2ToolStripMenuItem.PerformClick()
                End Using
                Assert.Equal(Color.FromArgb(40, 50, 250).ToArgb(), f.ListBox1.ForeColor.ToArgb())
                Assert.Equal(Color.FromArgb(40, 50, 250).ToArgb(), My.Forms.Form4.RichTextBox1.ForeColor.ToArgb())
                f.ResetToDefaultToolStripMenuItem.PerformClick()
                Assert.Equal(Color.Orange, f.RichTextBox1.ForeColor)
                Assert.Equal(Color.Orange, f.ListBox1.ForeColor)
                Assert.Equal(Color.Orange, My.Forms.Form4.RichTextBox1.ForeColor)
            Finally
                My.Forms.Form4.Dispose()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' For both items, the first click must check the item and set TopMost, and the second click
    ''' must clear TopMost.
    ''' </summary>
    <Fact>
    Sub AlwaysOnTopFollowsTheCheckOfBothItems()
        Using f As Form1 = Open()
            For Each Item As ToolStripMenuItem In {f.EnableDoToolStripMenuItem, f.EnableDisableToolStripMenuItem}
                Item.PerformClick()
                Assert.True(Item.Checked)
                Assert.True(f.TopMost)
                Item.PerformClick()
                Assert.False(f.TopMost)
            Next
        End Using
    End Sub

    <Fact>
    Sub MinimiseHidesToTheTrayAndATrayClickBringsItBack()
        Using f As Form1 = Open()
            ' A fade-in that never stopped would keep rewriting the window's state and race each minimise.
            Wait(5000, Function() f.Opacity = 1)
            Assert.False(f.Timer1.Enabled)
            For Each Minimise As Action In {New Action(AddressOf f.MinimizeToolStripMenuItem1.PerformClick), New Action(AddressOf f.MinimizeToolStripMenuItem.PerformClick), Sub() Click(f.ReactorTopButton2)}
                Minimise()
                ' After the form hides, a further half second lets late window-manager events
                ' arrive, so the form cannot reappear after the Visible check.
                Wait(5000, Function() Not f.Visible)
                Wait(500)
                Assert.False(f.Visible)
                Assert.Equal("Theme Archive is running in background mode", f.NotifyIcon1.BalloonTipText)
                ' The tray click is raised directly, and it must show the form in the Normal state
                ' with the background balloon already set.
                Raise(f.NotifyIcon1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                Assert.True(f.Visible)
                Assert.Equal(FormWindowState.Normal, f.WindowState)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The Child module runs in a separate process because Yes ends the process. Its first output
    ''' line must be the exit question. ReadLine returning Nothing means it printed neither "still
    ''' running" nor "tray icon left".
    ''' </summary>
    <Fact>
    Sub ExitAsksAndYesEndsTheProgram()
        For Each Way As String In {"settings", "tray", "close"}
            Using Run As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WindowsApplication1.Tests.exe") & """ " & Way) With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Assert.Equal("Are you sure you would like to exit?", Run.StandardOutput.ReadLine())
                Assert.Null(Run.StandardOutput.ReadLine())
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Each About item must show Form2 at opacity 0 and fade it in, and its close button must
    ''' dispose it. My.Forms hands back a new default instance once the old one is disposed, so the
    ''' second item opens a fresh form.
    ''' </summary>
    <Fact>
    Sub AboutOpensAndFadesInAndItsCloseButtonClosesIt()
        Using f As Form1 = Open()
            For Each Item As ToolStripMenuItem In {f.AboutToolStripMenuItem2, f.AboutToolStripMenuItem}
                Item.PerformClick()
                Dim About As Form2 = My.Forms.Form2
                Assert.True(About.Visible)
                Assert.Equal(0, About.Opacity)
                Wait(5000, Function() About.Opacity > 0)
                Assert.True(About.Opacity > 0)
                Click(About.ReactorTopButton1)
                Assert.True(About.IsDisposed)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The Readme item shows Form4 with the Readme text, and its close button disposes it.
    ''' </summary>
    <Fact>
    Sub ReadmeShowsTheReadmeAndItsCloseButtonClosesIt()
        Using f As Form1 = Open()
            f.ReadmeToolStripMenuItem.PerformClick()
            Dim Readme As Form4 = My.Forms.Form4
            Assert.True(Readme.Visible)
            Assert.Equal(My.Resources.Readme, Readme.RichTextBox1.Text)
            Click(Readme.ReactorTopButton1)
            Assert.True(Readme.IsDisposed)
        End Using
    End Sub

    <Fact>
    Sub DraggingTheTitleBarMovesTheWindow()
        Using f As Form1 = Open()
            Dim Start As Point = f.Location
            ' y = 10 is inside the 30-pixel title bar, so a drag begins at (100, 10). Moving to
            ' (130, 25) shifts the form by 130 - 100 = 30 and 25 - 10 = 15, and the mouse-up ends
            ' the drag.
            Raise(f.ReactorTheme1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 10, 0))
            Raise(f.ReactorTheme1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 130, 25, 0))
            Raise(f.ReactorTheme1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 130, 25, 0))
            Assert.Equal(New Point(Start.X + 30, Start.Y + 15), f.Location)
        End Using
    End Sub
End Class
