Partial Public Class MovieDialogPanel
    Inherits Panel

#Region "Designer code"
    Friend WithEvents personLabel As Label
    Friend WithEvents okButton As Button
    Friend WithEvents ageLabel As Label
    Friend WithEvents dateTimePicker As DateTimePicker
    Friend WithEvents workLabel As Label
    Friend WithEvents placeLabel As Label
    Friend WithEvents dateLabel As Label
    Friend WithEvents commentLabel As Label
    Friend WithEvents personBox As TextBox
    Friend WithEvents workBox As TextBox
    Friend WithEvents placeBox As TextBox
    Friend WithEvents commentBox As TextBox
    Friend WithEvents agebox As TextBox
    Private Sub InitializeComponent()
        Me.personLabel = New System.Windows.Forms.Label
        Me.ageLabel = New System.Windows.Forms.Label
        Me.workLabel = New System.Windows.Forms.Label
        Me.placeLabel = New System.Windows.Forms.Label
        Me.dateLabel = New System.Windows.Forms.Label
        Me.commentLabel = New System.Windows.Forms.Label
        Me.personBox = New System.Windows.Forms.TextBox
        Me.workBox = New System.Windows.Forms.TextBox
        Me.placeBox = New System.Windows.Forms.TextBox
        Me.commentBox = New System.Windows.Forms.TextBox
        Me.okButton = New System.Windows.Forms.Button
        Me.dateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.agebox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'personLabel
        '
        Me.personLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.personLabel.Location = New System.Drawing.Point(618, 84)
        Me.personLabel.Name = "personLabel"
        Me.personLabel.TabIndex = 9
        '
        'ageLabel
        '
        Me.ageLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ageLabel.Location = New System.Drawing.Point(494, 94)
        Me.ageLabel.Name = "ageLabel"
        Me.ageLabel.TabIndex = 9
        '
        'workLabel
        '
        Me.workLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.workLabel.Location = New System.Drawing.Point(376, 101)
        Me.workLabel.Name = "workLabel"
        Me.workLabel.TabIndex = 9
        '
        'placeLabel
        '
        Me.placeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.placeLabel.Location = New System.Drawing.Point(191, 74)
        Me.placeLabel.Name = "placeLabel"
        Me.placeLabel.TabIndex = 9
        '
        'dateLabel
        '
        Me.dateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateLabel.Location = New System.Drawing.Point(297, 72)
        Me.dateLabel.Name = "dateLabel"
        Me.dateLabel.TabIndex = 9
        '
        'commentLabel
        '
        Me.commentLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.commentLabel.Location = New System.Drawing.Point(299, 5)
        Me.commentLabel.Name = "commentLabel"
        Me.commentLabel.TabIndex = 9
        '
        'personBox
        '
        Me.personBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.personBox.Location = New System.Drawing.Point(67, 208)
        Me.personBox.Name = "personBox"
        Me.personBox.TabIndex = 0
        Me.personBox.Text = ""
        '
        'workBox
        '
        Me.workBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.workBox.Location = New System.Drawing.Point(72, 271)
        Me.workBox.Name = "workBox"
        Me.workBox.TabIndex = 2
        Me.workBox.Text = ""
        '
        'placeBox
        '
        Me.placeBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.placeBox.Location = New System.Drawing.Point(81, 317)
        Me.placeBox.Name = "placeBox"
        Me.placeBox.TabIndex = 3
        Me.placeBox.Text = ""
        '
        'commentBox
        '
        Me.commentBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.commentBox.Location = New System.Drawing.Point(67, 373)
        Me.commentBox.Multiline = True
        Me.commentBox.Name = "commentBox"
        Me.commentBox.TabIndex = 5
        Me.commentBox.Text = ""
        '
        'okButton
        '
        Me.okButton.BackColor = System.Drawing.SystemColors.Window
        Me.okButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okButton.Location = New System.Drawing.Point(431, 56)
        Me.okButton.Name = "okButton"
        Me.okButton.TabIndex = 9
        '
        'dateTimePicker
        '
        Me.dateTimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        ' Mono draws a Custom picker with no CustomFormat empty; Windows falls back to the short date.
        Me.dateTimePicker.CustomFormat = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        Me.dateTimePicker.Location = New System.Drawing.Point(77, 347)
        Me.dateTimePicker.Name = "dateTimePicker"
        Me.dateTimePicker.TabIndex = 4
        '
        'agebox
        '
        Me.agebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.agebox.Location = New System.Drawing.Point(73, 240)
        Me.agebox.Name = "agebox"
        Me.agebox.TabIndex = 1
        Me.agebox.Text = ""
        '
        'MovieDialogPanel
        '
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.okButton, Me.personLabel, Me.ageLabel, Me.placeLabel, Me.workLabel, Me.dateLabel, Me.commentLabel, Me.personBox, Me.agebox, Me.placeBox, Me.workBox, Me.dateTimePicker, Me.commentBox})
        Me.Size = New System.Drawing.Size(500, 500)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
