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

    Private Sub InitializeComponent()
        Me.pictureBox = New System.Windows.Forms.PictureBox
        Me.neckLabel = New System.Windows.Forms.Label
        Me.leftShoulderLabel = New System.Windows.Forms.Label
        Me.rightShoulderLabel = New System.Windows.Forms.Label
        Me.backLabel = New System.Windows.Forms.Label
        Me.leftElbowLabel = New System.Windows.Forms.Label
        Me.rightElbowLabel = New System.Windows.Forms.Label
        Me.leftHandLabel = New System.Windows.Forms.Label
        Me.rightHandLabel = New System.Windows.Forms.Label
        Me.lowerBackLabel = New System.Windows.Forms.Label
        Me.leftHipLabel = New System.Windows.Forms.Label
        Me.rightHipLabel = New System.Windows.Forms.Label
        Me.leftKneeLabel = New System.Windows.Forms.Label
        Me.rightKneeLabel = New System.Windows.Forms.Label
        Me.leftFootLabel = New System.Windows.Forms.Label
        Me.rightFootLabel = New System.Windows.Forms.Label
        Me.infoLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'pictureBox
        '
        ' A blank drawing of the body's 260:575 shape, which setSizesAndLocations scales.
        Me.pictureBox.BackColor = System.Drawing.Color.White
        Me.pictureBox.Image = New System.Drawing.Bitmap(260, 575)
        Me.pictureBox.Name = "pictureBox"
        Me.pictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureBox.TabStop = False
        '
        'neckLabel
        '
        Me.neckLabel.BackColor = System.Drawing.Color.Red
        Me.neckLabel.Name = "neckLabel"
        Me.neckLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.neckLabel.Visible = False
        '
        'leftShoulderLabel
        '
        Me.leftShoulderLabel.BackColor = System.Drawing.Color.Red
        Me.leftShoulderLabel.Name = "leftShoulderLabel"
        Me.leftShoulderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.leftShoulderLabel.Visible = False
        '
        'rightShoulderLabel
        '
        Me.rightShoulderLabel.BackColor = System.Drawing.Color.Red
        Me.rightShoulderLabel.Name = "rightShoulderLabel"
        Me.rightShoulderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rightShoulderLabel.Visible = False
        '
        'backLabel
        '
        Me.backLabel.BackColor = System.Drawing.Color.Red
        Me.backLabel.Name = "backLabel"
        Me.backLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.backLabel.Visible = False
        '
        'leftElbowLabel
        '
        Me.leftElbowLabel.BackColor = System.Drawing.Color.Red
        Me.leftElbowLabel.Name = "leftElbowLabel"
        Me.leftElbowLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.leftElbowLabel.Visible = False
        '
        'rightElbowLabel
        '
        Me.rightElbowLabel.BackColor = System.Drawing.Color.Red
        Me.rightElbowLabel.Name = "rightElbowLabel"
        Me.rightElbowLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rightElbowLabel.Visible = False
        '
        'leftHandLabel
        '
        Me.leftHandLabel.BackColor = System.Drawing.Color.Red
        Me.leftHandLabel.Name = "leftHandLabel"
        Me.leftHandLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.leftHandLabel.Visible = False
        '
        'rightHandLabel
        '
        Me.rightHandLabel.BackColor = System.Drawing.Color.Red
        Me.rightHandLabel.Name = "rightHandLabel"
        Me.rightHandLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rightHandLabel.Visible = False
        '
        'lowerBackLabel
        '
        Me.lowerBackLabel.BackColor = System.Drawing.Color.Red
        Me.lowerBackLabel.Name = "lowerBackLabel"
        Me.lowerBackLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lowerBackLabel.Visible = False
        '
        'leftHipLabel
        '
        Me.leftHipLabel.BackColor = System.Drawing.Color.Red
        Me.leftHipLabel.Name = "leftHipLabel"
        Me.leftHipLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.leftHipLabel.Visible = False
        '
        'rightHipLabel
        '
        Me.rightHipLabel.BackColor = System.Drawing.Color.Red
        Me.rightHipLabel.Name = "rightHipLabel"
        Me.rightHipLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rightHipLabel.Visible = False
        '
        'leftKneeLabel
        '
        Me.leftKneeLabel.BackColor = System.Drawing.Color.Red
        Me.leftKneeLabel.Name = "leftKneeLabel"
        Me.leftKneeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.leftKneeLabel.Visible = False
        '
        'rightKneeLabel
        '
        Me.rightKneeLabel.BackColor = System.Drawing.Color.Red
        Me.rightKneeLabel.Name = "rightKneeLabel"
        Me.rightKneeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rightKneeLabel.Visible = False
        '
        'leftFootLabel
        '
        Me.leftFootLabel.BackColor = System.Drawing.Color.Red
        Me.leftFootLabel.Name = "leftFootLabel"
        Me.leftFootLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.leftFootLabel.Visible = False
        '
        'rightFootLabel
        '
        Me.rightFootLabel.BackColor = System.Drawing.Color.Red
        Me.rightFootLabel.Name = "rightFootLabel"
        Me.rightFootLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rightFootLabel.Visible = False
        '
        'infoLabel
        '
        Me.infoLabel.Name = "infoLabel"
        '
        'BodypartsPanel
        '
        Me.ResumeLayout(False)

    End Sub
End Class
