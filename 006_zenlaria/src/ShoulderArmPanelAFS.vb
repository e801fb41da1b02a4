' Shows one question group as a tab page: three mutually exclusive radio buttons, each followed by
' a short list of hand-position conditions. Answers are read from and written back to the shared
' info object returned by SituationsAndInfoManager.getInstance().getInfo(). AFS answer 4 picks
' which wording of the conditions is shown, answer 3 holds the chosen radio button as 0, 1 or 2,
' and answers 45 to 50 hold the six checkbox states as 1 or 0. The constructor builds the
' controls, then fills texts, restores stored answers and sets colours, and only then lays them
' out. Each condition row has a label and a checkbox in the same spot, and
' checkBoxesAndLablesVisible decides which of the two is shown.
Imports System.Drawing.Drawing2D

Public Class ShoulderArmPanelAFS
    Inherits ExpertTabPage

    ''' <summary>
    ''' Because these are WithEvents fields, their Handles methods are attached when the constructor
    ''' assigns the new controls, so the assignment must come before any Checked value is set.
    ''' </summary>
    Friend WithEvents checkbox13 As System.Windows.Forms.CheckBox
    Friend WithEvents checkbox21 As System.Windows.Forms.CheckBox
    Friend WithEvents checkbox22 As System.Windows.Forms.CheckBox
    Friend WithEvents checkbox23 As System.Windows.Forms.CheckBox
    Friend WithEvents radiobutton11 As System.Windows.Forms.RadioButton
    Friend WithEvents checkbox12 As System.Windows.Forms.CheckBox
    Friend WithEvents radiobutton12 As System.Windows.Forms.RadioButton
    Friend WithEvents checkbox11 As System.Windows.Forms.CheckBox
    Friend WithEvents radiobutton13 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Plain fields without WithEvents: none of these controls has a handler in this class.
    ''' </summary>
    Private label11, label12, label13, label21, label22, label23, label31, label32 As Label
    Private panel1 As System.Windows.Forms.GroupBox
    Dim tempsit As PhysicalSituation


    ''' <summary>
    ''' The order of steps matters: every control must exist before setText, setAnswers and
    ''' updateColors touch it, and the controls are added to panel1 only after their texts, states
    ''' and bounds are set.
    ''' </summary>
    Public Sub New(ByRef tempsit As PhysicalSituation)
        MyBase.New()

        InitializeComponent()
        addPictureBox()
        addLinkLabel()

        Me.Text = "Axel/arm"
        Me.tempsit = tempsit

        ' Created here rather than in InitializeComponent, so none of these controls exists until
        ' this point in the constructor.
        panel1 = New System.Windows.Forms.GroupBox
        label11 = New System.Windows.Forms.Label
        label12 = New System.Windows.Forms.Label
        label13 = New System.Windows.Forms.Label
        label21 = New System.Windows.Forms.Label
        label22 = New System.Windows.Forms.Label
        label23 = New System.Windows.Forms.Label
        label31 = New System.Windows.Forms.Label
        label32 = New System.Windows.Forms.Label
        checkbox11 = New System.Windows.Forms.CheckBox
        checkbox12 = New System.Windows.Forms.CheckBox
        checkbox13 = New System.Windows.Forms.CheckBox
        checkbox21 = New System.Windows.Forms.CheckBox
        checkbox22 = New System.Windows.Forms.CheckBox
        checkbox23 = New System.Windows.Forms.CheckBox
        radiobutton11 = New System.Windows.Forms.RadioButton
        radiobutton12 = New System.Windows.Forms.RadioButton
        radiobutton13 = New System.Windows.Forms.RadioButton


        radiobutton11.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point, 0)
        radiobutton12.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point, 0)
        radiobutton13.Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point, 0)


        ' One shared Font instance serves all labels and checkboxes; the radio buttons above each
        ' get their own instance of the same font.
        Dim textFont As New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular, GraphicsUnit.Point, 0)
        label11.Font = textFont
        label12.Font = textFont
        label13.Font = textFont
        label21.Font = textFont
        label22.Font = textFont
        label23.Font = textFont
        label31.Font = textFont
        label32.Font = textFont
        checkbox11.Font = textFont
        checkbox12.Font = textFont
        checkbox13.Font = textFont
        checkbox21.Font = textFont
        checkbox22.Font = textFont
        checkbox23.Font = textFont

        ' setText runs before setAnswers so that the checkbox texts are already filled when
        ' checkBoxesAndLablesVisible tests them for being empty.
        setText()
        setAnswers()
        updateColors()

        setSizesAndLocations()

        'Skapa layouten av sidan
        panel1.Controls.Add(label11)
        panel1.Controls.Add(label12)
        panel1.Controls.Add(label13)
        panel1.Controls.Add(label21)
        panel1.Controls.Add(label22)
        panel1.Controls.Add(label23)
        panel1.Controls.Add(label31)
        panel1.Controls.Add(label32)
        panel1.Controls.Add(checkbox11)
        panel1.Controls.Add(checkbox12)
        panel1.Controls.Add(checkbox13)
        panel1.Controls.Add(checkbox21)
        panel1.Controls.Add(checkbox22)
        panel1.Controls.Add(checkbox23)
        ' panel1 is a GroupBox, so the three radio buttons added to it form one exclusive group:
        ' checking one unchecks the other two.
        Me.Controls.Add(panel1)
        panel1.Controls.Add(radiobutton11)
        panel1.Controls.Add(radiobutton12)
        panel1.Controls.Add(radiobutton13)


    End Sub

    ''' <summary>
    ''' Fills every visible text from AFS answer 4 and then reselects the radio button stored in
    ''' answer 3, so calling it again refreshes both wording and selection.
    ''' </summary>
    Public Overrides Sub setText()

        'Värdet skall tas ifrån Info-klassen
        Dim alternative As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(4)
        Dim pos As Integer

        panel1.Text = "Vilket alternativ stämmer bäst in på arbetsställningen?"

        radiobutton13.Text = "Något av nedanstående förekommer under en väsentlig tid:"
        radiobutton12.Text = "Något av nedanstående förekommer periodvis under arbetsskiftet:"
        radiobutton11.Text = "Nedanstående gäller för en väsentlig del av arbetsskiftet:"

        ' Answer 4 equal to 0 gives three conditions per list; any other value gives two, leaving
        ' label13 and label23 empty and adding a second line to the third list.
        If alternative = 0 Then

            label11.Text = "-handen i eller över axelhöjd"
            label12.Text = "-handen i eller under knähöjd"
            label13.Text = "-handen utanför 3/4 armavstånd från kroppen"

            label21.Text = "-handen i eller över axelhöjd"
            label22.Text = "-handen i eller under knähöjd"
            label23.Text = "-handen utanför 3/4 armavstånd från kroppen"

            label31.Text = "-arbetshöjd och räckområde är anpassade till arbetsuppgift och individ"
            label32.Text = ""
        Else

            label11.Text = "-handen i eller över axelhöjd"
            label12.Text = "-handen utanför underarmsavstånd utan avlastning"
            label13.Text = ""

            label21.Text = "-handen i eller över axelhöjd"
            label22.Text = "-handen utanför underarmsavstånd utan avlastning"
            label23.Text = ""

            label31.Text = "-arbetshöjd och räckområde anpassade till arbetsuppgift och individ"
            label32.Text = "-god armavlastning"
        End If

        ' Each checkbox takes the text of the label it overlays; an empty label text later keeps
        ' that checkbox hidden.
        checkbox11.Text = label11.Text
        checkbox12.Text = label12.Text
        checkbox13.Text = label13.Text
        checkbox21.Text = label21.Text
        checkbox22.Text = label22.Text
        checkbox23.Text = label23.Text

        '0 = Position 1, 1 = Position 2, 2 = Position 3
        pos = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(3)

        ' A value outside 0 to 2 selects no radio button and skips the visibility call, leaving
        ' every label and checkbox as created.
        If pos = 0 Then
            radiobutton11.Checked = True
            checkBoxesAndLablesVisible(3)
        ElseIf pos = 1 Then
            radiobutton12.Checked = True
            checkBoxesAndLablesVisible(2)
        ElseIf pos = 2 Then
            radiobutton13.Checked = True
            checkBoxesAndLablesVisible(1)
        End If


    End Sub
    ''' <summary>
    ''' Fixed pixel layout inside a 485 by 300 group box; each condition row is 20 pixels high and
    ''' starts at x = 40, indented below the radio buttons.
    ''' </summary>
    Private Sub setSizesAndLocations()

        panel1.Location = New Point(5, 25)
        panel1.Size = New Size(485, 300)

        radiobutton11.Location = New Point(10, 20)
        radiobutton11.Size = New Size(465, 30)

        ' The 1x rows sit below radiobutton13 at y = 200, not below radiobutton11; they are paired
        ' with it, which matches checkBoxesAndLablesVisible(1) being called for radiobutton13.
        label11.Location = New Point(40, 230)
        label11.Size = New Size(440, 20)

        label12.Location = New Point(40, 250)
        label12.Size = New Size(440, 20)

        label13.Location = New Point(40, 270)
        label13.Size = New Size(440, 20)

        checkbox11.Location = New Point(40, 230)
        checkbox11.Size = New Size(440, 20)

        checkbox12.Location = New Point(40, 250)
        checkbox12.Size = New Size(440, 20)

        checkbox13.Location = New Point(40, 270)
        checkbox13.Size = New Size(440, 20)

        radiobutton12.Location = New Point(10, 100)
        radiobutton12.Size = New Size(465, 30)

        ' The 2x rows follow radiobutton12 at y = 100, in steps of 20: 130, 150, 170.
        label21.Location = New Point(40, 130)
        label21.Size = New Size(440, 20)

        label22.Location = New Point(40, 150)
        label22.Size = New Size(440, 20)

        label23.Location = New Point(40, 170)
        label23.Size = New Size(440, 20)

        checkbox21.Location = New Point(40, 130)
        checkbox21.Size = New Size(440, 20)

        checkbox22.Location = New Point(40, 150)
        checkbox22.Size = New Size(440, 20)

        checkbox23.Location = New Point(40, 170)
        checkbox23.Size = New Size(440, 20)

        radiobutton13.Location = New Point(10, 200)
        radiobutton13.Size = New Size(465, 30)

        ' The 3x labels sit below radiobutton11 at y = 20; they have no checkboxes, so this list
        ' is never tickable.
        label31.Location = New Point(40, 50)
        label31.Size = New Size(440, 20)

        label32.Location = New Point(40, 70)
        label32.Size = New Size(440, 20)


    End Sub
  

    ''' <summary>
    ''' Restores stored checkbox and radio states; setting Checked here raises CheckedChanged, which
    ''' writes the same 1 back to answers 45 to 50.
    ''' </summary>
    Private Sub setAnswers()


        'Hämta alternativet
        Dim pos As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(3)
        ' Answers 45 to 50 map in order to checkbox11, 12, 13, 21, 22 and 23.
        Dim answerOne As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(45)
        Dim answerTwo As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(46)
        Dim answerThree As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(47)
        Dim answerFour As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(48)
        Dim answerFive As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(49)
        Dim answerSix As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(50)

        ' Only a stored 1 checks a box; any other value leaves it at its default unchecked state,
        ' so nothing is unchecked here.
        If answerOne = 1 Then checkbox11.Checked = True
        If answerTwo = 1 Then checkbox12.Checked = True
        If answerThree = 1 Then checkbox13.Checked = True
        If answerFour = 1 Then checkbox21.Checked = True
        If answerFive = 1 Then checkbox22.Checked = True
        If answerSix = 1 Then checkbox23.Checked = True


        'Checka om skall vara rätt alternativ
        If pos = 0 Then
            radiobutton11.Checked = True
            checkBoxesAndLablesVisible(3)
        ElseIf pos = 1 Then
            radiobutton12.Checked = True
            checkBoxesAndLablesVisible(2)
        ElseIf pos = 2 Then
            radiobutton13.Checked = True
            checkBoxesAndLablesVisible(1)
        End If


    End Sub

    ''' <summary>
    ''' Bound to Click rather than CheckedChanged, so it reacts only to the user, never to the
    ''' selection made in setText or setAnswers.
    ''' </summary>
    Private Sub radiobutton11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton11.Click
        If radiobutton11.Checked = True Then
            ' A click on an unchecked radio button checks it before Click is raised, so the branch
            ' runs for each user click, including one on the already selected button.
            SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(3, 0)
            checkBoxesAndLablesVisible(3)
        End If
        ' Marked answered on every click, so updateColors can switch the group colour right away.
        SituationsAndInfoManager.getInstance().getInfo().afsQuestionAnswered(3)
        updateColors()
    End Sub

    Private Sub radiobutton12_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton12.Click
        If radiobutton12.Checked = True Then
            SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(3, 1)
            checkBoxesAndLablesVisible(2)
        End If
        SituationsAndInfoManager.getInstance().getInfo().afsQuestionAnswered(3)
        updateColors()
    End Sub

    Private Sub radiobutton13_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton13.Click
        If radiobutton13.Checked = True Then
            SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(3, 2)
            checkBoxesAndLablesVisible(1)
        End If
        SituationsAndInfoManager.getInstance().getInfo().afsQuestionAnswered(3)
        updateColors()

    End Sub

    ''' <summary>
    ''' Only ever sets purple; once question 3 counts as answered the colour stays, and child
    ''' controls without their own ForeColor inherit it from the group box.
    ''' </summary>
    Private Sub updateColors()
        If SituationsAndInfoManager.getInstance().getInfo().isAfsQuestionAnswered(3) Then
            panel1.ForeColor = System.Drawing.Color.Purple
        End If
    End Sub

  
    ''' <summary>
    ''' Each click opens a new, non-modal help window; earlier ones stay open.
    ''' </summary>
    Private Sub pictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pictureBox.Click
        Dim help As New AFSHelp1()
        help.Show()
    End Sub


    ''' <summary>
    ''' Argument i names the selected list: 1 for radiobutton13, 2 for radiobutton12, 3 for
    ''' radiobutton11. Any other value, such as 3, shows all labels and hides all checkboxes.
    ''' </summary>
    Private Sub checkBoxesAndLablesVisible(ByVal i As Integer)
        ' Everything is first reset to labels shown and checkboxes hidden, so switching options
        ' never leaves a list tickable.
        label11.Visible = True
        label12.Visible = True
        label13.Visible = True
        label21.Visible = True
        label22.Visible = True
        label23.Visible = True

        checkbox11.Visible = False
        checkbox12.Visible = False
        checkbox13.Visible = False
        checkbox21.Visible = False
        checkbox22.Visible = False
        checkbox23.Visible = False

        ' The selected list swaps its labels for the checkboxes in the same place; for example,
        ' with i = 1 rows 11 to 13 become checkboxes and the 2x rows stay labels.
        If i = 1 Then
            label11.Visible = False
            label12.Visible = False
            label13.Visible = False

            ' A checkbox with empty text stays hidden, so with the two-condition wording only two
            ' checkboxes appear under the selected option.
            If checkbox11.Text <> "" Then
                checkbox11.Visible = True
            End If

            If checkbox12.Text <> "" Then
                checkbox12.Visible = True
            End If

            If checkbox13.Text <> "" Then
                checkbox13.Visible = True
            End If

        ElseIf i = 2 Then
            label21.Visible = False
            label22.Visible = False
            label23.Visible = False


            If checkbox21.Text <> "" Then
                checkbox21.Visible = True
            End If

            If checkbox22.Text <> "" Then
                checkbox22.Visible = True
            End If

            If checkbox23.Text <> "" Then
                checkbox23.Visible = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes the box state straight back as answer 45, 1 when checked and 0 when not; the five
    ''' handlers below do the same for answers 46 to 50.
    ''' </summary>
    Private Sub checkbox11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkbox11.CheckedChanged
        If (checkbox11.Checked) Then
            SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(45, 1)
        Else
            SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(45, 0)
        End If

    End Sub

    Private Sub checkbox12_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkbox12.CheckedChanged
        If (checkbox12.Checked) Then
            SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(46, 1)
        Else
            SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(46, 0)
        End If
    End Sub

    Private Sub checkbox13_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkbox13.CheckedChanged
        If (checkbox13.Checked) Then
            SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(47, 1)
        Else
            SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(47, 0)
        End If
    End Sub

    Private Sub checkbox21_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkbox21.CheckedChanged
        If (checkbox21.Checked) Then
            SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(48, 1)
        Else
            SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(48, 0)
        End If
    End Sub

    Private Sub checkbox22_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkbox22.CheckedChanged
        If (checkbox22.Checked) Then
            SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(49, 1)
        Else
            SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(49, 0)
        End If
    End Sub

    Private Sub checkbox23_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkbox23.CheckedChanged
        If (checkbox23.Checked) Then
            SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(50, 1)
        Else
            SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(50, 0)
        End If
    End Sub

End Class
