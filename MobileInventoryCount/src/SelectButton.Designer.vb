Partial Class SelectButton
    Inherits Control

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'SelectButton
        '   
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ResumeLayout(False)
    End Sub

End Class
