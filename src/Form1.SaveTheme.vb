Imports System.IO
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the theme chosen in ListBox1 to a file the user picks. Each If block below ties one
    ''' list label to one embedded resource. It opens a save dialog preset for that theme, and only
    ''' on OK writes the resource and raises a tray balloon. The blocks are separate If statements
    ''' rather than ElseIf, so every label comparison is evaluated on each click. Because no two
    ''' labels here are equal, at most one block does any work; a duplicated label would open a
    ''' second save dialog right after the first. A list entry with no block here makes the click do
    ''' nothing, with no dialog and no message. So each new list entry needs its own block and a
    ''' matching resource.
    ''' </summary>
    Private Sub ReactorButton1_Click(sender As System.Object, e As System.EventArgs) Handles ReactorButton1.Click
        ' SelectedItem is Nothing whenever no entry is selected. Leaving here is required because
        ' every comparison below calls SelectedItem.ToString, which would throw a
        ' NullReferenceException on Nothing.
        If ListBox1.SelectedItem Is Nothing Then
            ' Leaving here stops the handler before any block is tested, so nothing on screen
            ' changes: no dialog opens, PictureBox1 keeps whatever image it had, and no balloon
            ' appears. A click made with nothing selected therefore gives the user no visible
            ' response of any kind.
            Exit Sub
        End If
        ' The match uses the item's text from ToString and VB string equality. Under the default
        ' Option Compare Binary it is exact and case-sensitive, so a different capital letter or a
        ' trailing space in the list entry means no block runs. The compared label, the preset
        ' file name and the resource name are three independent values, and each has to be kept in
        ' step by hand.
        If ListBox1.SelectedItem.ToString = "Adobe Theme" Then
            ' Using disposes the dialog when the block ends, even when WriteAllText throws. So a
            ' failed save still releases the dialog.
            Using SFD As New SaveFileDialog
                ' With evaluates SFD once and applies each assignment up to End With to that
                ' single dialog object. All of them must be made before ShowDialog below, because
                ' the dialog takes its settings when it opens. A property changed after ShowDialog
                ' returns would only touch a dialog that has already closed and is about to be
                ' disposed.
                With SFD
                    ' With AddExtension on, a name typed without an extension gets DefaultExt
                    ' added. A typed "MyTheme" is saved as "MyTheme.vb", and a name that already
                    ' ends in ".vb" is left as it is.
                    .AddExtension = True
                    ' The leading dot is accepted. The dialog stores the extension without it and
                    ' puts the dot back itself when it adds the extension.
                    .DefaultExt = ".vb"
                    ' Filter is a list of "description|pattern" pairs separated by "|". This
                    ' single pair shows only *.vb files in the folder view.
                    .Filter = "Visual Basic Files|*.vb"
                    ' The preset name carries no extension, because AddExtension supplies ".vb"
                    ' when the user accepts it. Accepting it unchanged writes that name plus ".vb"
                    ' into the chosen folder.
                    .FileName = "Adobe Theme"
                    ' FilterIndex counts from 1, so 1 selects the first and only filter pair
                    ' above.
                    .FilterIndex = 1
                    ' Desktop is only the folder the dialog opens in. The user can browse
                    ' anywhere, and SFD.FileName below always holds the full path that was chosen.
                    ' Reading SpecialDirectories.Desktop throws if the system reports no desktop
                    ' folder, which would end the click before any dialog appears.
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    ' The title appears only in the dialog's caption bar. It has no effect on the
                    ' starting folder, the proposed name, the added extension or the content
                    ' written, so rewording it changes nothing about what ends up on disk.
                    .Title = "Select The Location To Save This Theme  File"
                    ' ValidateNames makes the dialog itself refuse names with invalid path
                    ' characters. An OK result therefore never hands such a name to WriteAllText.
                    .ValidateNames = True
                End With
                ' ShowDialog blocks until the dialog closes, so the write and the balloon run only
                ' after the user has chosen. The modal dialog also keeps the form from starting
                ' this handler again in the meantime. Only OK leads to a write; Cancel or closing
                ' the dialog leaves the disk and the tray untouched. OverwritePrompt defaults to
                ' True on a SaveFileDialog, so picking an existing file asks for confirmation
                ' before OK comes back.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The theme ships as a text resource compiled into the program. Declaring it
                    ' as String compiles only because the resource is text. A resource stored as a
                    ' binary file comes back as Byte() and must be written with WriteAllBytes, as
                    ' the iBlack entry does.
                    Dim SRC As String = My.Resources.Adobe_Theme1
                    ' append False replaces any existing content rather than adding to it, which
                    ' matters because the user may just have agreed to overwrite that file. With
                    ' no encoding argument, My.Computer.FileSystem writes the text as UTF-8. A
                    ' locked file, a read-only target or a denied folder throws here, out of this
                    ' handler, before the balloon lines run. So the balloon only ever follows a
                    ' completed write.
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    ' All three balloon properties are set before ShowBalloonTip, which reads
                    ' their current values when it is called. Every block sets the same three
                    ' values, so nothing from an earlier save carries over into this one.
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    ' This title string is repeated in every block. Changing it means changing
                    ' each copy, or the balloons will differ between entries.
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    ' The message names neither the theme nor the path, so it reads the same after
                    ' every save. It is shown only after the write has returned without an
                    ' exception.
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    ' The argument is a timeout in milliseconds, but the system imposes its own
                    ' minimum and maximum display times and moves values outside them to the
                    ' nearest limit. So 1 does not make the balloon vanish after a millisecond.
                    ' Newer Windows versions ignore the value and use the accessibility settings
                    ' instead.
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Label, preset and resource do not share one spelling in this block. The comparison needs
        ' the list text "Advantium Theme", while the preset name and the resource both use
        ' "Avantium". Selecting this entry and accepting the proposal therefore writes a file
        ' called "Avantium Theme.vb". Renaming the list entry means editing only this comparison;
        ' the other two spellings stay as they are unless they are changed on their own lines.
        If ListBox1.SelectedItem.ToString = "Advantium Theme" Then
            ' Each Using statement declares its own SFD, scoped to the If block around it, so the
            ' name repeats throughout the handler without clashing. Because at most one label
            ' matches, at most one dialog object is created per click. It is disposed at that
            ' block's End Using before the remaining comparisons are tested.
            Using SFD As New SaveFileDialog
                With SFD
                    ' AddExtension and the preset name without an extension depend on each other.
                    ' With AddExtension set to False, accepting the proposal unchanged would
                    ' create a file named exactly "Avantium Theme" with no extension at all. The
                    ' .vb filter would then not list that file the next time the dialog opens.
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    ' The dialog splits Filter at each "|". The first part of each pair is the
                    ' text shown in the file-type box, and the part after it is the pattern. One
                    ' bar here makes one pair. Offering a second type would need three bars, as in
                    ' "A|*.a|B|*.b", and FilterIndex 2 would then preselect the second pair.
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Avantium Theme"
                    ' With only one pair defined in Filter, 1 is the only FilterIndex value that
                    ' refers to an existing pair. It needs to change only if more pairs are added
                    ' to the Filter string above.
                    .FilterIndex = 1
                    ' RestoreDirectory is left at its default of False on this dialog. After the
                    ' user browses and confirms, the process's current directory may be left at
                    ' the chosen folder. Any relative path the program uses afterwards would then
                    ' resolve against that folder rather than the one it started in.
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    ' ValidateNames works alongside CheckPathExists, which is True by default on a
                    ' file dialog, so OK comes back only for a well-formed name in a folder that
                    ' exists. What the dialog cannot check, such as write permission or a file
                    ' held open by another process, surfaces later as an exception from the write
                    ' below.
                    .ValidateNames = True
                End With
                ' Called without an owner argument, ShowDialog makes the currently active window
                ' the owner, which is normally this form because the click came from it. Only
                ' DialogResult.OK continues. Cancel, closing the dialog with its X button, or any
                ' other result skips both the write and the balloon and goes straight to End
                ' Using.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The resource is read only after OK, so a cancelled dialog never touches it.
                    ' My.Resources members are generated properties, so a name spelled differently
                    ' from the generated one fails at compile time rather than at run time. Here
                    ' the generated name is Avantium_Theme, with no trailing digit.
                    Dim SRC As String = My.Resources.Avantium_Theme
                    ' SFD.FileName is read after ShowDialog, when it holds the full path the user
                    ' confirmed rather than the bare preset assigned above. For example, accepting
                    ' the proposal in a folder D:\Themes gives "D:\Themes\Avantium Theme.vb", and
                    ' that complete path is what WriteAllText opens or creates.
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    ' Info shows the information symbol next to the balloon title. The property
                    ' accepts only members of the ToolTipIcon enumeration; assigning an undefined
                    ' value throws at once, before any balloon could be shown.
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    ' NotifyIcon1 is one component shared by the whole form, and these balloon
                    ' properties keep their values after the call. A later balloon raised from
                    ' this icon elsewhere in the form would show this title unless that code
                    ' assigns its own.
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    ' ShowBalloonTip throws an ArgumentException when BalloonTipText is empty, so
                    ' this assignment must stay ahead of the call. Setting the text here on each
                    ' save keeps that condition met, whatever the property held before the click.
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    ' A negative timeout would make this call throw ArgumentOutOfRangeException,
                    ' while 1 is accepted. The balloon belongs to the tray icon, so it appears
                    ' only while NotifyIcon1 is visible in the notification area. With the icon
                    ' hidden, the call shows nothing even though the file has already been
                    ' written.
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Here label and preset agree: selecting "Alpha Theme" and accepting the proposal writes
        ' "Alpha Theme.vb". The content comes from Alpha_Theme, which has no trailing digit, while
        ' neighbours such as Anom_Theme1 have one. So a resource name cannot be built from the
        ' label by a fixed rule and has to be taken from the generated resource list.
        If ListBox1.SelectedItem.ToString = "Alpha Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    ' The filter pattern below also names .vb. Whether the dialog takes the added
                    ' extension from the active filter or from DefaultExt, the saved name ends in
                    ' ".vb" either way. The two would only diverge if one of them were edited
                    ' without the other.
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    ' The order of the assignments inside the With block does not affect the
                    ' result. Each one sets an independent property, and all of them are read
                    ' together only when ShowDialog runs. The preset name can therefore sit before
                    ' or after Filter without any change in behaviour.
                    .FileName = "Alpha Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                ' While the modal dialog is open, the form's message loop keeps running, so
                ' repainting and timer events can still happen on the form. Only user input to the
                ' form is held back until the dialog closes and this comparison receives its
                ' result.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Alpha_Theme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Worked case: choosing "Anom Theme", leaving the name alone and pressing Save in the
        ' Desktop folder creates "Anom Theme.vb" on the Desktop, filled with the text of
        ' Anom_Theme1. The label and the preset match exactly, and only the resource name carries
        ' the extra digit.
        If ListBox1.SelectedItem.ToString = "Anom Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    ' Spaces are legal in Windows file names, so ValidateNames accepts "Anom
                    ' Theme" as it stands. Only characters that a file name cannot contain would
                    ' make the dialog refuse the name.
                    .FileName = "Anom Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The theme text is compiled into the program as a resource, so nothing on
                    ' disk is read to produce the file. Changing what this entry saves means
                    ' replacing Anom_Theme1 in the project's resources and rebuilding; editing a
                    ' previously saved copy has no effect on later saves.
                    Dim SRC As String = My.Resources.Anom_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' By the time this comparison runs, the labels of all earlier blocks have been tested
        ' against the selected text. If an earlier block opened its modal dialog, the user could
        ' not click the list while that dialog was open, so user input cannot change the selection
        ' between one comparison and the next in a single run.
        If ListBox1.SelectedItem.ToString = "Aryan Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Aryan Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Aryan_Theme has no trailing digit, so this resource name matches the label
                    ' except for the underscore. The underscore stands where the label has a
                    ' space, because an identifier cannot contain one.
                    Dim SRC As String = My.Resources.Aryan_Theme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' The resource AtrocityTheme1 drops the space entirely rather than turning it into an
        ' underscore, so the separator style of resource names also varies between entries. The
        ' list text, by contrast, must keep exactly one space between its two words to match.
        If ListBox1.SelectedItem.ToString = "Atrocity Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Atrocity Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.AtrocityTheme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Full path for this entry: the text "Avatar Theme" matches, the dialog proposes "Avatar
        ' Theme", AddExtension turns an accepted proposal into "Avatar Theme.vb", and the text of
        ' Avatar_Theme1 fills it. Each of the three values can be edited on its own line without
        ' affecting the other two.
        If ListBox1.SelectedItem.ToString = "Avatar Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Avatar Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Avatar_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' This label is written in capitals before " Theme". Binary comparison means the list
        ' entry must use the same capitals. A spelling with lower-case letters would match nothing
        ' here, and the click would run through all the comparisons without opening a dialog.
        If ListBox1.SelectedItem.ToString = "AVG Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "AVG Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.AVG_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' The content for this entry comes from a resource named simply BetaBlue, with no Theme
        ' suffix and no digit. It is a different resource from Blue, which the later "Blue Theme"
        ' block reads, so the two entries save different text.
        If ListBox1.SelectedItem.ToString = "BetaBlue Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "BetaBlue Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.BetaBlue
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' If the user replaces the proposed name with, say, "MyForm", AddExtension yields
        ' "MyForm.vb" holding the text of Beyond_Theme1. Nothing else records which theme was
        ' saved, so after such a rename only the file's content shows which entry produced it.
        If ListBox1.SelectedItem.ToString = "Beyond Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Beyond Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Beyond_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Exact equality keeps this label apart from the longer label below that also begins with
        ' "Black". A StartsWith or Contains test would let one selection run both blocks and open
        ' two save dialogs in a row.
        If ListBox1.SelectedItem.ToString = "Black Theme" Then
            ' This block changes nothing on the form before its dialog opens, unlike the Genuine
            ' and Ghost blocks further down. Cancelling here therefore leaves the form exactly as
            ' it was before the click.
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Black Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The text for "Black Theme" comes from V2black, whose name shares no wording
                    ' with the label. This line is the only place that ties the two together, so
                    ' finding where this theme's content lives has to start here and not from the
                    ' label.
                    Dim SRC As String = My.Resources.V2black
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' The label and the preset capitalise the second word, but the resource name on the save
        ' line below does not. Visual Basic identifiers are not case-sensitive, so the casing of a
        ' resource name in code has no effect. The casing inside the quoted label, however,
        ' decides whether the list entry matches.
        If ListBox1.SelectedItem.ToString = "BlackShades Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "BlackShades Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Blackshades_Theme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Bloody is the resource read for this entry, another name with no Theme suffix. The list
        ' entry still has to read "Bloody Theme" in full, with exactly one space, for this block
        ' to run.
        If ListBox1.SelectedItem.ToString = "Bloody Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Bloody Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Bloody
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' "Blue Theme" is also the tail of "BetaBlue Theme" above. An EndsWith test would match
        ' both, so the exact comparison has to stay.
        If ListBox1.SelectedItem.ToString = "Blue Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Blue Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Blue
                    ' The write runs on the UI thread, inside the click handler. The form does not
                    ' repaint or respond to input until WriteAllText returns, and the balloon and
                    ' the end of the handler both wait for it.
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Booster Theme" proposes "Booster Theme.vb", and confirming saves the text of
        ' Booster_Theme1. This block makes no check of its own on whether the target already
        ' exists; the dialog's own prompt handles that before OK is returned.
        If ListBox1.SelectedItem.ToString = "Booster Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Booster Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Booster_Theme1
                    ' WriteAllText creates the file when no file of that name exists yet, so a
                    ' folder with no earlier copy needs no preparation. The folder itself must
                    ' already exist, which the dialog's path check makes sure of before OK.
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' A block's position in the chain does not affect correctness. Because each label is
        ' distinct and each block is a separate If, this block would behave the same anywhere in
        ' the handler. The alphabetical order only helps a reader find an entry, and a new entry
        ' can go at any point as long as its label is unique.
        If ListBox1.SelectedItem.ToString = "Border Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Border Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Border_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Bullion Theme" and accepting the proposal in a folder with no such file
        ' creates "Bullion Theme.vb" there with the text of Bullion_Theme1. No overwrite question
        ' appears, because no existing file is being replaced.
        If ListBox1.SelectedItem.ToString = "Bullion Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Bullion Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Bullion_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If

        ' The blank line above has no effect on control flow. This is still a separate If, tested
        ' after the previous one, and the handler continues into it whether or not the previous
        ' block matched.
        If ListBox1.SelectedItem.ToString = "Chrome Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Chrome Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Chrome_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' If ListBox1 allows several entries to be selected, SelectedItem returns only the first
        ' of them. Only that entry's block can run on a click, and the other selected entries are
        ' not saved until they are selected on their own.
        If ListBox1.SelectedItem.ToString = "Classic Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Classic Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Classic_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "ClsNeoBux Theme" proposes "ClsNeoBux Theme.vb" and saves clsNeoBuxTheme1.
        ' That resource name has no space or underscore between its words and starts in lower
        ' case, which, as an identifier, does not matter to the compiler.
        If ListBox1.SelectedItem.ToString = "ClsNeoBux Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "ClsNeoBux Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.clsNeoBuxTheme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' This label has three words, so both inner spaces in the list entry must be single
        ' ordinary spaces. A doubled space, or a non-breaking space that looks identical on
        ' screen, would fail the binary comparison and leave the click with no effect.
        If ListBox1.SelectedItem.ToString = "Coca Cola Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Coca Cola Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Coca_cola
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' List items are compared through ToString. A plain string item returns itself, so the
        ' match is on the text as displayed. If the list were filled with objects of another type,
        ' their ToString would have to return exactly "Complex Theme" for this block to run.
        If ListBox1.SelectedItem.ToString = "Complex Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Complex Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Complex_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Crystal Theme" proposes "Crystal Theme.vb", and on OK the text of
        ' Crystal_Theme1 is written to whatever path the user confirmed, on the Desktop or
        ' elsewhere.
        If ListBox1.SelectedItem.ToString = "Crystal Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Crystal Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Crystal_Theme1
                    ' An exception from this write leaves the whole handler, so the comparisons
                    ' after this block are not tested. Since no later label equals this one, none
                    ' of them would have matched anyway, and nothing that would otherwise have run
                    ' is skipped.
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Cypher Theme" leads here. The proposal "Cypher Theme" is only the starting
        ' text in the name box, and on OK the text of Cypher_Theme1 goes to whatever name and
        ' folder the user finally confirmed.
        If ListBox1.SelectedItem.ToString = "Cypher Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    ' The proposed name carries no folder, so the dialog combines it with the
                    ' folder being browsed. With the starting folder left as is, accepting gives
                    ' the Desktop path followed by "\Cypher Theme.vb".
                    .FileName = "Cypher Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Cypher_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' This label has a space inside the theme name as well as before "Theme". The resource
        ' Dark_Matter puts an underscore in place of the first space and has nothing for " Theme",
        ' so the resource name keeps only part of the label.
        If ListBox1.SelectedItem.ToString = "Dark Matter Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Dark Matter Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Dark_Matter
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Destiny Theme" proposes "Destiny Theme.vb", and the file receives the text of
        ' Destiny_Theme1. Label, preset and resource follow the common pattern here, with the
        ' resource carrying the trailing digit.
        If ListBox1.SelectedItem.ToString = "Destiny Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Destiny Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Destiny_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Worked case: with the dialog opened on the Desktop, the user moves to a folder named
        ' Themes and accepts "Deumos Theme". SFD.FileName then ends in "\Themes\Deumos Theme.vb",
        ' and that is where the text of Deumos_Theme1 is written.
        If ListBox1.SelectedItem.ToString = "Deumos Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Deumos Theme"
                    .FilterIndex = 1
                    ' The Desktop path is read afresh each time the dialog is set up, not kept
                    ' from an earlier click. If the user's Desktop folder moves while the program
                    ' is running, the next dialog opens in the new location.
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Deumos_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Doom Theme" proposes "Doom Theme.vb" and, on OK, writes the text of
        ' Doom_Theme1. The label is one short word plus " Theme", so a single extra character in
        ' the list text is enough to stop the match.
        If ListBox1.SelectedItem.ToString = "Doom Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Doom Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Doom_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Drone Theme" proposes "Drone Theme.vb" and writes Drone_Theme1 on OK. If the
        ' user cancels, this block ends at End Using and the handler goes on to test the remaining
        ' labels, none of which can match.
        If ListBox1.SelectedItem.ToString = "Drone Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Drone Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Drone_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Effectual Theme" proposes "Effectual Theme.vb", and the file receives the
        ' text of Effectual_Theme1. As with its neighbours, the preset repeats the label word for
        ' word.
        If ListBox1.SelectedItem.ToString = "Effectual Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Effectual Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Effectual_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' "Electric Theme" and "Electrified Theme" share their first letters. Only the
        ' whole-string comparison keeps the two blocks from both firing.
        If ListBox1.SelectedItem.ToString = "Electric Theme" Then
            ' When this Using runs, the selection is exactly "Electric Theme". The dialog proposes
            ' "Electric Theme.vb", and on OK the text of Electric_Theme1 is written.
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Electric Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Electric_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Electrified Theme" proposes "Electrified Theme.vb" and writes
        ' Electrified_Theme1 on OK. Its resource is separate from Electric_Theme1, so the two
        ' similar entries save different text.
        If ListBox1.SelectedItem.ToString = "Electrified Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Electrified Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Electrified_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Unlike the other labels, this one carries no separate " Theme" word, while its preset
        ' file name does. Accepting the default therefore saves "ETheme Theme.vb". Changing the
        ' comparison text does not change that file name, and the reverse is also true.
        If ListBox1.SelectedItem.ToString = "ETheme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "ETheme Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' ETheme1 is read for this entry. It follows the short label "ETheme" plus a
                    ' trailing digit, with no Theme part, even though the preset name two lines
                    ' above it adds one.
                    Dim SRC As String = My.Resources.ETheme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Evolve Theme" proposes "Evolve Theme.vb" and, on OK, writes the text of
        ' Evolve_Theme1 to the confirmed path.
        If ListBox1.SelectedItem.ToString = "Evolve Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Evolve Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Evolve_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Excision Theme" proposes "Excision Theme.vb". The resource read below is
        ' Excision_Theme, with no trailing digit, so the digit pattern seen in many other entries
        ' cannot be assumed here.
        If ListBox1.SelectedItem.ToString = "Excision Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Excision Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Excision_Theme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Exotic Theme" proposes "Exotic Theme.vb" and writes Exotic_Theme on OK. This
        ' is another resource without a trailing digit, so its name must be copied exactly as
        ' generated.
        If ListBox1.SelectedItem.ToString = "Exotic Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Exotic Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Exotic_Theme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Fetus Theme" proposes "Fetus Theme.vb", and on OK the text of Fetus_Theme is
        ' written. Cancelling leaves the disk and the tray as they were.
        If ListBox1.SelectedItem.ToString = "Fetus Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Fetus Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Fetus_Theme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Flow Theme" proposes "Flow Theme.vb" and writes Flow_Theme1 on OK. The
        ' resource follows the common underscore-and-digit pattern.
        If ListBox1.SelectedItem.ToString = "Flow Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Flow Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Flow_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Frog Theme" proposes "Frog Theme.vb". The resource on the save line below is
        ' spelled differently from the label, so the label alone cannot be used to look it up.
        If ListBox1.SelectedItem.ToString = "Frog Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Frog Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Forg_Theme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Fusion Theme" proposes "Fusion Theme.vb" and, on OK, writes the text of
        ' Fusion_Theme1 to the chosen path.
        If ListBox1.SelectedItem.ToString = "Fusion Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Fusion Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Fusion_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Future Theme" proposes "Future Theme.vb" and writes Future_Theme1 on OK. This
        ' is the last block before the Genuine entry, and like all blocks so far it touches
        ' nothing on the form besides the tray balloon.
        If ListBox1.SelectedItem.ToString = "Future Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Future Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Future_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' The image property read for the preview inside this block builds a new Image object from
        ' the resource data each time it is accessed. Selecting this entry and clicking twice
        ' therefore assigns two separate image objects to PictureBox1, the second replacing the
        ' first.
        If ListBox1.SelectedItem.ToString = "Genuine Theme" Then
            ' Only this entry and the Ghost entry touch PictureBox1 in this handler. The preview
            ' is set before the dialog opens, so it changes even when the user then cancels, and
            ' nothing else here replaces it afterwards. The preview comes from the image resource
            ' Genuine_Theme, while the file written below comes from the separate text resource
            ' Genuine_Theme1.
            PictureBox1.Image = My.Resources.Genuine_Theme
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Genuine Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                ' The qualified name Windows.Forms.DialogResult refers directly to the
                ' enumeration. Inside a form, the bare name DialogResult is also the name of the
                ' form's own property, so the qualification keeps the intent clear.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Genuine_Theme1 is the text resource written to disk. The name without the
                    ' digit is the image used for the preview above. The two are separate
                    ' resources of different types, so swapping them between the two lines would
                    ' change what each line receives.
                    Dim SRC As String = My.Resources.Genuine_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Ghost Theme" replaces the preview, even if a click on the Genuine entry put
        ' its image there earlier. Whichever of the two entries was saved or cancelled last
        ' decides what PictureBox1 shows.
        If ListBox1.SelectedItem.ToString = "Ghost Theme" Then
            ' This is the same preview step as the Genuine entry. Ghost_theme is the image shown
            ' and Ghost_Theme1 below is the text that gets saved. The image is replaced before the
            ' user decides, so a cancel still leaves it showing.
            PictureBox1.Image = My.Resources.Ghost_theme
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Ghost Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Ghost_Theme1 is the saved text and is unrelated to the preview image already
                    ' assigned. A write failure here leaves the new preview on screen, because
                    ' that assignment ran before the dialog.
                    Dim SRC As String = My.Resources.Ghost_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Equality is exact, so selecting "Ghost Theme V2" never runs the "Ghost Theme" block
        ' above, and that block never runs this one. As a result, choosing V2 leaves the preview
        ' image as it was.
        If ListBox1.SelectedItem.ToString = "Ghost Theme V2" Then
            ' When this Using runs, the selection is exactly "Ghost Theme V2", so the dialog
            ' proposes "Ghost Theme V2.vb". Nothing in this block touches PictureBox1.
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Ghost Theme V2"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Ghost_Theme_v21 is a different resource from Ghost_Theme1, so the two Ghost
                    ' entries save different text. Neither block depends on the other having run
                    ' first.
                    Dim SRC As String = My.Resources.Ghost_Theme_v21
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' String equality follows the file's Option Compare setting. Under Option Compare Text the
        ' test would ignore case, so a list entry "gray theme" would also match. Under Binary,
        ' only the exact "Gray Theme" does.
        If ListBox1.SelectedItem.ToString = "Gray Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Gray Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Gray_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Green Theme" proposes "Green Theme.vb" and, on OK, writes the text of
        ' Green_Theme1 to the confirmed path.
        If ListBox1.SelectedItem.ToString = "Green Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Green Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Green_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Hacker Theme" proposes "Hacker Theme.vb". The resource read below is named
        ' Hacker, with no Theme suffix and no digit, so it has to be referred to exactly as
        ' generated.
        If ListBox1.SelectedItem.ToString = "Hacker Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Hacker Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Hacker
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        If ListBox1.SelectedItem.ToString = "HF Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "HF Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                ' The name box also accepts a full path typed by the user, such as "E:\Out\x".
                ' With AddExtension, SFD.FileName then becomes "E:\Out\x.vb", whatever folder the
                ' dialog was showing.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.HF_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' This entry differs from all the others: the theme is a RAR archive, not source text. The
        ' dialog therefore offers the .rar type, and the content is written as raw bytes. Copying
        ' another block's settings over this one would save the archive under a .vb name through
        ' the text path.
        If ListBox1.SelectedItem.ToString = "iBlack Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    ' With AddExtension on, accepting the preset name saves "iBlack Theme.rar". A
                    ' name typed without an extension also gets ".rar" added.
                    .DefaultExt = ".rar"
                    ' This is the only filter pair here, so the dialog lists only .rar files.
                    ' FilterIndex 1 below selects it.
                    .Filter = "RAR Archive File|*.rar"
                    ' The preset starts with a lower-case letter, just as the label does. The
                    ' proposed name is a separate literal, so changing the label or the preset
                    ' leaves the other unchanged.
                    .FileName = "iBlack Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    ' Unlike the text-file blocks, this title names a RAR file. The caption is the
                    ' only place where the user is told, before saving, that this entry produces
                    ' an archive.
                    .Title = "Select The Location To Save This RAR File"
                    .ValidateNames = True
                End With
                ' OK here leads to the byte path below rather than to WriteAllText. The balloon
                ' that follows is the same as in the text-file blocks, so the confirmation looks
                ' the same whichever kind of file was saved.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Byte() because this resource is binary archive data, not text. Decoding it
                    ' into a String would alter the bytes.
                    Dim SRC As Byte() = My.Resources.iBlackTheme
                    ' WriteAllBytes writes the array unchanged, and append False replaces an
                    ' existing file instead of extending it. Passing these bytes through
                    ' WriteAllText would re-encode them as characters and damage the archive, so
                    ' this entry must stay on the byte path.
                    My.Computer.FileSystem.WriteAllBytes(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    ' An empty title would be accepted by ShowBalloonTip; only the balloon text
                    ' has to be non-empty. This title is therefore a display choice and not a
                    ' requirement of the call.
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Influence Theme" proposes "Influence Theme.vb" and, on OK, writes the text of
        ' Influence_Theme1.
        If ListBox1.SelectedItem.ToString = "Influence Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Influence Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Influence_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' "Influx Theme" and "Influence Theme" share the prefix "Influ". Whole-string equality is
        ' what keeps them separate.
        If ListBox1.SelectedItem.ToString = "Influx Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Influx Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                ' If the user picks an existing file and declines the overwrite question, the
                ' dialog stays open rather than returning Cancel. The user can then choose another
                ' name or cancel, and only a confirmed choice reaches the write below.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The resource for this entry is named Influx, with no suffix, while the
                    ' neighbouring Influence entry reads Influence_Theme1. The similar labels
                    ' therefore map to resources that are named quite differently.
                    Dim SRC As String = My.Resources.Influx
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' The label joins two words without a space before adding " Theme". The resource
        ' InnerDarkness_Theme1 has the same shape, with an underscore in place of the one space.
        If ListBox1.SelectedItem.ToString = "InnerDarkness Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "InnerDarkness Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.InnerDarkness_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Insomnia Theme" proposes "Insomnia Theme.vb" and writes the text of
        ' Insomnia_Theme1 on OK.
        If ListBox1.SelectedItem.ToString = "Insomnia Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Insomnia Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Insomnia_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        If ListBox1.SelectedItem.ToString = "J Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "J Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.J
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Light Theme" proposes "Light Theme.vb". The resource Light_Theme has no
        ' trailing digit, unlike many of its neighbours.
        If ListBox1.SelectedItem.ToString = "Light Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Light Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Light_Theme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Metal Theme" proposes "Metal Theme.vb" and, on OK, writes the text of
        ' Metal_Theme1 to the confirmed path.
        If ListBox1.SelectedItem.ToString = "Metal Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Metal Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Metal_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' This label has two inner spaces. The resource Metro_UI_Theme1 puts an underscore in
        ' place of each one and adds the trailing digit, so the list text and the resource name
        ' differ at three points.
        If ListBox1.SelectedItem.ToString = "Metro UI Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Metro UI Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Metro_UI_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' The labels of this block and the next two differ only in the letter after "Modern". That
        ' one character alone decides which block runs.
        If ListBox1.SelectedItem.ToString = "Modern E Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Modern E Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Modern_Theme1 is read here, and the Modern M and Modern P blocks below read
                    ' the same resource. The three entries therefore save identical content and
                    ' differ only in which label matches and which file name is proposed.
                    Dim SRC As String = My.Resources.Modern_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Modern M Theme" proposes "Modern M Theme.vb". Because the resource is shared
        ' with its two neighbours, replacing Modern_Theme1 changes what all three Modern entries
        ' save.
        If ListBox1.SelectedItem.ToString = "Modern M Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Modern M Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Modern_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Modern P Theme" proposes "Modern P Theme.vb" and, on OK, writes the same
        ' shared text as the other two Modern entries.
        If ListBox1.SelectedItem.ToString = "Modern P Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Modern P Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Modern_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        If ListBox1.SelectedItem.ToString = "MPGH Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "MPGH Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                ' Each click that reaches a confirmed save here writes the file again. Repeated
                ' saves to the same name therefore end with one file whose content is the resource
                ' text, not with several copies or accumulated text.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.MPGH_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' The capital L is part of the match. Under binary comparison a list entry reading
        ' "Nameless Theme" would not select this block.
        If ListBox1.SelectedItem.ToString = "NameLess Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "NameLess Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The resource NamelessTheme has a lower-case letter where the label has a
                    ' capital, and no separator between words. Its casing has no effect, because
                    ' identifiers are resolved regardless of case.
                    Dim SRC As String = My.Resources.NamelessTheme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' New is a keyword in Visual Basic, but here it is only part of a quoted string, so the
        ' comparison treats it like any other text. Selecting "New Theme" proposes "New Theme.vb"
        ' and writes New_Theme1.
        If ListBox1.SelectedItem.ToString = "New Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "New Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.New_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Origin Theme" proposes "Origin Theme.vb" and, on OK, writes the text of
        ' Origin_Theme1.
        If ListBox1.SelectedItem.ToString = "Origin Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Origin Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Origin_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Paladin Theme" proposes "Paladin Theme.vb" and writes the text of
        ' Paladin_Theme1 to the confirmed path.
        If ListBox1.SelectedItem.ToString = "Paladin Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Paladin Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Paladin_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        If ListBox1.SelectedItem.ToString = "Patrick Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Patrick Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                ' OK can come from the Save button or from pressing Enter in the name box. Both
                ' close the dialog with the same result, so the write below runs the same way in
                ' either case.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Patrick_Theme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        If ListBox1.SelectedItem.ToString = "Preplex Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Preplex Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                ' This comparison receives the result only after the dialog has fully closed,
                ' including any overwrite question that was asked and answered inside it.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Perplex_Theme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Prime Theme" proposes "Prime Theme.vb" and, on OK, writes the text of
        ' Prime_Theme1.
        If ListBox1.SelectedItem.ToString = "Prime Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Prime Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Prime_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Purityx Theme" proposes "Purityx Theme.vb" and writes Purityx_Theme1. The
        ' label is matched as it stands, letter for letter.
        If ListBox1.SelectedItem.ToString = "Purityx Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Purityx Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Purityx_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Reactor Theme" proposes "Reactor Theme.vb" and writes Reactor_Theme1. This
        ' entry is handled like any other, even though the button that raises this handler has a
        ' similar name.
        If ListBox1.SelectedItem.ToString = "Reactor Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Reactor Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Reactor_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Recon Theme" proposes "Recon Theme.vb" and, on OK, writes the text of
        ' Recon_Theme1.
        If ListBox1.SelectedItem.ToString = "Recon Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Recon Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Recon_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Recuperare Theme" proposes "Recuperare Theme.vb". The resource written is
        ' Recuperare_II_Theme, which has a part the label does not show, so the resource cannot be
        ' found by searching for the label text.
        If ListBox1.SelectedItem.ToString = "Recuperare Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Recuperare Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Recuperare_II_Theme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "RedDwagon Theme" proposes "RedDwagon Theme.vb" and writes RedDwagon_Theme1.
        ' The capital D inside the first word is part of the required match.
        If ListBox1.SelectedItem.ToString = "RedDwagon Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "RedDwagon Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.RedDwagon_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        If ListBox1.SelectedItem.ToString = "Rockstar Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Rockstar Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                ' The saved text is whatever this resource held when the program was built. The
                ' running program has no way to change it, so the same file content results each
                ' time this entry is saved.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Rockstar_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        If ListBox1.SelectedItem.ToString = "Sasi Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Sasi Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                ' Anything typed into the name box replaces the proposal entirely. The proposal is
                ' not added before or after the user's text, so only the typed name, plus the
                ' extension, reaches SFD.FileName.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Sasi
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Secure Theme" proposes "Secure Theme.vb". The resource SecureTheme joins the
        ' two words without an underscore and has no trailing digit.
        If ListBox1.SelectedItem.ToString = "Secure Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Secure Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.SecureTheme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Sharp Theme" proposes "Sharp Theme.vb" and, on OK, writes the text of
        ' Sharp_Theme1.
        If ListBox1.SelectedItem.ToString = "Sharp Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Sharp Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Sharp_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Simplistic Theme" proposes "Simplistic Theme.vb" and writes Simplistic_Theme1
        ' to the confirmed path.
        If ListBox1.SelectedItem.ToString = "Simplistic Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Simplistic Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Simplistic_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Situation Theme" proposes "Situation Theme.vb" and, on OK, writes the text of
        ' Situation_Theme1.
        If ListBox1.SelectedItem.ToString = "Situation Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Situation Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Situation_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "SkyDark Theme" proposes "SkyDark Theme.vb" and writes SkyDark_Theme1. The
        ' capital D is part of the match.
        If ListBox1.SelectedItem.ToString = "SkyDark Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "SkyDark Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.SkyDark_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        If ListBox1.SelectedItem.ToString = "Skype Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Skype Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                ' Windows file names are normally case-insensitive, so an existing file whose name
                ' differs from the proposal only in case counts as the same file. The overwrite
                ' question then appears, and a confirmed save replaces that file.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Skype_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Somnium Theme" proposes "Somnium Theme.vb" and, on OK, writes the text of
        ' Somnium_Theme1.
        If ListBox1.SelectedItem.ToString = "Somnium Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Somnium Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Somnium_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Spicylips Theme" proposes "Spicylips Theme.vb" and writes Spicylips_Theme1 to
        ' the confirmed path.
        If ListBox1.SelectedItem.ToString = "Spicylips Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Spicylips Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Spicylips_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        If ListBox1.SelectedItem.ToString = "Steam Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Steam Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                ' The chosen path lives only in SFD.FileName, and the dialog is disposed at End
                ' Using. Nothing stores the path elsewhere, so after the handler returns the form
                ' has no record of where the theme was saved.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Steam_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Storm Theme" proposes "Storm Theme.vb". The resource Storm_Theme has no
        ' trailing digit, unlike most nearby entries.
        If ListBox1.SelectedItem.ToString = "Storm Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Storm Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Storm_Theme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Studio Theme" proposes "Studio Theme.vb" and, on OK, writes the text of
        ' Studio_Theme1.
        If ListBox1.SelectedItem.ToString = "Studio Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Studio Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Studio_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Subspace Theme" proposes "Subspace Theme.vb" and writes Subspace_Theme1 to
        ' the confirmed path.
        If ListBox1.SelectedItem.ToString = "Subspace Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Subspace Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Subspace_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Sugar Theme" proposes "Sugar Theme.vb". The resource read below is named
        ' Sugar, with no Theme suffix and no digit.
        If ListBox1.SelectedItem.ToString = "Sugar Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Sugar Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Sugar
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        If ListBox1.SelectedItem.ToString = "Teamviewer Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Teamviewer Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                ' Nothing in this block depends on earlier blocks having run or been skipped. It
                ' reads only the current selection, its own dialog and the shared NotifyIcon1.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Teamviewer_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Tech Theme" proposes "Tech Theme.vb" and, on OK, writes the text of
        ' Tech_Theme1.
        If ListBox1.SelectedItem.ToString = "Tech Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Tech Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Tech_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Tennis Theme" proposes "Tennis Theme.vb" and writes Tennis_Theme1 to the
        ' confirmed path.
        If ListBox1.SelectedItem.ToString = "Tennis Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Tennis Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Tennis_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' The digit in this label is an ordinary character in the comparison. Selecting "Thief3
        ' Theme" proposes "Thief3 Theme.vb" and writes Thief3_Theme1.
        If ListBox1.SelectedItem.ToString = "Thief3 Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Thief3 Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Thief3_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        If ListBox1.SelectedItem.ToString = "Ubuntu Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Ubuntu Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Ubuntu_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    ' ShowBalloonTip returns as soon as the balloon is requested; it does not wait
                    ' for the balloon to close. The handler finishes while the balloon may still
                    ' be on screen.
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Uclear Theme" proposes "Uclear Theme.vb". The resource read below is named
        ' Uclear, with no Theme suffix and no digit.
        If ListBox1.SelectedItem.ToString = "Uclear Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Uclear Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Uclear
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        If ListBox1.SelectedItem.ToString = "Uplay Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Uplay Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Uplay_Theme
                    ' SFD.FileName already includes any extension the dialog added, and
                    ' WriteAllText writes to that path exactly as given. The write line itself
                    ' never adds or changes an extension.
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Four labels from here on begin with "V": "V Theme", "VI Theme", "Vibe Theme" and "Vs
        ' Theme". Only exact, case-sensitive equality keeps each selection to a single block.
        If ListBox1.SelectedItem.ToString = "V Theme" Then
            ' When this Using runs, the selection is exactly "V Theme". The dialog proposes "V
            ' Theme.vb", and on OK the text of V_Theme1 is written.
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "V Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.V_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "VI Theme" proposes "VI Theme.vb" and writes VI_Theme1. Both letters must be
        ' capitals for the match.
        If ListBox1.SelectedItem.ToString = "VI Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "VI Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.VI_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Vibe Theme" proposes "Vibe Theme.vb". The resource Vibe_Lander_Theme has a
        ' middle part the label does not show, so it cannot be found by searching for the label
        ' text.
        If ListBox1.SelectedItem.ToString = "Vibe Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Vibe Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Vibe_Lander_Theme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Visceral Theme" proposes "Visceral Theme.vb" and, on OK, writes the text of
        ' Visceral_Theme1.
        If ListBox1.SelectedItem.ToString = "Visceral Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Visceral Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Visceral_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Vitality Theme" proposes "Vitality Theme.vb" and writes Vitality_Theme1 to
        ' the confirmed path.
        If ListBox1.SelectedItem.ToString = "Vitality Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Vitality Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Vitality_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Vs Theme" proposes "Vs Theme.vb" and writes Vs_Theme1. The lower-case s is
        ' part of the match, so a list entry in capitals would not reach this block.
        If ListBox1.SelectedItem.ToString = "Vs Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Vs Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Vs_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "White Theme" proposes "White Theme.vb". The resource WhiteTheme joins the
        ' words without an underscore and has no trailing digit.
        If ListBox1.SelectedItem.ToString = "White Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "White Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.WhiteTheme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        If ListBox1.SelectedItem.ToString = "Xbox Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Xbox Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                ' The balloon lines run only inside this If. On Cancel, NotifyIcon1 keeps the
                ' balloon properties set by the most recent confirmed save, if there was one, and
                ' shows nothing new.
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Xbox
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' Selecting "Xtreme Theme" proposes "Xtreme Theme.vb". The resource Xtreme_Theme has no
        ' trailing digit.
        If ListBox1.SelectedItem.ToString = "Xtreme Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Xtreme Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.Xtreme_Theme
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        If ListBox1.SelectedItem.ToString = "Youtube Theme" Then
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Youtube Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim SRC As String = My.Resources.YouTube_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
        ' This is the last comparison. When the selected text matches none of the labels, the
        ' handler falls through to the end and returns with nothing saved and no balloon shown.
        If ListBox1.SelectedItem.ToString = "Zeus Theme" Then
            ' When this Using runs, the selection is exactly "Zeus Theme". The dialog proposes
            ' "Zeus Theme.vb", and this is the last dialog the handler can open.
            Using SFD As New SaveFileDialog
                With SFD
                    .AddExtension = True
                    .DefaultExt = ".vb"
                    .Filter = "Visual Basic Files|*.vb"
                    .FileName = "Zeus Theme"
                    .FilterIndex = 1
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                    .Title = "Select The Location To Save This Theme File"
                    .ValidateNames = True
                End With
                If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Zeus_Theme1 is read only after OK, like every other text resource here. A
                    ' cancel leaves it untouched and ends the handler with nothing written.
                    Dim SRC As String = My.Resources.Zeus_Theme1
                    My.Computer.FileSystem.WriteAllText(SFD.FileName, SRC, False)
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "TELMELIX VB Theme Archive 1.1"
                    NotifyIcon1.BalloonTipText = "Theme has been saved"
                    ' For this entry, reaching this call means the confirmed file has been written
                    ' with the resource text. After it, the handler only needs to dispose the
                    ' dialog and leave.
                    NotifyIcon1.ShowBalloonTip(1)
                End If
            End Using
        End If
    End Sub

End Class
