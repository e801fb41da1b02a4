' Builds a tab page that asks three lifting questions, each shown as a GroupBox of radio buttons,
' and keeps them in step with the answers stored in the expert data of the PhysicalSituation
' passed to the constructor. Questions are numbered 1 to 3, and each option's 0-based position
' within its group is the value stored for that question. The constructor creates the controls,
' loads any saved answers into them, colours the answered groups, then lays out and attaches
' everything. Each click handler writes its option's value, marks the question answered and
' recolours the groups. The picture box opens a help window.
Imports zenlaria.KravExpert
Public Class LiftPanel
    Inherits ExpertTabPage
    ''' <summary>
    ''' Each button's two digits are its question number and then its 1-based position in that
    ''' group; the stored answer value is that position minus one.
    ''' </summary>
    Friend WithEvents radiobutton12 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton11 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton31 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton32 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton33 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton25 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton24 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton23 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton22 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton21 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Each question has its own GroupBox, so WinForms treats its buttons as one exclusive set and
    ''' only one option per question can be checked at a time.
    ''' </summary>
    Private panel1 As System.Windows.Forms.GroupBox
    Private panel2 As System.Windows.Forms.GroupBox
    Private panel3 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Every read and write of answers goes through this object's getExpertData, so the page shows
    ''' and changes the answers held there.
    ''' </summary>
    Private tempsit As PhysicalSituation
    Public Sub New(ByRef tempsit As PhysicalSituation)
        MyBase.New()
        InitializeComponent()
        addPictureBox()
        addLinkLabel()
        ' Sets the tab's caption.
        Text = "Lyft"
        ' Kept in a field because setAnswers, updateColors and every click handler read and write
        ' answers through it after the constructor returns.
        Me.tempsit = tempsit
        panel1 = New GroupBox
        panel2 = New GroupBox
        panel3 = New GroupBox
        radiobutton11 = New System.Windows.Forms.RadioButton
        radiobutton12 = New System.Windows.Forms.RadioButton
        radiobutton21 = New System.Windows.Forms.RadioButton
        radiobutton22 = New System.Windows.Forms.RadioButton
        radiobutton23 = New System.Windows.Forms.RadioButton
        radiobutton24 = New System.Windows.Forms.RadioButton
        radiobutton25 = New System.Windows.Forms.RadioButton
        radiobutton31 = New System.Windows.Forms.RadioButton
        radiobutton32 = New System.Windows.Forms.RadioButton
        radiobutton33 = New System.Windows.Forms.RadioButton

        ' Every option uses the same font object settings: 8.25 point, regular style, measured in
        ' points.
        radiobutton11.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        radiobutton12.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        radiobutton21.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        radiobutton22.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        radiobutton23.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        radiobutton24.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        radiobutton25.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        radiobutton31.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        radiobutton32.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        radiobutton33.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

        ' Group captions hold the questions, and the button texts below hold the answer choices.
        panel1.Text = "Hur långt är avståndet från ländryggen?"
        panel2.Text = "Hur stor är bördans vikt?"
        panel3.Text = "Hur stor är den maximala vikten som hanteras med en hand?"

        radiobutton11.Text = "Underarmsavstånd"
        radiobutton12.Text = "Trekvarts armavstånd"
        ' Weight options run from lightest to heaviest, so a higher stored value means a heavier
        ' load; for example, value 3 maps to "15-25 kg".
        radiobutton21.Text = "<3 kg"
        radiobutton22.Text = "3-7 kg"
        radiobutton23.Text = "7-15 kg"
        radiobutton24.Text = "15-25 kg"
        radiobutton25.Text = ">25 kg"
        radiobutton31.Text = "<2 kg"
        radiobutton32.Text = "2-5 kg"
        radiobutton33.Text = ">5 kg eller >0,5 kg överhandsgrepp"

        ' Must come after the buttons exist and before updateColors. Setting Checked here does not
        ' raise Click, so loading saved answers never calls setAfsAnswer or afsQuestionAnswered.
        setAnswers()
        ' Called here so that questions already answered show purple as soon as the page opens.
        updateColors()

        'Sätt storlek och position
        setSizesAndLocations()

        'Lägg till
        Me.Controls.Add(panel1)
        ' Groups are added to the page before the buttons are added to the groups. Because
        ' positions are relative to each container, this order has no effect on layout.
        Me.Controls.Add(panel2)
        Me.Controls.Add(panel3)

        panel1.Controls.Add(radiobutton11)
        panel1.Controls.Add(radiobutton12)
        panel2.Controls.Add(radiobutton21)
        panel2.Controls.Add(radiobutton22)
        panel2.Controls.Add(radiobutton23)
        panel2.Controls.Add(radiobutton24)
        panel2.Controls.Add(radiobutton25)
        panel3.Controls.Add(radiobutton31)
        panel3.Controls.Add(radiobutton32)
        panel3.Controls.Add(radiobutton33)
    End Sub

    ''' <summary>
    ''' Fixed pixel layout. Groups start at y 25, 150 and 310. Inside each group, rows sit 35 px
    ''' apart (y 20, 55, 90), so 30 px tall buttons leave a 5 px gap.
    ''' </summary>
    Private Sub setSizesAndLocations()
        'Sätt storlek och position
        panel1.Location = New Point(5, 25)
        ' Height 90 is enough for two rows; the other groups are 125 high to fit a third row at y
        ' 90.
        panel1.Size = New Size(485, 90)
        panel2.Location = New Point(5, 150)
        panel2.Size = New Size(485, 125)
        panel3.Location = New Point(5, 310)
        panel3.Size = New Size(485, 125)

        radiobutton11.Location = New Point(10, 20)
        radiobutton11.Size = New Size(465, 30)
        radiobutton12.Location = New Point(10, 55)
        radiobutton12.Size = New Size(465, 30)

        ' The weight choices are laid out in two columns at x 10 and x 140, filled left to right
        ' and then top to bottom; ">25 kg" sits alone on the third row.
        radiobutton21.Location = New Point(10, 20)
        radiobutton21.Size = New Size(100, 30)
        radiobutton22.Location = New Point(140, 20)
        radiobutton22.Size = New Size(100, 30)
        radiobutton23.Location = New Point(10, 55)
        radiobutton23.Size = New Size(100, 30)
        radiobutton24.Location = New Point(140, 55)
        radiobutton24.Size = New Size(100, 30)
        radiobutton25.Location = New Point(10, 90)
        radiobutton25.Size = New Size(100, 30)


        radiobutton31.Location = New Point(10, 20)
        radiobutton31.Size = New Size(465, 30)
        radiobutton32.Location = New Point(10, 55)
        radiobutton32.Size = New Size(465, 30)
        radiobutton33.Location = New Point(10, 90)
        radiobutton33.Size = New Size(465, 30)
    End Sub

    ''' <summary>
    ''' Turns stored values into checked buttons. A value outside a question's range, such as 2 for
    ''' question 1 or 5 for question 2, matches no branch and leaves that whole group unchecked.
    ''' </summary>
    Private Sub setAnswers()
        Dim answer1 As Integer = tempsit.getExpertData.getAfsAnswer(1)
        Dim answer2 As Integer = tempsit.getExpertData.getAfsAnswer(2)
        Dim answer3 As Integer = tempsit.getExpertData.getAfsAnswer(3)

        ' Question 1 has only two options, values 0 and 1.
        If answer1 = 0 Then
            radiobutton11.Checked = True
        ElseIf answer1 = 1 Then
            radiobutton12.Checked = True
        End If

        ' Question 2 maps values 0 to 4 onto the five weight bands in display order.
        If answer2 = 0 Then
            radiobutton21.Checked = True
        ElseIf answer2 = 1 Then
            radiobutton22.Checked = True
        ElseIf answer2 = 2 Then
            radiobutton23.Checked = True
        ElseIf answer2 = 3 Then
            radiobutton24.Checked = True
        ElseIf answer2 = 4 Then
            radiobutton25.Checked = True
        End If

        ' Question 3 maps values 0 to 2 onto its three options.
        If answer3 = 0 Then
            radiobutton31.Checked = True
        ElseIf answer3 = 1 Then
            radiobutton32.Checked = True
        ElseIf answer3 = 2 Then
            radiobutton33.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Despite the name, this handles Click rather than CheckedChanged, so it runs only when the
    ''' user clicks. By the time Click is raised, an auto-checking radio button is already checked,
    ''' so the guard passes.
    ''' </summary>
    Private Sub radiobutton11_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radiobutton11.Click
        If radiobutton11.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(1, 0)
        End If
        ' Runs whether or not the guard passed, so any click on an option marks question 1
        ' answered. The colour refresh then reads that flag.
        tempsit.getExpertData.afsQuestionAnswered(1)
        updateColors()
    End Sub

    Private Sub radiobutton12_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radiobutton12.Click
        If radiobutton12.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(1, 1)
        End If
        tempsit.getExpertData.afsQuestionAnswered(1)
        updateColors()
    End Sub
    ''' <summary>
    ''' The question 2 handlers follow the same pattern, each writing its own position (0 to 4) as
    ''' the answer.
    ''' </summary>
    Private Sub radiobutton21_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radiobutton21.Click
        If radiobutton21.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(2, 0)
        End If
        tempsit.getExpertData.afsQuestionAnswered(2)
        updateColors()
    End Sub
    Private Sub radiobutton22_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radiobutton22.Click
        If radiobutton22.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(2, 1)
        End If
        tempsit.getExpertData.afsQuestionAnswered(2)
        updateColors()
    End Sub
    Private Sub radiobutton23_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radiobutton23.Click
        If radiobutton23.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(2, 2)
        End If
        tempsit.getExpertData.afsQuestionAnswered(2)
        updateColors()
    End Sub
    Private Sub radiobutton24_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radiobutton24.Click
        If radiobutton24.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(2, 3)
        End If
        tempsit.getExpertData.afsQuestionAnswered(2)
        updateColors()
    End Sub
    Private Sub radiobutton25_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radiobutton25.Click
        If radiobutton25.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(2, 4)
        End If
        tempsit.getExpertData.afsQuestionAnswered(2)
        updateColors()
    End Sub

    ''' <summary>
    ''' The question 3 handlers follow the same pattern with values 0 to 2.
    ''' </summary>
    Private Sub radiobutton31_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radiobutton31.Click
        If radiobutton31.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(3, 0)
        End If
        tempsit.getExpertData.afsQuestionAnswered(3)
        updateColors()
    End Sub
    Private Sub radiobutton32_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radiobutton32.Click
        If radiobutton32.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(3, 1)
        End If
        tempsit.getExpertData.afsQuestionAnswered(3)
        updateColors()
    End Sub
    Private Sub radiobutton33_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radiobutton33.Click
        If radiobutton33.Checked = True Then
            tempsit.getExpertData.setAfsAnswer(3, 2)
        End If
        tempsit.getExpertData.afsQuestionAnswered(3)
        updateColors()
    End Sub


    ''' <summary>
    ''' Reads each question's answered flag from the expert data and turns that group's caption and
    ''' contents purple. No branch sets any other colour, so a group already coloured keeps its
    ''' purple here.
    ''' </summary>
    Private Sub updateColors()
        If tempsit.getExpertData.isAfsQuestionAnswered(1) Then
            panel1.ForeColor = Color.Purple
        End If
        If tempsit.getExpertData.isAfsQuestionAnswered(2) Then
            panel2.ForeColor = Color.Purple
        End If
        If tempsit.getExpertData.isAfsQuestionAnswered(3) Then
            panel3.ForeColor = Color.Purple
        End If
    End Sub

    ''' <summary>
    ''' Each click creates and shows a new, modeless help window, so repeated clicks open several
    ''' windows at once.
    ''' </summary>
    Private Sub pictureBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pictureBox.Click
        Dim helpForm = New AFSHelp2()
        helpForm.Show()
    End Sub

End Class
