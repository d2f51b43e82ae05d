Partial Class QBBaseClass

    Private Sub InitializeComponent()
        'QBBaseClass
        Me.Name = "QBBaseClass"

    End Sub

End Class
