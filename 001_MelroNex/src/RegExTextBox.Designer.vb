Partial Public Class RegExTextBox
  Inherits System.Windows.Forms.TextBox

  Friend WithEvents TextBox As System.Windows.Forms.TextBox

  Private Sub InitializeComponent()
    Me.TextBox = New System.Windows.Forms.TextBox
    Me.SuspendLayout()
    '
    'TextBox
    '
    Me.TextBox.Location = New System.Drawing.Point(0, 0)
    Me.TextBox.Name = "TextBox"
    Me.TextBox.Size = New System.Drawing.Size(100, 20)
    Me.TextBox.TabIndex = 0
    '
    'RegExTextBox
    '
    Me.ResumeLayout(False)

  End Sub

End Class
