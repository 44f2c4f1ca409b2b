<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReactorTheme1 = New WindowsApplication1.ReactorTheme
        Me.ReactorTopButton1 = New WindowsApplication1.ReactorTopButton
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.ReactorTheme1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReactorTheme1
        '
        Me.ReactorTheme1.Controls.Add(Me.ReactorTopButton1)
        Me.ReactorTheme1.Controls.Add(Me.RichTextBox1)
        Me.ReactorTheme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReactorTheme1.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.ReactorTheme1.Location = New System.Drawing.Point(0, 0)
        Me.ReactorTheme1.Name = "ReactorTheme1"
        Me.ReactorTheme1.Size = New System.Drawing.Size(434, 300)
        Me.ReactorTheme1.TabIndex = 0
        Me.ReactorTheme1.Text = "Readme"
        '
        'ReactorTopButton1
        '
        Me.ReactorTopButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ReactorTopButton1.ButtonType = WindowsApplication1.ReactorTopButton.topButtonType.[Close]
        Me.ReactorTopButton1.CloseButtonFunction = WindowsApplication1.ReactorTopButton.closeFunc.CloseForm
        Me.ReactorTopButton1.Font = New System.Drawing.Font("Verdana", 6.75!)
        Me.ReactorTopButton1.Location = New System.Drawing.Point(413, 8)
        Me.ReactorTopButton1.Name = "ReactorTopButton1"
        Me.ReactorTopButton1.Size = New System.Drawing.Size(17, 17)
        Me.ReactorTopButton1.TabIndex = 2
        Me.ReactorTopButton1.Text = "ReactorTopButton1"
        Me.ReactorTopButton1.UseStandardFunction = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.ForeColor = System.Drawing.Color.Orange
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 36)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(410, 252)
        Me.RichTextBox1.TabIndex = 1
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 300)
        Me.Controls.Add(Me.ReactorTheme1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form4"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Readme"
        Me.ReactorTheme1.ResumeLayout(False)
        Me.ReactorTheme1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReactorTheme1 As WindowsApplication1.ReactorTheme
    Friend WithEvents ReactorTopButton1 As WindowsApplication1.ReactorTopButton
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
End Class
