Partial Class QuestionsPanel
    Inherits Panel

    Friend WithEvents anythingTextBox As TextBox

#Region "---------------------------- InitializeComponent ----------------------------"
    Private Sub InitializeComponent()
        anythingTextBox = New TextBox

        'the textBox where the user writes annything not represented on the panel
        anythingTextBox.Multiline = True

        'the panel's appearence
        BackColor = SystemColors.ControlLight
    End Sub

#End Region

End Class
