Partial Public Class BodypartsPanel
    Inherits System.Windows.Forms.Panel

    Friend WithEvents rightFootLabel As System.Windows.Forms.Label
    Friend WithEvents leftFootLabel As System.Windows.Forms.Label
    Friend WithEvents rightKneeLabel As System.Windows.Forms.Label
    Friend WithEvents leftKneeLabel As System.Windows.Forms.Label
    Friend WithEvents pictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents rightHipLabel As System.Windows.Forms.Label
    Friend WithEvents leftHipLabel As System.Windows.Forms.Label
    Friend WithEvents neckLabel As System.Windows.Forms.Label
    Friend WithEvents rightHandLabel As System.Windows.Forms.Label
    Friend WithEvents leftShoulderLabel As System.Windows.Forms.Label
    Friend WithEvents rightShoulderLabel As System.Windows.Forms.Label
    Friend WithEvents backLabel As System.Windows.Forms.Label
    Friend WithEvents leftHandLabel As System.Windows.Forms.Label
    Friend WithEvents rightElbowLabel As System.Windows.Forms.Label
    Friend WithEvents lowerBackLabel As System.Windows.Forms.Label
    Friend WithEvents leftElbowLabel As System.Windows.Forms.Label
End Class
