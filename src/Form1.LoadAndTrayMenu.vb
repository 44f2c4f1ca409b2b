' Populates a list box with a fixed set of theme names, selects the first one and shows a
' notification-area balloon when the form loads. Closing the window and the tray menu's exit item
' both ask for confirmation; on Yes the tray icon is hidden and the process is ended with End,
' while on No the close is cancelled. The other tray menu items restore or minimize the window,
' open Form2, or copy a checked state into TopMost. A timer fades the form in by stepping Opacity
' up until it reaches full opacity, then switches itself off.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The dialog offers only Yes and No, so one of the two cases always runs.
        Select Case MsgBox("Are you sure you would like to exit?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm")
            Case MsgBoxResult.Yes
                ' End stops the process at once and skips normal disposal, so the tray icon is
                ' hidden first to remove it from the notification area.
                NotifyIcon1.Visible = False
                End
            Case MsgBoxResult.No
                ' Setting Cancel keeps the form open. Without it, answering No would still close
                ' the window.
                e.Cancel = True
        End Select
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The names are added as plain strings in alphabetical order. Their text is what the list
        ' shows and what SelectedItem is matched against.
        ListBox1.Items.Add("Adobe Theme")
        ListBox1.Items.Add("Advantium Theme")
        ListBox1.Items.Add("Alpha Theme")
        ListBox1.Items.Add("Anom Theme")
        ListBox1.Items.Add("Aryan Theme")
        ListBox1.Items.Add("Atrocity Theme")
        ListBox1.Items.Add("Avatar Theme")
        ListBox1.Items.Add("AVG Theme")
        ListBox1.Items.Add("BetaBlue Theme")
        ListBox1.Items.Add("Beyond Theme")
        ListBox1.Items.Add("Black Theme")
        ListBox1.Items.Add("BlackShades Theme")
        ListBox1.Items.Add("Bloody Theme")
        ListBox1.Items.Add("Blue Theme")
        ListBox1.Items.Add("Booster Theme")
        ListBox1.Items.Add("Border Theme")
        ListBox1.Items.Add("Bullion Theme")
        ListBox1.Items.Add("Chrome Theme")
        ListBox1.Items.Add("Classic Theme")
        ListBox1.Items.Add("ClsNeoBux Theme")
        ListBox1.Items.Add("Coca Cola Theme")
        ListBox1.Items.Add("Complex Theme")
        ListBox1.Items.Add("Crystal Theme")
        ListBox1.Items.Add("Cypher Theme")
        ListBox1.Items.Add("Dark Matter Theme")
        ListBox1.Items.Add("Destiny Theme")
        ListBox1.Items.Add("Deumos Theme")
        ListBox1.Items.Add("Doom Theme")
        ListBox1.Items.Add("Drone Theme")
        ListBox1.Items.Add("Effectual Theme")
        ListBox1.Items.Add("Electric Theme")
        ListBox1.Items.Add("Electrified Theme")
        ListBox1.Items.Add("ETheme")
        ListBox1.Items.Add("Evolve Theme")
        ListBox1.Items.Add("Excision Theme")
        ListBox1.Items.Add("Exotic Theme")
        ListBox1.Items.Add("Fetus Theme")
        ListBox1.Items.Add("Flow Theme")
        ListBox1.Items.Add("Frog Theme")
        ListBox1.Items.Add("Fusion Theme")
        ListBox1.Items.Add("Future Theme")
        ListBox1.Items.Add("Genuine Theme")
        ListBox1.Items.Add("Ghost Theme")
        ListBox1.Items.Add("Ghost Theme V2")
        ListBox1.Items.Add("Gray Theme")
        ListBox1.Items.Add("Green Theme")
        ListBox1.Items.Add("Hacker Theme")
        ListBox1.Items.Add("HF Theme")
        ListBox1.Items.Add("iBlack Theme")
        ListBox1.Items.Add("Influence Theme")
        ListBox1.Items.Add("Influx Theme")
        ListBox1.Items.Add("InnerDarkness Theme")
        ListBox1.Items.Add("Insomnia Theme")
        ListBox1.Items.Add("J Theme")
        ListBox1.Items.Add("Light Theme")
        ListBox1.Items.Add("Metal Theme")
        ListBox1.Items.Add("Metro UI Theme")
        ListBox1.Items.Add("Modern E Theme")
        ListBox1.Items.Add("Modern M Theme")
        ListBox1.Items.Add("Modern P Theme")
        ListBox1.Items.Add("MPGH Theme")
        ListBox1.Items.Add("NameLess Theme")
        ListBox1.Items.Add("New Theme")
        ListBox1.Items.Add("Origin Theme")
        ListBox1.Items.Add("Paladin Theme")
        ListBox1.Items.Add("Patrick Theme")
        ListBox1.Items.Add("Preplex Theme")
        ListBox1.Items.Add("Prime Theme")
        ListBox1.Items.Add("Purityx Theme")
        ListBox1.Items.Add("Reactor Theme")
        ListBox1.Items.Add("Recon Theme")
        ListBox1.Items.Add("Recuperare Theme")
        ListBox1.Items.Add("RedDwagon Theme")
        ListBox1.Items.Add("Rockstar Theme")
        ListBox1.Items.Add("Sasi Theme")
        ListBox1.Items.Add("Secure Theme")
        ListBox1.Items.Add("Sharp Theme")
        ListBox1.Items.Add("Simplistic Theme")
        ListBox1.Items.Add("Situation Theme")
        ListBox1.Items.Add("SkyDark Theme")
        ListBox1.Items.Add("Skype Theme")
        ListBox1.Items.Add("Somnium Theme")
        ListBox1.Items.Add("Spicylips Theme")
        ListBox1.Items.Add("Steam Theme")
        ListBox1.Items.Add("Storm Theme")
        ListBox1.Items.Add("Studio Theme")
        ListBox1.Items.Add("Subspace Theme")
        ListBox1.Items.Add("Sugar Theme")
        ListBox1.Items.Add("Teamviewer Theme")
        ListBox1.Items.Add("Tech Theme")
        ListBox1.Items.Add("Tennis Theme")
        ListBox1.Items.Add("Thief3 Theme")
        ListBox1.Items.Add("Ubuntu Theme")
        ListBox1.Items.Add("Uclear Theme")
        ListBox1.Items.Add("Uplay Theme")
        ListBox1.Items.Add("V Theme")
        ListBox1.Items.Add("VI Theme")
        ListBox1.Items.Add("Vibe Theme")
        ListBox1.Items.Add("Visceral Theme")
        ListBox1.Items.Add("Vitality Theme")
        ListBox1.Items.Add("Vs Theme")
        ListBox1.Items.Add("White Theme")
        ListBox1.Items.Add("Xbox Theme")
        ListBox1.Items.Add("Xtreme Theme")
        ListBox1.Items.Add("Youtube Theme")
        ListBox1.Items.Add("Zeus Theme")
        ' SelectedItem is matched by equality against the items added above. This string is the
        ' first entry, so index 0 becomes selected. A string that matched no item would leave the
        ' selection unchanged.
        ListBox1.SelectedItem = "Adobe Theme"
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
        NotifyIcon1.BalloonTipText = "Theme archive successfully loaded"
        ' The timeout argument is in milliseconds and the operating system applies its own minimum
        ' display time, so 1 asks for the shortest balloon the system allows.
        NotifyIcon1.ShowBalloonTip(1)
    End Sub

    Private Sub Form1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Each tick adds 0.03. Starting from 0 the form is fully opaque after 34 ticks (34 × 0.03
        ' = 1.02), because Form.Opacity is capped at 1.0, and the fade then stops.
        Me.Opacity = Me.Opacity + 0.03
        ' The exact equality test works because the Opacity setter clamps anything above 1 to
        ' exactly 1.0. A step that overshoots, such as 0.99 + 0.03, still lands on 1.
        If Me.Opacity = 1 Then
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This asks the same question as the close handler but has no No case. From the tray menu
    ''' there is no close in progress to cancel, so declining simply does nothing.
    ''' </summary>
    Private Sub EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EToolStripMenuItem.Click
        Select Case MsgBox("Are you sure you would like to exit?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirm")
            Case MsgBoxResult.Yes
                NotifyIcon1.Visible = False
                End
        End Select

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The form is shown modelessly through its default instance, so Form1 stays usable while
        ' it is open.
        Form2.Show()
    End Sub

    Private Sub ShowWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowWindowToolStripMenuItem.Click
        ' Setting Normal restores the window from either the minimized or the maximized state.
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub MinimizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub EnableDisableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableDisableToolStripMenuItem.Click
        ' TopMost is copied from the item's current Checked value. Whatever sets Checked, before
        ' or during the click, decides whether the window stays above others.
        If (EnableDisableToolStripMenuItem.Checked) Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

End Class
