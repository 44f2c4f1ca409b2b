''' <summary>
''' Raises the form's opacity by 0.03 on each Timer1 tick, so the window fades in.
''' </summary>
Public Class Form2

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Opacity = Me.Opacity + 0.03

        If Opacity = 100 Then
        End If

    End Sub

    Private Sub ReactorTheme1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReactorTheme1.Click

    End Sub
End Class
