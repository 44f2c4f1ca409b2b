''' <summary>
''' Fills the readme window's text box from the Readme resource on load.
''' </summary>
Public Class Form4

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RichTextBox1.Text = My.Resources.Readme
    End Sub
End Class
