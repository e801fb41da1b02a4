Option Strict Off
Partial Class OpenPanel
    Inherits System.Windows.Forms.Panel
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
