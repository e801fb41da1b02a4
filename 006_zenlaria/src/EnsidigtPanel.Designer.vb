Partial Class EnsidigtPanel
    Inherits ExpertTabPage

    Friend WithEvents radiobutton32 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton31 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton33 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton11 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton21 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton12 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton22 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton13 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton23 As System.Windows.Forms.RadioButton

End Class
