Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ImprovedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlwaysOnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnableDisableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReactorTheme1 = New WindowsApplication1.ReactorTheme()
        Me.ReactorTopButton2 = New WindowsApplication1.ReactorTopButton()
        Me.ReactorTopButton1 = New WindowsApplication1.ReactorTopButton()
        Me.ReactorButton3 = New WindowsApplication1.ReactorButton()
        Me.ReactorGroupBox3 = New WindowsApplication1.ReactorGroupBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ReactorGroupBox2 = New WindowsApplication1.ReactorGroupBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ReactorGroupBox1 = New WindowsApplication1.ReactorGroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprovedPerformanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.AlwaysOnTopToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnableDoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimizeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveTheThemeScToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ThemeOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextColor1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextColor2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetToDefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThemeBasesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadmeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReactorButton2 = New WindowsApplication1.ReactorButton()
        Me.ReactorButton1 = New WindowsApplication1.ReactorButton()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ReactorTheme1.SuspendLayout()
        Me.ReactorGroupBox3.SuspendLayout()
        Me.ReactorGroupBox2.SuspendLayout()
        Me.ReactorGroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprovedToolStripMenuItem, Me.AlwaysOnTopToolStripMenuItem, Me.ToolStripSeparator1, Me.AboutToolStripMenuItem, Me.ToolStripSeparator2, Me.ShowWindowToolStripMenuItem, Me.MinimizeToolStripMenuItem, Me.ToolStripSeparator3, Me.EToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(185, 154)
        '
        'ImprovedToolStripMenuItem
        '
        Me.ImprovedToolStripMenuItem.Checked = True
        Me.ImprovedToolStripMenuItem.CheckOnClick = True
        Me.ImprovedToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ImprovedToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ImprovedToolStripMenuItem.Name = "ImprovedToolStripMenuItem"
        Me.ImprovedToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ImprovedToolStripMenuItem.Text = "Improved performance"
        '
        'AlwaysOnTopToolStripMenuItem
        '
        Me.AlwaysOnTopToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnableDisableToolStripMenuItem})
        Me.AlwaysOnTopToolStripMenuItem.Image = CType(resources.GetObject("AlwaysOnTopToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AlwaysOnTopToolStripMenuItem.Name = "AlwaysOnTopToolStripMenuItem"
        Me.AlwaysOnTopToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AlwaysOnTopToolStripMenuItem.Text = "Always on top"
        '
        'EnableDisableToolStripMenuItem
        '
        Me.EnableDisableToolStripMenuItem.CheckOnClick = True
        Me.EnableDisableToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.EnableDisableToolStripMenuItem.Name = "EnableDisableToolStripMenuItem"
        Me.EnableDisableToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.EnableDisableToolStripMenuItem.Text = "Enable/Disable"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(181, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(181, 6)
        '
        'ShowWindowToolStripMenuItem
        '
        Me.ShowWindowToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ShowWindowToolStripMenuItem.Image = CType(resources.GetObject("ShowWindowToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShowWindowToolStripMenuItem.Name = "ShowWindowToolStripMenuItem"
        Me.ShowWindowToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ShowWindowToolStripMenuItem.Text = "Show window"
        '
        'MinimizeToolStripMenuItem
        '
        Me.MinimizeToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.MinimizeToolStripMenuItem.Image = CType(resources.GetObject("MinimizeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MinimizeToolStripMenuItem.Name = "MinimizeToolStripMenuItem"
        Me.MinimizeToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.MinimizeToolStripMenuItem.Text = "Minimize"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(181, 6)
        '
        'EToolStripMenuItem
        '
        Me.EToolStripMenuItem.Image = CType(resources.GetObject("EToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EToolStripMenuItem.Name = "EToolStripMenuItem"
        Me.EToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.EToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.EToolStripMenuItem.Text = "Exit"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "TELMELIX VB Theme Archive"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveImageToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(130, 26)
        '
        'SaveImageToolStripMenuItem
        '
        Me.SaveImageToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SaveImageToolStripMenuItem.Image = CType(resources.GetObject("SaveImageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveImageToolStripMenuItem.Name = "SaveImageToolStripMenuItem"
        Me.SaveImageToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.SaveImageToolStripMenuItem.Text = "Save image"
        '
        'ReactorTheme1
        '
        Me.ReactorTheme1.Controls.Add(Me.ReactorTopButton2)
        Me.ReactorTheme1.Controls.Add(Me.ReactorTopButton1)
        Me.ReactorTheme1.Controls.Add(Me.ReactorButton3)
        Me.ReactorTheme1.Controls.Add(Me.ReactorGroupBox3)
        Me.ReactorTheme1.Controls.Add(Me.ReactorGroupBox2)
        Me.ReactorTheme1.Controls.Add(Me.ReactorGroupBox1)
        Me.ReactorTheme1.Controls.Add(Me.MenuStrip1)
        Me.ReactorTheme1.Controls.Add(Me.ReactorButton2)
        Me.ReactorTheme1.Controls.Add(Me.ReactorButton1)
        Me.ReactorTheme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReactorTheme1.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.ReactorTheme1.Location = New System.Drawing.Point(0, 0)
        Me.ReactorTheme1.Name = "ReactorTheme1"
        Me.ReactorTheme1.Size = New System.Drawing.Size(782, 392)
        Me.ReactorTheme1.TabIndex = 0
        Me.ReactorTheme1.Text = "TELMELIX Visual Basic Theme Archive [29/3/2013]"
        '
        'ReactorTopButton2
        '
        Me.ReactorTopButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ReactorTopButton2.ButtonType = WindowsApplication1.ReactorTopButton.topButtonType.Minimize
        Me.ReactorTopButton2.CloseButtonFunction = WindowsApplication1.ReactorTopButton.closeFunc.CloseForm
        Me.ReactorTopButton2.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.ReactorTopButton2.Location = New System.Drawing.Point(738, 7)
        Me.ReactorTopButton2.Name = "ReactorTopButton2"
        Me.ReactorTopButton2.Size = New System.Drawing.Size(17, 17)
        Me.ReactorTopButton2.TabIndex = 13
        Me.ReactorTopButton2.Text = "ReactorTopButton2"
        Me.ReactorTopButton2.UseStandardFunction = True
        '
        'ReactorTopButton1
        '
        Me.ReactorTopButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ReactorTopButton1.ButtonType = WindowsApplication1.ReactorTopButton.topButtonType.Close
        Me.ReactorTopButton1.CloseButtonFunction = WindowsApplication1.ReactorTopButton.closeFunc.CloseForm
        Me.ReactorTopButton1.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.ReactorTopButton1.Location = New System.Drawing.Point(761, 7)
        Me.ReactorTopButton1.Name = "ReactorTopButton1"
        Me.ReactorTopButton1.Size = New System.Drawing.Size(17, 17)
        Me.ReactorTopButton1.TabIndex = 12
        Me.ReactorTopButton1.Text = "ReactorTopButton1"
        Me.ReactorTopButton1.UseStandardFunction = True
        '
        'ReactorButton3
        '
        Me.ReactorButton3.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ReactorButton3.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.ReactorButton3.Location = New System.Drawing.Point(478, 357)
        Me.ReactorButton3.Name = "ReactorButton3"
        Me.ReactorButton3.Size = New System.Drawing.Size(292, 23)
        Me.ReactorButton3.TabIndex = 9
        Me.ReactorButton3.Text = "Copy "
        '
        'ReactorGroupBox3
        '
        Me.ReactorGroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ReactorGroupBox3.Controls.Add(Me.RichTextBox1)
        Me.ReactorGroupBox3.Location = New System.Drawing.Point(478, 59)
        Me.ReactorGroupBox3.Name = "ReactorGroupBox3"
        Me.ReactorGroupBox3.Size = New System.Drawing.Size(292, 292)
        Me.ReactorGroupBox3.TabIndex = 8
        Me.ReactorGroupBox3.Text = "Theme Code"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.DetectUrls = False
        Me.RichTextBox1.ForeColor = System.Drawing.Color.Orange
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 25)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox1.Size = New System.Drawing.Size(286, 264)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'ReactorGroupBox2
        '
        Me.ReactorGroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ReactorGroupBox2.Controls.Add(Me.ListBox1)
        Me.ReactorGroupBox2.Location = New System.Drawing.Point(12, 59)
        Me.ReactorGroupBox2.Name = "ReactorGroupBox2"
        Me.ReactorGroupBox2.Size = New System.Drawing.Size(157, 292)
        Me.ReactorGroupBox2.TabIndex = 4
        Me.ReactorGroupBox2.Text = "Themes"
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1.ForeColor = System.Drawing.Color.Orange
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(3, 25)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(152, 264)
        Me.ListBox1.TabIndex = 5
        '
        'ReactorGroupBox1
        '
        Me.ReactorGroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ReactorGroupBox1.Controls.Add(Me.PictureBox1)
        Me.ReactorGroupBox1.Location = New System.Drawing.Point(178, 59)
        Me.ReactorGroupBox1.Name = "ReactorGroupBox1"
        Me.ReactorGroupBox1.Size = New System.Drawing.Size(292, 292)
        Me.ReactorGroupBox1.TabIndex = 2
        Me.ReactorGroupBox1.Text = "Theme Screenshot"
        '
        'PictureBox1
        '
        Me.PictureBox1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.PictureBox1.Location = New System.Drawing.Point(2, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(288, 265)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.ThemeBasesToolStripMenuItem, Me.AboutToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(3, 33)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(298, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprovedPerformanceToolStripMenuItem, Me.ToolStripSeparator4, Me.AlwaysOnTopToolStripMenuItem1, Me.MinimizeToolStripMenuItem1, Me.ToolStripSeparator5, Me.SaveTheThemeScToolStripMenuItem, Me.ToolStripSeparator6, Me.ThemeOptionsToolStripMenuItem, Me.ToolStripSeparator7, Me.ExitToolStripMenuItem})
        Me.SettingsToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.SettingsToolStripMenuItem.Image = CType(resources.GetObject("SettingsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'ImprovedPerformanceToolStripMenuItem
        '
        Me.ImprovedPerformanceToolStripMenuItem.Checked = True
        Me.ImprovedPerformanceToolStripMenuItem.CheckOnClick = True
        Me.ImprovedPerformanceToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ImprovedPerformanceToolStripMenuItem.Name = "ImprovedPerformanceToolStripMenuItem"
        Me.ImprovedPerformanceToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.ImprovedPerformanceToolStripMenuItem.Text = "Improved performance"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(209, 6)
        '
        'AlwaysOnTopToolStripMenuItem1
        '
        Me.AlwaysOnTopToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnableDoToolStripMenuItem})
        Me.AlwaysOnTopToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.AlwaysOnTopToolStripMenuItem1.Image = CType(resources.GetObject("AlwaysOnTopToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AlwaysOnTopToolStripMenuItem1.Name = "AlwaysOnTopToolStripMenuItem1"
        Me.AlwaysOnTopToolStripMenuItem1.Size = New System.Drawing.Size(212, 22)
        Me.AlwaysOnTopToolStripMenuItem1.Text = "Always on top"
        '
        'EnableDoToolStripMenuItem
        '
        Me.EnableDoToolStripMenuItem.CheckOnClick = True
        Me.EnableDoToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.EnableDoToolStripMenuItem.Name = "EnableDoToolStripMenuItem"
        Me.EnableDoToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.EnableDoToolStripMenuItem.Text = "Enable/Disable"
        '
        'MinimizeToolStripMenuItem1
        '
        Me.MinimizeToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.MinimizeToolStripMenuItem1.Image = CType(resources.GetObject("MinimizeToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.MinimizeToolStripMenuItem1.Name = "MinimizeToolStripMenuItem1"
        Me.MinimizeToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.MinimizeToolStripMenuItem1.Size = New System.Drawing.Size(212, 22)
        Me.MinimizeToolStripMenuItem1.Text = "Minimize"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(209, 6)
        '
        'SaveTheThemeScToolStripMenuItem
        '
        Me.SaveTheThemeScToolStripMenuItem.Image = CType(resources.GetObject("SaveTheThemeScToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveTheThemeScToolStripMenuItem.Name = "SaveTheThemeScToolStripMenuItem"
        Me.SaveTheThemeScToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.SaveTheThemeScToolStripMenuItem.Text = "Save the Theme Screenshot "
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(209, 6)
        '
        'ThemeOptionsToolStripMenuItem
        '
        Me.ThemeOptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextColorToolStripMenuItem})
        Me.ThemeOptionsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ThemeOptionsToolStripMenuItem.Image = CType(resources.GetObject("ThemeOptionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ThemeOptionsToolStripMenuItem.Name = "ThemeOptionsToolStripMenuItem"
        Me.ThemeOptionsToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.ThemeOptionsToolStripMenuItem.Text = "Theme options"
        '
        'TextColorToolStripMenuItem
        '
        Me.TextColorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextColor1ToolStripMenuItem, Me.TextColor2ToolStripMenuItem, Me.ToolStripSeparator8, Me.ResetToDefaultToolStripMenuItem})
        Me.TextColorToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.TextColorToolStripMenuItem.Name = "TextColorToolStripMenuItem"
        Me.TextColorToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.TextColorToolStripMenuItem.Text = "Text options"
        '
        'TextColor1ToolStripMenuItem
        '
        Me.TextColor1ToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.TextColor1ToolStripMenuItem.Name = "TextColor1ToolStripMenuItem"
        Me.TextColor1ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.TextColor1ToolStripMenuItem.Text = "Text color #1"
        '
        'TextColor2ToolStripMenuItem
        '
        Me.TextColor2ToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.TextColor2ToolStripMenuItem.Name = "TextColor2ToolStripMenuItem"
        Me.TextColor2ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.TextColor2ToolStripMenuItem.Text = "Text color #2"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(149, 6)
        '
        'ResetToDefaultToolStripMenuItem
        '
        Me.ResetToDefaultToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ResetToDefaultToolStripMenuItem.Name = "ResetToDefaultToolStripMenuItem"
        Me.ResetToDefaultToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ResetToDefaultToolStripMenuItem.Text = "Reset to default"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(209, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ThemeBasesToolStripMenuItem
        '
        Me.ThemeBasesToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ThemeBasesToolStripMenuItem.Image = CType(resources.GetObject("ThemeBasesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ThemeBasesToolStripMenuItem.Name = "ThemeBasesToolStripMenuItem"
        Me.ThemeBasesToolStripMenuItem.Size = New System.Drawing.Size(98, 20)
        Me.ThemeBasesToolStripMenuItem.Text = "Theme Bases"
        Me.ThemeBasesToolStripMenuItem.ToolTipText = "Containes:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Theme Base 1.5.0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Theme Base 1.5.1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Th" & _
            "eme Base 1.5.2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Theme Base 1.5.3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Theme Base 1.5.4"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem2, Me.ReadmeToolStripMenuItem})
        Me.AboutToolStripMenuItem1.ForeColor = System.Drawing.Color.White
        Me.AboutToolStripMenuItem1.Image = CType(resources.GetObject("AboutToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(118, 20)
        Me.AboutToolStripMenuItem1.Text = "More Information"
        Me.AboutToolStripMenuItem1.ToolTipText = "About this archive"
        '
        'AboutToolStripMenuItem2
        '
        Me.AboutToolStripMenuItem2.ForeColor = System.Drawing.Color.Black
        Me.AboutToolStripMenuItem2.Image = CType(resources.GetObject("AboutToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem2.Name = "AboutToolStripMenuItem2"
        Me.AboutToolStripMenuItem2.Size = New System.Drawing.Size(113, 22)
        Me.AboutToolStripMenuItem2.Text = "About"
        '
        'ReadmeToolStripMenuItem
        '
        Me.ReadmeToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ReadmeToolStripMenuItem.Image = CType(resources.GetObject("ReadmeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReadmeToolStripMenuItem.Name = "ReadmeToolStripMenuItem"
        Me.ReadmeToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.ReadmeToolStripMenuItem.Text = "Readme"
        '
        'ReactorButton2
        '
        Me.ReactorButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ReactorButton2.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.ReactorButton2.Location = New System.Drawing.Point(178, 357)
        Me.ReactorButton2.Name = "ReactorButton2"
        Me.ReactorButton2.Size = New System.Drawing.Size(292, 23)
        Me.ReactorButton2.TabIndex = 7
        Me.ReactorButton2.Text = "Save all the themes"
        '
        'ReactorButton1
        '
        Me.ReactorButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ReactorButton1.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.ReactorButton1.Location = New System.Drawing.Point(12, 357)
        Me.ReactorButton1.Name = "ReactorButton1"
        Me.ReactorButton1.Size = New System.Drawing.Size(157, 23)
        Me.ReactorButton1.TabIndex = 5
        Me.ReactorButton1.Text = "Save"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(782, 392)
        Me.ControlBox = False
        Me.Controls.Add(Me.ReactorTheme1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Opacity = 0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELMELIX VB Theme Archive"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ReactorTheme1.ResumeLayout(False)
        Me.ReactorTheme1.PerformLayout()
        Me.ReactorGroupBox3.ResumeLayout(False)
        Me.ReactorGroupBox2.ResumeLayout(False)
        Me.ReactorGroupBox1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
