Partial Class SituationPanel
    Inherits System.Windows.Forms.Panel

    Friend WithEvents workMomentComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents frequencyLabel As System.Windows.Forms.Label
    Friend WithEvents cancelButton As System.Windows.Forms.Button
    Friend WithEvents okButton As System.Windows.Forms.Button
    Friend WithEvents numberOfTimesComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents workMomentLabel As System.Windows.Forms.Label
    Friend WithEvents pictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents timeUnitComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents commentLabel As System.Windows.Forms.Label
    Friend WithEvents commentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents bothButton As System.Windows.Forms.Button
    Friend WithEvents saveImageButton As System.Windows.Forms.Button
    Friend WithEvents slashLabel As System.Windows.Forms.Label

    Private Sub InitializeComponent()
        Me.workMomentComboBox = New System.Windows.Forms.ComboBox
        Me.numberOfTimesComboBox = New System.Windows.Forms.ComboBox
        Me.timeUnitComboBox = New System.Windows.Forms.ComboBox
        Me.workMomentLabel = New System.Windows.Forms.Label
        Me.frequencyLabel = New System.Windows.Forms.Label
        Me.commentLabel = New System.Windows.Forms.Label
        Me.slashLabel = New System.Windows.Forms.Label
        Me.commentTextBox = New System.Windows.Forms.TextBox
        Me.okButton = New System.Windows.Forms.Button
        Me.cancelButton = New System.Windows.Forms.Button
        Me.bothButton = New System.Windows.Forms.Button
        Me.saveImageButton = New System.Windows.Forms.Button
        Me.pictureBox = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'workMomentComboBox
        '
        Me.workMomentComboBox.Name = "workMomentComboBox"
        Me.workMomentComboBox.TabIndex = 0
        '
        'numberOfTimesComboBox
        '
        Me.numberOfTimesComboBox.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "15", "20", "30", "50", "100"})
        Me.numberOfTimesComboBox.Name = "numberOfTimesComboBox"
        Me.numberOfTimesComboBox.TabIndex = 1
        '
        'timeUnitComboBox
        '
        Me.timeUnitComboBox.Items.AddRange(New Object() {Text_.minute, Text_.hour, Text_.day, Text_.week})
        Me.timeUnitComboBox.Name = "timeUnitComboBox"
        Me.timeUnitComboBox.TabIndex = 2
        '
        'workMomentLabel
        '
        Me.workMomentLabel.Name = "workMomentLabel"
        '
        'frequencyLabel
        '
        Me.frequencyLabel.Name = "frequencyLabel"
        '
        'commentLabel
        '
        Me.commentLabel.Name = "commentLabel"
        '
        'slashLabel
        '
        Me.slashLabel.Name = "slashLabel"
        '
        'commentTextBox
        '
        Me.commentTextBox.Multiline = True
        Me.commentTextBox.Name = "commentTextBox"
        Me.commentTextBox.TabIndex = 3
        '
        'okButton
        '
        Me.okButton.BackColor = System.Drawing.SystemColors.Window
        Me.okButton.Name = "okButton"
        Me.okButton.TabIndex = 4
        '
        'bothButton
        '
        Me.bothButton.BackColor = System.Drawing.SystemColors.Window
        Me.bothButton.Name = "bothButton"
        Me.bothButton.TabIndex = 5
        '
        'cancelButton
        '
        Me.cancelButton.BackColor = System.Drawing.SystemColors.Window
        Me.cancelButton.Name = "cancelButton"
        Me.cancelButton.TabIndex = 6
        '
        'saveImageButton
        '
        Me.saveImageButton.BackColor = System.Drawing.SystemColors.Window
        Me.saveImageButton.Name = "saveImageButton"
        Me.saveImageButton.TabIndex = 7
        Me.saveImageButton.Text = "S"
        '
        'pictureBox
        '
        Me.pictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictureBox.Name = "pictureBox"
        Me.pictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox.TabStop = False
        '
        'SituationPanel
        '
        Me.ResumeLayout(False)

    End Sub

End Class
