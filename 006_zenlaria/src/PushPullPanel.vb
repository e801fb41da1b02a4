''' <summary>
''' Presents four multiple-choice questions as a tab page, each a group box holding three radio
''' buttons for a low, middle and high force band in newtons. The chosen band is kept in the expert
''' data reached through the PhysicalSituation, as answer index 0, 1 or 2 under question numbers 4,
''' 5, 28 and 29. On construction the stored answers are read back into the buttons and the captions
''' of answered groups are coloured. After that, each button click writes its index, marks the
''' question answered and recolours. Clicking the picture box opens a help window.
''' </summary>
Public Class PushPullPanel
    Inherits ExpertTabPage

    ''' <summary>
    ''' In each button name the first digit matches the panelN group box it is placed in and the
    ''' second is its position, so buttons ending in 1, 2 and 3 stand for answer indexes 0, 1 and 2.
    ''' </summary>
    Friend WithEvents radiobutton33 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton21 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton22 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton23 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton41 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton32 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton42 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton51 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton52 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton31 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton43 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton53 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Group boxes panel2 to panel5 hold questions 4, 5, 28 and 29 in that order, and the
    ''' constructor creates them and fills them with buttons.
    ''' </summary>
    Private panel2 As System.Windows.Forms.GroupBox
    Private panel3 As System.Windows.Forms.GroupBox
    Private panel4 As System.Windows.Forms.GroupBox
    Private panel5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Every read and write of answers goes through this field, so it must be assigned before
    ''' setAnswers or updateColors run.
    ''' </summary>
    Dim tempsit As PhysicalSituation

    ''' <summary>
    ''' Order matters here: the field is assigned before setAnswers and updateColors read from it,
    ''' and all texts, checks and positions are set before the controls are attached to the page and
    ''' to their group boxes.
    ''' </summary>
    Public Sub New(ByRef tempsit As PhysicalSituation)
        MyBase.New()
        InitializeComponent()
        addPictureBox()
        addLinkLabel()
        Me.Text = "Skjuta/dra"
        Me.tempsit = tempsit
        panel2 = New System.Windows.Forms.GroupBox
        panel3 = New System.Windows.Forms.GroupBox
        panel4 = New System.Windows.Forms.GroupBox
        panel5 = New System.Windows.Forms.GroupBox
        radiobutton21 = New System.Windows.Forms.RadioButton
        radiobutton22 = New System.Windows.Forms.RadioButton
        radiobutton23 = New System.Windows.Forms.RadioButton
        radiobutton31 = New System.Windows.Forms.RadioButton
        radiobutton32 = New System.Windows.Forms.RadioButton
        radiobutton33 = New System.Windows.Forms.RadioButton
        radiobutton41 = New System.Windows.Forms.RadioButton
        radiobutton42 = New System.Windows.Forms.RadioButton
        radiobutton43 = New System.Windows.Forms.RadioButton
        radiobutton51 = New System.Windows.Forms.RadioButton
        radiobutton52 = New System.Windows.Forms.RadioButton
        radiobutton53 = New System.Windows.Forms.RadioButton
        ' Each button gets its own Font object at 8.25 points regular; the final argument is the
        ' GDI character set byte.
        radiobutton21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        ' The first two captions ask about starting and continuous force in general, the last two
        ' about the same forces in one-handed handling.
        panel2.Text = "Hur stor är kraften vid igångsättandet?"
        panel3.Text = "Hur stor är den kontinuerliga kraften?"
        panel4.Text = "Vid enhandshantering: Hur stor är den maximala kraften vid igångsättandet?"
        panel5.Text = "Vid enhandshantering: Hur stor är den kontinuerliga kraften?"
        ' Each group offers three bands ordered low to high to match answer indexes 0 to 2. The
        ' thresholds differ per question: 150 and 300 N for question 4, but 75 and 150 N for
        ' question 29.
        radiobutton21.Text = "<150 N"
        radiobutton22.Text = "150-300 N"
        radiobutton23.Text = ">300 N"
        radiobutton31.Text = "<100 N"
        radiobutton32.Text = "100-200 N"
        radiobutton33.Text = ">200 N"
        radiobutton41.Text = "<100 N"
        radiobutton42.Text = "100-200 N"
        radiobutton43.Text = ">200 N"
        radiobutton51.Text = "<75 N"
        radiobutton52.Text = "75-150 N"
        radiobutton53.Text = ">150 N"

        ' Setting Checked in code does not raise Click, so restoring answers here neither rewrites
        ' them nor marks any question answered; only a real click does that.
        setAnswers()
        updateColors()
        setSizesAndLocations()

        ' Putting each set of three buttons inside its own group box makes it a separate radio
        ' group, so checking one button unchecks only its two siblings.
        Me.Controls.Add(panel2)
        Me.Controls.Add(panel3)
        Me.Controls.Add(panel4)
        Me.Controls.Add(panel5)
        panel2.Controls.Add(radiobutton21)
        panel2.Controls.Add(radiobutton22)
        panel2.Controls.Add(radiobutton23)
        panel3.Controls.Add(radiobutton31)
        panel3.Controls.Add(radiobutton32)
        panel3.Controls.Add(radiobutton33)
        panel4.Controls.Add(radiobutton41)
        panel4.Controls.Add(radiobutton42)
        panel4.Controls.Add(radiobutton43)
        panel5.Controls.Add(radiobutton51)
        panel5.Controls.Add(radiobutton52)
        panel5.Controls.Add(radiobutton53)
    End Sub

    ''' <summary>
    ''' Fixed pixel layout: the boxes stack 100 pixels apart at y 25, 125, 225 and 325, each 485 by
    ''' 65, which leaves a 35-pixel gap between boxes.
    ''' </summary>
    Private Sub setSizesAndLocations()
        panel2.Location = New Point(5, 25)
        panel2.Size = New Size(485, 65)
        panel3.Location = New Point(5, 125)
        panel3.Size = New Size(485, 65)
        panel4.Location = New Point(5, 225)
        panel4.Size = New Size(485, 65)
        panel5.Location = New Point(5, 325)
        panel5.Size = New Size(485, 65)
        ' Button positions are relative to their group box: the three sit 100 pixels apart at x
        ' 10, 110 and 210, and at y 20 so they clear the caption.
        radiobutton21.Location = New Point(10, 20)
        radiobutton21.Size = New Size(80, 30)
        radiobutton22.Location = New Point(110, 20)
        radiobutton22.Size = New Size(80, 30)
        radiobutton23.Location = New Point(210, 20)
        radiobutton23.Size = New Size(80, 30)
        radiobutton31.Location = New Point(10, 20)
        radiobutton31.Size = New Size(80, 30)
        radiobutton32.Location = New Point(110, 20)
        radiobutton32.Size = New Size(80, 30)
        radiobutton33.Location = New Point(210, 20)
        radiobutton33.Size = New Size(80, 30)
        radiobutton41.Location = New Point(10, 20)
        radiobutton41.Size = New Size(80, 30)
        radiobutton42.Location = New Point(110, 20)
        radiobutton42.Size = New Size(80, 30)
        radiobutton43.Location = New Point(210, 20)
        radiobutton43.Size = New Size(80, 30)
        radiobutton51.Location = New Point(10, 20)
        radiobutton51.Size = New Size(80, 30)
        radiobutton52.Location = New Point(110, 20)
        radiobutton52.Size = New Size(80, 30)
        radiobutton53.Location = New Point(210, 20)
        radiobutton53.Size = New Size(80, 30)
    End Sub

    ''' <summary>
    ''' Checks the matching button in each group: a stored 0 checks the first button, 1 the second
    ''' and 2 the third. Any other value leaves the whole group unchecked; a stored 3 for question
    ''' 5, for example, shows no selection in panel3.
    ''' </summary>
    Private Sub setAnswers()
        Dim i1, i2, i3, i4 As Integer
        i1 = tempsit.getExpertData.getAfsAnswer(4)
        i2 = tempsit.getExpertData.getAfsAnswer(5)
        i3 = tempsit.getExpertData.getAfsAnswer(28)
        i4 = tempsit.getExpertData.getAfsAnswer(29)

        If i1 = 0 Then
            radiobutton21.Checked = True
        ElseIf i1 = 1 Then
            radiobutton22.Checked = True
        ElseIf i1 = 2 Then
            radiobutton23.Checked = True
        End If
        If i2 = 0 Then
            radiobutton31.Checked = True
        ElseIf i2 = 1 Then
            radiobutton32.Checked = True
        ElseIf i2 = 2 Then
            radiobutton33.Checked = True
        End If
        If i3 = 0 Then
            radiobutton41.Checked = True
        ElseIf i3 = 1 Then
            radiobutton42.Checked = True
        ElseIf i3 = 2 Then
            radiobutton43.Checked = True
        End If
        If i4 = 0 Then
            radiobutton51.Checked = True
        ElseIf i4 = 1 Then
            radiobutton52.Checked = True
        ElseIf i4 = 2 Then
            radiobutton53.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' This handles Click, not CheckedChanged as its name says, so it runs only on user clicks.
    ''' AutoCheck checks the button before Click is raised, so a click here stores index 0 for
    ''' question 4, then flags question 4 answered and recolours.
    ''' </summary>
    Private Sub radiobutton21_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton21.Click
        If radiobutton21.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(4, 0)
        End If
        tempsit.getExpertData.afsQuestionAnswered(4)
        updateColors()
    End Sub

    Private Sub radiobutton22_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton22.Click
        If radiobutton22.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(4, 1)
        End If
        tempsit.getExpertData.afsQuestionAnswered(4)
        updateColors()
    End Sub

    Private Sub radiobutton23_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton23.Click
        If radiobutton23.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(4, 2)
        End If
        tempsit.getExpertData.afsQuestionAnswered(4)
        updateColors()
    End Sub

    ''' <summary>
    ''' Same pattern for question 5 in panel3: the button's position gives the stored index, so
    ''' radiobutton32 ("100-200 N") stores 1.
    ''' </summary>
    Private Sub radiobutton31_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton31.Click
        If radiobutton31.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(5, 0)
        End If
        tempsit.getExpertData.afsQuestionAnswered(5)
        updateColors()
    End Sub

    Private Sub radiobutton32_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton32.Click
        If radiobutton32.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(5, 1)
        End If
        tempsit.getExpertData.afsQuestionAnswered(5)
        updateColors()
    End Sub

    Private Sub radiobutton33_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton33.Click
        If radiobutton33.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(5, 2)
        End If
        tempsit.getExpertData.afsQuestionAnswered(5)
        updateColors()
    End Sub

    ''' <summary>
    ''' Worked case for question 28: radiobutton42 stores 1, marks 28 answered and turns panel4
    ''' purple. When the page is built again and getAfsAnswer(28) returns 1, setAnswers checks
    ''' radiobutton42.
    ''' </summary>
    Private Sub radiobutton41_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton41.Click
        If radiobutton41.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(28, 0)
        End If
        tempsit.getExpertData.afsQuestionAnswered(28)
        updateColors()
    End Sub

    Private Sub radiobutton42_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton42.Click
        If radiobutton42.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(28, 1)
        End If
        tempsit.getExpertData.afsQuestionAnswered(28)
        updateColors()
    End Sub

    Private Sub radiobutton43_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton43.Click
        If radiobutton43.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(28, 2)
        End If
        tempsit.getExpertData.afsQuestionAnswered(28)
        updateColors()
    End Sub

    ''' <summary>
    ''' Question 29 in panel5, continuous force in one-handed handling, with its bands split at 75
    ''' and 150 N.
    ''' </summary>
    Private Sub radiobutton51_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton51.Click
        If radiobutton51.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(29, 0)
        End If
        tempsit.getExpertData.afsQuestionAnswered(29)
        updateColors()
    End Sub

    Private Sub radiobutton52_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton52.Click
        If radiobutton52.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(29, 1)
        End If
        tempsit.getExpertData.afsQuestionAnswered(29)
        updateColors()
    End Sub

    Private Sub radiobutton53_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton53.Click
        If radiobutton53.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(29, 2)
        End If
        tempsit.getExpertData.afsQuestionAnswered(29)
        updateColors()
    End Sub

    ''' <summary>
    ''' Turns a group's caption and buttons purple once its question is flagged answered, because
    ''' child buttons inherit a GroupBox ForeColor they do not set themselves. Nothing here resets
    ''' the colour, so within one page instance a group stays purple once answered.
    ''' </summary>
    Private Sub updateColors()
        If tempsit.getExpertData.isAfsQuestionAnswered(4) Then
            panel2.ForeColor = Color.Purple
        End If
        If tempsit.getExpertData.isAfsQuestionAnswered(5) Then
            panel3.ForeColor = Color.Purple
        End If
        If tempsit.getExpertData.isAfsQuestionAnswered(28) Then
            panel4.ForeColor = Color.Purple
        End If
        If tempsit.getExpertData.isAfsQuestionAnswered(29) Then
            panel5.ForeColor = Color.Purple
        End If
    End Sub

    ''' <summary>
    ''' Each click creates and shows a new non-modal AFSHelp3 window, so repeated clicks open
    ''' several windows.
    ''' </summary>
    Private Sub pictureBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pictureBox.Click
        Dim help As New AFSHelp3
        help.Show()
    End Sub
End Class
