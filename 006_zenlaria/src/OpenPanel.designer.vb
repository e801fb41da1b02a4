Option Strict Off
Partial Class OpenPanel
    Inherits System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.situationNoLabel = New System.Windows.Forms.Label
        Me.subjectLabel = New System.Windows.Forms.Label
        Me.dateLabel = New System.Windows.Forms.Label
        Me.commentLabel1 = New System.Windows.Forms.Label
        Me.positionLabel = New System.Windows.Forms.Label
        Me.placeLabel = New System.Windows.Forms.Label
        Me.workMomentLabel = New System.Windows.Forms.Label
        Me.workLabel = New System.Windows.Forms.Label
        Me.ageLabel = New System.Windows.Forms.Label
        Me.frequencyLabel = New System.Windows.Forms.Label
        Me.regionsLabel = New System.Windows.Forms.Label
        Me.commentLabel2 = New System.Windows.Forms.Label
        Me.physOrPsyLabel = New System.Windows.Forms.Label
        Me.subjectTextBox = New System.Windows.Forms.TextBox
        Me.workTextBox = New System.Windows.Forms.TextBox
        Me.placeTextBox = New System.Windows.Forms.TextBox
        Me.dateTextBox = New System.Windows.Forms.TextBox
        Me.commentTextBox1 = New System.Windows.Forms.TextBox
        Me.positionTextBox = New System.Windows.Forms.TextBox
        Me.workMomentTextBox = New System.Windows.Forms.TextBox
        Me.numberOfTimesTextBox = New System.Windows.Forms.TextBox
        Me.answersTextBox = New System.Windows.Forms.TextBox
        Me.commentTextBox2 = New System.Windows.Forms.TextBox
        Me.ageTextBox = New System.Windows.Forms.TextBox
        Me.conclusionTextBox = New System.Windows.Forms.TextBox
        Me.firstSitButton = New System.Windows.Forms.Button
        Me.prevSitButton = New System.Windows.Forms.Button
        Me.nextSitButton = New System.Windows.Forms.Button
        Me.lastSitButton = New System.Windows.Forms.Button
        Me.editSitButton = New System.Windows.Forms.Button
        Me.playSeqButton = New System.Windows.Forms.Button
        Me.saveImageButton = New System.Windows.Forms.Button
        Me.qecButton = New System.Windows.Forms.Button
        Me.afsButton = New System.Windows.Forms.Button
        Me.pictureBox = New System.Windows.Forms.PictureBox
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.tabcontrol1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.pictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.commentTextBox1.Multiline = True
        Me.commentTextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.answersTextBox.Multiline = True
        Me.answersTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.commentTextBox2.Multiline = True
        Me.commentTextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.conclusionTextBox.Multiline = True
        Me.conclusionTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.firstSitButton.Text = "|<"
        Me.prevSitButton.Text = "<"
        Me.nextSitButton.Text = ">"
        Me.lastSitButton.Text = ">|"
        Me.editSitButton.Text = "..."
        Me.playSeqButton.Text = ">"
        Me.saveImageButton.Text = "S"
        Me.qecButton.Text = "Q"
        Me.afsButton.Text = "A"
    End Sub
    Friend WithEvents situationNoLabel As System.Windows.Forms.Label
    Friend WithEvents subjectLabel As System.Windows.Forms.Label
    Friend WithEvents dateLabel As System.Windows.Forms.Label
    Friend WithEvents commentLabel1 As System.Windows.Forms.Label
    Friend WithEvents positionLabel As System.Windows.Forms.Label
    Friend WithEvents pictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents placeLabel As System.Windows.Forms.Label
    Friend WithEvents workMomentLabel As System.Windows.Forms.Label
    Friend WithEvents subjectTextBox As System.Windows.Forms.TextBox
    Friend WithEvents workTextBox As System.Windows.Forms.TextBox
    Friend WithEvents placeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents workLabel As System.Windows.Forms.Label
    Friend WithEvents dateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents commentTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ageLabel As System.Windows.Forms.Label
    Friend WithEvents positionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents workMomentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents frequencyLabel As System.Windows.Forms.Label
    Friend WithEvents regionsLabel As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents commentLabel2 As System.Windows.Forms.Label
    Friend WithEvents numberOfTimesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents answersTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents commentTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents firstSitButton As System.Windows.Forms.Button
    Friend WithEvents prevSitButton As System.Windows.Forms.Button
    Friend WithEvents nextSitButton As System.Windows.Forms.Button
    Friend WithEvents lastSitButton As System.Windows.Forms.Button
    Friend WithEvents saveImageButton As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ageTextBox As System.Windows.Forms.TextBox
    Friend WithEvents tabcontrol1 As System.Windows.Forms.TabControl
    Friend WithEvents physOrPsyLabel As System.Windows.Forms.Label
    Friend WithEvents editSitButton As System.Windows.Forms.Button
    Friend WithEvents playSeqButton As System.Windows.Forms.Button
    Friend WithEvents qecButton As System.Windows.Forms.Button
    Friend WithEvents conclusionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents afsButton As System.Windows.Forms.Button
End Class
