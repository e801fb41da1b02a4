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

End Class
