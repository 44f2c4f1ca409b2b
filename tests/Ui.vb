Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program as a user does: opens Form1, clicks its controls and answers the modal
''' dialogs, which under Mono are forms of their own, by typing into them and pressing a button.
''' </summary>
Module Ui
    Public Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>What the last answered dialog showed: a save dialog's preset file name, or a
    ''' message box's message.</summary>
    Public Shown As String

    Function Open() As Form1
        Dim f As New Form1
        f.Show()
        Return f
    End Function

    ''' <summary>Raises a protected On... method, as the pointer would.</summary>
    Sub Raise(ByVal target As Object, ByVal name As String, ByVal e As EventArgs)
        target.GetType().GetMethod(name, Hidden).Invoke(target, {e})
    End Sub

    Sub Click(ByVal c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Lets timers, painting and the window manager run for ms, or until done holds.</summary>
    Sub Wait(ByVal ms As Integer, Optional ByVal done As Func(Of Boolean) = Nothing)
        Dim Until As Date = Now.AddMilliseconds(ms)
        Do While Now < Until AndAlso (done Is Nothing OrElse Not done())
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Hands the next modal dialog to reply; disposing the timer disarms it.</summary>
    Function Answer(ByVal reply As Action(Of Form)) As Timer
        Shown = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim d As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal)
                               If d IsNot Nothing Then
                                   t.Stop()
                                   reply(d)
                               End If
                           End Sub
        t.Start()
        Return t
    End Function

    Sub Press(ByVal d As Form, ByVal button As String)
        d.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
    End Sub

    Function Reply(ByVal button As String) As Action(Of Form)
        Return Sub(d)
                   Dim Message As FieldInfo = d.GetType().GetField("msgbox_text", Hidden)
                   Shown = If(Message Is Nothing, d.Text, CStr(Message.GetValue(d)))
                   Press(d, button)
               End Sub
    End Function

    Function SaveAs(ByVal file As String, Optional ByVal type As String = Nothing) As Action(Of Form)
        Return Sub(d)
                   Dim Name As ComboBox = d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   Shown = Name.Text
                   If type IsNot Nothing Then d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDownList).Text = type
                   Name.Text = file
                   Press(d, "Save")
               End Sub
    End Function

    ''' <summary>Types the colour into the Red, Green and Blue boxes and presses the button.</summary>
    Function PickColor(ByVal c As Color, Optional ByVal button As String = "OK") As Action(Of Form)
        Return Sub(d)
                   Dim Boxes As TextBox() = d.Controls.OfType(Of TextBox)().OrderBy(Function(b) b.Left * 1000 + b.Top).Skip(3).ToArray()
                   Dim Values As Integer() = {c.R, c.G, c.B}
                   For i As Integer = 0 To 2
                       Boxes(i).Focus()
                       Raise(Boxes(i), "OnKeyPress", New KeyPressEventArgs("0"c))
                       Boxes(i).Text = CStr(Values(i))
                   Next
                   Shown = d.Text
                   Press(d, button)
               End Sub
    End Function

    Function TempDir() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function
End Module

''' <summary>
''' The exit test runs this as a process of its own, because Yes in the exit box ends the process:
''' it opens Form1, exits through the way named by its argument and answers Yes, writing out the
''' box's message, and then a second line only if the program is still running or ends with its
''' tray icon still shown.
''' </summary>
Module Child
    Sub Main(ByVal args As String())
        Dim f As Form1 = Open()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If f.NotifyIcon1.Visible Then Console.WriteLine("tray icon left")
        Answer(Sub(d)
                   Reply("Yes")(d)
                   Console.WriteLine(Shown)
               End Sub)
        Select Case args(0)
            Case "settings" : f.ExitToolStripMenuItem.PerformClick()
            Case "tray" : f.EToolStripMenuItem.PerformClick()
            Case "close" : Click(f.ReactorTopButton1)
        End Select
        Console.WriteLine("still running")
    End Sub
End Module
