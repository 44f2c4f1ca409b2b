' Handles the form's settings menu and two export actions. The menu handlers keep the window on
' top, minimize it, or end the process after asking the user to confirm. One export asks the user
' for a path through a save dialog and writes one bundled zip resource there as raw bytes. The
' other writes many bundled theme sources into a fixed folder on the desktop, then reports success
' through the tray icon. The handlers share no state of their own beyond the form and NotifyIcon1,
' which the exit path hides and the desktop export uses for its balloon.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TopMost follows the item's Checked value as it stands when Click fires. Whether the click
    ''' itself has already flipped the check mark depends on the item's CheckOnClick setting, so
    ''' this handler trusts Checked as the source of truth.
    ''' </summary>
    Private Sub EnableDoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableDoToolStripMenuItem.Click
        ' Between them, the two branches make TopMost equal to the check state: a checked item
        ' keeps the form above other windows, and an unchecked item releases it.
        If EnableDoToolStripMenuItem.Checked Then
            TopMost = True
        Else
            TopMost = False
        End If
    End Sub

    ''' <summary>
    ''' Only the window state changes here. TopMost, the tray icon and the menu check marks keep
    ''' their current values, so a topmost form is still topmost once it is restored.
    ''' </summary>
    Private Sub MinimizeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeToolStripMenuItem1.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' With the YesNo style the box returns only Yes or No. Any answer other than Yes falls
        ' through the If, so the app keeps running and nothing else changes.
        Dim ERes As MsgBoxResult = MsgBox("Are you sure you would like to exit?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirm")

        ' The VB End statement stops the process at once. FormClosing, FormClosed and Dispose
        ' handlers do not run, so the tray icon is hidden first.
        If ERes = MsgBoxResult.Yes Then
            NotifyIcon1.Visible = False
            End
        End If
    End Sub

    ''' <summary>
    ''' Copies one embedded resource to a path the user picks. Nothing is unpacked, so the zip
    ''' arrives exactly as it was bundled.
    ''' </summary>
    Private Sub ThemeBasesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThemeBasesToolStripMenuItem.Click
        ' Using disposes the dialog when the block ends, whether or not the user confirms and
        ' whether or not the write throws.
        Using DLG_FileSave As New SaveFileDialog
            ' ResData stays Nothing on cancel, and it is read only inside the OK branch, so a
            ' Nothing value is never written.
            Dim ResData As Byte() = Nothing

            With DLG_FileSave
                ' AddExtension together with DefaultExt appends the extension when the user types
                ' none. For example, typing MyThemes saves as MyThemes.zip, while typing
                ' MyThemes.zip leaves the name unchanged.
                .AddExtension = True
                .DefaultExt = ".zip"
                ' A filter string pairs a description with a pattern, separated by a bar. Because
                ' there is only one pair, the dialog lists just zip files.
                .Filter = "Compressed Folder|*.zip"
                .FileName = "Theme Bases"
                ' FilterIndex counts from 1, so 1 selects the single zip entry above. A value of 0
                ' would not refer to it.
                .FilterIndex = 1
                ' This starts in the current user's desktop, where the theme export below writes too.
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                .Title = "Select The Location To Save This Zipped Folder"
                ' The dialog rejects names that contain characters invalid in Windows file names
                ' before it returns OK, so the path passed to WriteAllBytes is well formed.
                .ValidateNames = True
            End With

            ' Cancel, or closing the dialog, returns something other than OK and skips the write.
            ' The file system is then left untouched.
            If DLG_FileSave.ShowDialog = Windows.Forms.DialogResult.OK Then
                ResData = My.Resources.Theme_Bases

                ' With append set to False, an existing file at the chosen path is replaced, not
                ' extended. The dialog normally asks before it returns an existing name.
                My.Computer.FileSystem.WriteAllBytes(DLG_FileSave.FileName, ResData, False)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Writes every bundled theme source, plus a readme, into one folder on the current user's
    ''' desktop. A tray balloon confirms success. Any failure shows one message box instead.
    ''' </summary>
    Private Sub ReactorButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReactorButton2.Click
        ' One Try covers every write. If any write fails, the remaining writes and the balloon are
        ' skipped, and files already written stay on disk.
        Try
            ' Combine inserts the separator between the desktop path and the folder name. The
            ' folder therefore always sits directly on the current user's desktop, whatever the
            ' user's profile path is.
            Dim Themes As String = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, "Visual Basic Themes")
            ' This call creates any missing parent folders and does nothing when the folder
            ' already exists, so repeat runs do not fail here.
            My.Computer.FileSystem.CreateDirectory(Themes)
            ' The last argument False replaces an existing file, so a second run writes the same
            ' files again. The same holds for every write below.
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Adobe Theme.vb"), My.Resources.Adobe_Theme1, False)
            ' The file name comes from the string literal, not from the resource property, so the
            ' two can differ. Here Advantium is written from Avantium_Theme, and the Frog entry
            ' below likewise reads Forg_Theme.
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Advantium Theme.vb"), My.Resources.Avantium_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Alpha Theme.vb"), My.Resources.Alpha_Theme, False)
            ' WriteAllText with no encoding argument writes these string resources as UTF-8.
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Anom Theme.vb"), My.Resources.Anom_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Aryan Theme.vb"), My.Resources.Aryan_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Atrocity Theme.vb"), My.Resources.AtrocityTheme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Avatar Theme.vb"), My.Resources.Avatar_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "AVG Theme.vb"), My.Resources.AVG_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "BetaBlue Theme.vb"), My.Resources.BetaBlue, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Beyond Theme.vb"), My.Resources.Beyond_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Blackshades Theme.vb"), My.Resources.Blackshades_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Bloody Theme.vb"), My.Resources.Bloody, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Blue Theme.vb"), My.Resources.Blue, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Booster Theme.vb"), My.Resources.Booster_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Border Theme.vb"), My.Resources.Border_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Bullion Theme.vb"), My.Resources.Bullion_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Chrome Theme.vb"), My.Resources.Chrome_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Classic Theme.vb"), My.Resources.Classic_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "clsNeoBux Theme.vb"), My.Resources.clsNeoBuxTheme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Coca Cola Theme.vb"), My.Resources.Coca_cola, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Complex Theme.vb"), My.Resources.Complex_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Crystal Theme.vb"), My.Resources.Crystal_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Cypher Theme.vb"), My.Resources.Cypher_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Dark Matter Theme.vb"), My.Resources.Dark_Matter, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Destiny Theme.vb"), My.Resources.Destiny_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Deumos Theme.vb"), My.Resources.Deumos_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Doom Theme.vb"), My.Resources.Doom_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Drone Theme.vb"), My.Resources.Drone_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Effectual Theme.vb"), My.Resources.Effectual_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Electric Theme.vb"), My.Resources.Electric_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Electrified Theme.vb"), My.Resources.Electrified_Theme1, False)
            ' Every target name in this list must stay unique. A repeated name would be written
            ' twice, and the later write would silently replace the earlier file.
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "ETheme.vb"), My.Resources.ETheme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Evolve Theme.vb"), My.Resources.Evolve_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Excision Theme.vb"), My.Resources.Excision_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Exotic Theme.vb"), My.Resources.Exotic_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Fetus Theme.vb"), My.Resources.Fetus_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Flow Theme.vb"), My.Resources.Flow_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Frog Theme.vb"), My.Resources.Forg_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Fusion Theme.vb"), My.Resources.Fusion_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Future Theme.vb"), My.Resources.Future_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Genuine Theme.vb"), My.Resources.Genuine_Theme1, False)
            ' The v2 file and the plain Ghost file differ only by the suffix, so both survive in
            ' the folder side by side.
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Ghost Theme v2.vb"), My.Resources.Ghost_Theme_v21, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Ghost Theme.vb"), My.Resources.Ghost_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Gray Theme.vb"), My.Resources.Gray_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Green Theme.vb"), My.Resources.Green_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Hacker Theme.vb"), My.Resources.Hacker, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "HF Theme.vb"), My.Resources.HF_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Influence Theme.vb"), My.Resources.Influence_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Influx Theme.vb"), My.Resources.Influx, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "InnerDarkness Theme.vb"), My.Resources.InnerDarkness_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Insomnia Theme.vb"), My.Resources.Insomnia_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "J Theme.vb"), My.Resources.J, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Light Theme.vb"), My.Resources.Light_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Metal Theme.vb"), My.Resources.Metal_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Metro UI Theme.vb"), My.Resources.Metro_UI_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Modern Theme.vb"), My.Resources.Modern_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "MPGH Theme.vb"), My.Resources.MPGH_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "NamelessTheme.vb"), My.Resources.NamelessTheme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "New Theme.vb"), My.Resources.New_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Origin Theme.vb"), My.Resources.Origin_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Paladin Theme.vb"), My.Resources.Paladin_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Patrick Theme.vb"), My.Resources.Patrick_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Perplex Theme.vb"), My.Resources.Perplex_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Prime Theme.vb"), My.Resources.Prime_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Purityx Theme.vb"), My.Resources.Purityx_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Reactor Theme.vb"), My.Resources.Reactor_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Recon Theme.vb"), My.Resources.Recon_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Recuperare II Theme.vb"), My.Resources.Recuperare_II_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "RedDwagon Theme.vb"), My.Resources.RedDwagon_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Rockstar Theme.vb"), My.Resources.Rockstar_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Sasi Theme.vb"), My.Resources.Sasi, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "SecureTheme.vb"), My.Resources.SecureTheme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Sharp Theme.vb"), My.Resources.Sharp_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Simplistic Theme.vb"), My.Resources.Simplistic_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Simply Gray Theme.vb"), My.Resources.Simply_Gray_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Situation Theme.vb"), My.Resources.Situation_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "SkyDark Theme.vb"), My.Resources.SkyDark_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Skype Theme.vb"), My.Resources.Skype_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Somnium Theme.vb"), My.Resources.Somnium_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Spicylips Theme.vb"), My.Resources.Spicylips_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Steam Theme.vb"), My.Resources.Steam_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Storm Theme.vb"), My.Resources.Storm_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Studio Theme.vb"), My.Resources.Studio_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Subspace Theme.vb"), My.Resources.Subspace_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Sugar Theme.vb"), My.Resources.Sugar, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Teamviewer Theme.vb"), My.Resources.Teamviewer_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Tech Theme.vb"), My.Resources.Tech_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Thief3 Theme.vb"), My.Resources.Thief3_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Tennis Theme.vb"), My.Resources.Tennis_Theme1, False)
            ' The output name again differs from its resource. V2black becomes The Black Theme.vb.
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "The Black Theme.vb"), My.Resources.V2black, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "The Blue Theme.vb"), My.Resources.The_Blue_Theme, False)
            ' This resource is written as raw bytes with WriteAllBytes, so no text encoding is
            ' applied.
            My.Computer.FileSystem.WriteAllBytes(IO.Path.Combine(Themes, "iBlack Theme.vb"), My.Resources.iBlackTheme, False)
            ' After the byte write above, the text writes resume unchanged, so this is the only
            ' entry in the list whose content skips text encoding.
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Ubuntu Theme.vb"), My.Resources.Ubuntu_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Uclear.vb"), My.Resources.Uclear, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Uplay Theme.vb"), My.Resources.Uplay_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "V Theme.vb"), My.Resources.V_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "VI Theme.vb"), My.Resources.VI_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Vibe Lander Theme.vb"), My.Resources.Vibe_Lander_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Visceral Theme.vb"), My.Resources.Visceral_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Vitality Theme.vb"), My.Resources.Vitality_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Vs Theme.vb"), My.Resources.Vs_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "White Theme.vb"), My.Resources.WhiteTheme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Xbox Theme.vb"), My.Resources.Xbox, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Xtreme Theme.vb"), My.Resources.Xtreme_Theme, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "YouTube Theme.vb"), My.Resources.YouTube_Theme1, False)
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Zeus Theme.vb"), My.Resources.Zeus_Theme1, False)
            ' The readme is the last file written. Its presence with fresh content therefore shows
            ' that every theme write before it completed on that run.
            My.Computer.FileSystem.WriteAllText(IO.Path.Combine(Themes, "Readme.txt"), My.Resources.Readme, False)
            ' These balloon steps run only when every write above succeeded, because any exception
            ' jumps straight to the Catch.
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
            NotifyIcon1.BalloonTipText = "All the themes were saved on your Desktop"
            ' The argument is a timeout in milliseconds. Windows applies its own minimum display
            ' time, so a value of 1 still leaves the tip visible for the system-set duration.
            NotifyIcon1.ShowBalloonTip(1)
        Catch ex As Exception
            ' Any exception type lands here, and the message does not say which file failed.
            ' Because each write replaces existing files, trying again rewrites the whole folder
            ' from the start.
            MsgBox("Couldn't save files, please try again")
        End Try
    End Sub
End Class
