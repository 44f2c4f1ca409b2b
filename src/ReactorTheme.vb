''' <summary>
''' The dark frame that the borderless windows wear: it paints the border and the title bar with
''' the Text as the title. The forms have no border, so dragging the title bar is the only way to
''' move them.
''' </summary>
Public Class ReactorTheme
    Inherits Panel

    Private Const TitleHeight As Integer = 30
    Private Dragging As Boolean
    Private DragStart As Point

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        BackColor = Color.FromArgb(38, 38, 38)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(BackColor)
        Using Line As New Pen(Color.FromArgb(33, 33, 33))
            e.Graphics.DrawLine(Line, 1, TitleHeight, Width - 2, TitleHeight)
        End Using
        Using Frame As New Pen(Color.FromArgb(20, 20, 20))
            e.Graphics.DrawRectangle(Frame, 0, 0, Width - 1, Height - 1)
        End Using
        Using Title As New SolidBrush(Color.Orange)
            e.Graphics.DrawString(Text, Font, Title, 8, (TitleHeight - Font.Height) \ 2)
        End Using
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button = MouseButtons.Left AndAlso e.Y < TitleHeight Then
            Dragging = True
            DragStart = e.Location
        End If
    End Sub

    ''' <summary>
    ''' The control moves with its form, so the pointer's offset from where the drag began is the
    ''' distance the form still has to go.
    ''' </summary>
    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If Dragging Then
            Dim Frm As Form = FindForm()
            Frm.Location = New Point(Frm.Left + e.X - DragStart.X, Frm.Top + e.Y - DragStart.Y)
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        Dragging = False
    End Sub
End Class

''' <summary>
''' A dark panel with its Text as a header; its children start below the header.
''' </summary>
Public Class ReactorGroupBox
    Inherits Panel

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(BackColor)
        Using Header As New SolidBrush(Color.FromArgb(38, 38, 38))
            e.Graphics.FillRectangle(Header, 0, 0, Width, 22)
        End Using
        Using Frame As New Pen(Color.FromArgb(20, 20, 20))
            e.Graphics.DrawRectangle(Frame, 0, 0, Width - 1, Height - 1)
            e.Graphics.DrawLine(Frame, 0, 22, Width - 1, 22)
        End Using
        Using Title As New SolidBrush(Color.Orange)
            e.Graphics.DrawString(Text, Font, Title, 6, (22 - Font.Height) \ 2)
        End Using
    End Sub
End Class

''' <summary>
''' A flat button that paints its Text; a click raises the ordinary Click event.
''' </summary>
Public Class ReactorButton
    Inherits Control

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        ForeColor = Color.White
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(BackColor)
        Using Frame As New Pen(Color.FromArgb(20, 20, 20))
            e.Graphics.DrawRectangle(Frame, 0, 0, Width - 1, Height - 1)
        End Using
        TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
    End Sub
End Class

''' <summary>
''' The 17 by 17 close or minimise button of a title bar. With UseStandardFunction a click closes
''' or minimises the form it sits on.
''' </summary>
Public Class ReactorTopButton
    Inherits Control

    Public Enum topButtonType
        Close
        Minimize
    End Enum

    Public Enum closeFunc
        CloseForm
    End Enum

    Public Property ButtonType As topButtonType
    Public Property CloseButtonFunction As closeFunc
    Public Property UseStandardFunction As Boolean

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        e.Graphics.Clear(BackColor)
        Using Glyph As New Pen(Color.White, 2)
            If ButtonType = topButtonType.Close Then
                e.Graphics.DrawLine(Glyph, 4, 4, Width - 5, Height - 5)
                e.Graphics.DrawLine(Glyph, Width - 5, 4, 4, Height - 5)
            Else
                e.Graphics.DrawLine(Glyph, 4, Height - 5, Width - 5, Height - 5)
            End If
        End Using
        Using Frame As New Pen(Color.FromArgb(20, 20, 20))
            e.Graphics.DrawRectangle(Frame, 0, 0, Width - 1, Height - 1)
        End Using
    End Sub

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        If UseStandardFunction Then
            If ButtonType = topButtonType.Minimize Then
                FindForm().WindowState = FormWindowState.Minimized
            ElseIf CloseButtonFunction = closeFunc.CloseForm Then
                FindForm().Close()
            End If
        End If
    End Sub
End Class
