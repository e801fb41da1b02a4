''' <summary>
''' Presents three multiple-choice questions on one tab page, each as a group box holding three
''' radio buttons, and keeps the chosen options in one of two answer stores. The constructor builds
''' the controls, loads saved answers with setAnswers, colours answered groups with updateColors and
''' then lays everything out. The allSits flag picks the store: the SituationAndFilmInfo from
''' SituationsAndInfoManager, with question indices 5 to 7, or the expert data of the given
''' PhysicalSituation, with indices 7 to 9. Each radio button's Click handler writes its option
''' value 0, 1 or 2, marks the question answered and refreshes the colours.
''' </summary>
Public Class EnsidigtPanel
    Inherits ExpertTabPage

    Dim panel1 As System.Windows.Forms.GroupBox
    Dim panel2 As System.Windows.Forms.GroupBox
    Dim panel3 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Answer store when allSits is False. Taking it from a ByRef parameter still stores only the
    ''' reference, so reassigning the caller's variable later does not reach this page.
    ''' </summary>
    Dim tempsit As PhysicalSituation
    ''' <summary>
    ''' Chooses the answer store for every read and write on this page; it is set once in the
    ''' constructor and not changed afterwards.
    ''' </summary>
    Dim allSits As Boolean

    ''' <summary>
    ''' Answer store when allSits is True, fetched once in the constructor from
    ''' SituationsAndInfoManager.getInstance and kept for the page's lifetime.
    ''' </summary>
    Dim info As SituationAndFilmInfo

    ''' <summary>
    ''' Order matters here: tempsit, allSits and info must be assigned and all nine buttons created
    ''' before setAnswers and updateColors run, because both read them. Setting Checked in code does
    ''' not raise Click, so loading saved answers neither rewrites them nor marks questions
    ''' answered.
    ''' </summary>
    Public Sub New(ByRef tempsit As PhysicalSituation, ByVal allSits As Boolean)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        addPictureBox()
        addLinkLabel()
        ' Text is the caption shown on the tab for this page.
        Text = "Ensidigt arbete"
        Me.tempsit = tempsit

        'Create the groups and radiobuttons for this page
        panel1 = New System.Windows.Forms.GroupBox()
        panel2 = New System.Windows.Forms.GroupBox()
        panel3 = New System.Windows.Forms.GroupBox()

        Me.allSits = allSits

        info = SituationsAndInfoManager.getInstance.getInfo

        radiobutton11 = New RadioButton
        radiobutton12 = New RadioButton
        radiobutton13 = New RadioButton

        radiobutton21 = New RadioButton
        radiobutton22 = New RadioButton
        radiobutton23 = New RadioButton

        radiobutton31 = New RadioButton
        radiobutton32 = New RadioButton
        radiobutton33 = New RadioButton

        ' Each button gets its own Font object with the same 8.25-point regular settings.
        radiobutton11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        radiobutton21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        radiobutton31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        panel1.Text = "Vilket alternativ stämmer bäst in på arbetscykeln?"
        panel2.Text = "Vilket alternativ stämmer bäst in på arbetsställningar och rörelser?"
        panel3.Text = "Vilket alternativ stämmer bäst in på arbetsinnehåll och upplärning/kompetenskrav?"

        radiobutton11.Text = "Upprepas några gånger i timmen."
        radiobutton12.Text = "Upprepas flera gånger i minuten under minst en timme av arbetsskiftet eller många gånger i timmen under minst halva arbetsskiftet."
        radiobutton13.Text = "Upprepas flera gånger i minuten under minst halva arbetsskiftet."

        ' Texts for the second and third groups are assigned starting from the x3 button, but the
        ' layout puts x1 at the top, so in every group the top option is value 0 and the bottom
        ' option is value 2.
        radiobutton23.Text = "Låsta eller obekväma arbetsställningar och -rörelser."
        radiobutton22.Text = "Begränsade möjligheter att ändra arbetsställningar och -rörelser."
        radiobutton21.Text = "Väl utformad arbetsplats. Goda möjligheter att variera arbetsställningar och -rörelser."

        radiobutton33.Text = "Arbetstagaren utför en isolerad arbetsuppgift i en produktionsprocess. Kort upplärning."
        radiobutton32.Text = "Arbetstagaren utför flera uppgifter i en produktionsprocess. Arbetsväxling kan förekomma. Upplärning för flera områden."
        radiobutton31.Text = "Arbetstagaren deltar i flera uppgifter eller i hela produktionsprocessen inklusive planering och kontroll. Kontinuerlig kompetensutveckling."

        setAnswers()
        updateColors()
        setSizesAndLocations()

        ' Group boxes go onto the page and each button into its own group box; this containment
        ' makes buttons in one box mutually exclusive while the three boxes stay independent.
        Controls.Add(panel1)
        Controls.Add(panel2)
        Controls.Add(panel3)

        panel1.Controls.Add(radiobutton11)
        panel1.Controls.Add(radiobutton12)
        panel1.Controls.Add(radiobutton13)

        panel2.Controls.Add(radiobutton21)
        panel2.Controls.Add(radiobutton22)
        panel2.Controls.Add(radiobutton23)

        panel3.Controls.Add(radiobutton31)
        panel3.Controls.Add(radiobutton32)
        panel3.Controls.Add(radiobutton33)
    End Sub

    ''' <summary>
    ''' Uses fixed pixel positions: group boxes 125 high at y 25, 185 and 345, leaving 35-pixel gaps
    ''' (25 + 125 = 150, next box at 185). Inside each box, buttons 30 high sit at y 20, 55 and 90,
    ''' so the last ends at 120, five pixels above the box bottom. Positions are relative to the
    ''' parent control, so the same button coordinates serve all three boxes.
    ''' </summary>
    Private Sub setSizesAndLocations()
        panel1.Location = New System.Drawing.Point(5, 25)
        panel1.Size = New System.Drawing.Size(485, 125)

        panel2.Location = New System.Drawing.Point(5, 185)
        panel2.Size = New System.Drawing.Size(485, 125)

        panel3.Location = New System.Drawing.Point(5, 345)
        panel3.Size = New System.Drawing.Size(485, 125)

        radiobutton11.Location = New System.Drawing.Point(10, 20)
        radiobutton11.Size = New System.Drawing.Size(465, 30)

        radiobutton12.Location = New System.Drawing.Point(10, 55)
        radiobutton12.Size = New System.Drawing.Size(465, 30)

        radiobutton13.Location = New System.Drawing.Point(10, 90)
        radiobutton13.Size = New System.Drawing.Size(465, 30)

        radiobutton21.Location = New System.Drawing.Point(10, 20)
        radiobutton21.Size = New System.Drawing.Size(465, 30)

        radiobutton22.Location = New System.Drawing.Point(10, 55)
        radiobutton22.Size = New System.Drawing.Size(465, 30)

        radiobutton23.Location = New System.Drawing.Point(10, 90)
        radiobutton23.Size = New System.Drawing.Size(465, 30)

        radiobutton31.Location = New System.Drawing.Point(10, 20)
        radiobutton31.Size = New System.Drawing.Size(465, 30)

        radiobutton32.Location = New System.Drawing.Point(10, 55)
        radiobutton32.Size = New System.Drawing.Size(465, 30)

        radiobutton33.Location = New System.Drawing.Point(10, 90)
        radiobutton33.Size = New System.Drawing.Size(465, 30)
    End Sub

    ''' <summary>
    ''' Reads the stored answer for each question and checks the matching button: 0 checks the top
    ''' button, 1 the middle, 2 the bottom. Any other value leaves every button in that group
    ''' unchecked.
    ''' </summary>
    Private Sub setAnswers()
        Dim panel1Answer As Integer
        Dim panel2Answer As Integer
        Dim panel3Answer As Integer

        ' Question indices differ between stores: the first group is index 5 in info but 7 in the
        ' expert data, the second 6 or 8, the third 7 or 9. The handlers and updateColors use the
        ' same pairs, so a change here must be repeated there.
        If allSits Then
            panel1Answer = info.getAfsAnswer(5)
            panel2Answer = info.getAfsAnswer(6)
            panel3Answer = info.getAfsAnswer(7)
        Else
            panel1Answer = tempsit.getExpertData.getAfsAnswer(7)
            panel2Answer = tempsit.getExpertData.getAfsAnswer(8)
            panel3Answer = tempsit.getExpertData.getAfsAnswer(9)
        End If

        If panel1Answer = 0 Then
            radiobutton11.Checked = True
        ElseIf panel1Answer = 1 Then
            radiobutton12.Checked = True
        ElseIf panel1Answer = 2 Then
            radiobutton13.Checked = True
        End If

        If panel2Answer = 0 Then
            radiobutton21.Checked = True
        ElseIf panel2Answer = 1 Then
            radiobutton22.Checked = True
        ElseIf panel2Answer = 2 Then
            radiobutton23.Checked = True
        End If

        If panel3Answer = 0 Then
            radiobutton31.Checked = True
        ElseIf panel3Answer = 1 Then
            radiobutton32.Checked = True
        ElseIf panel3Answer = 2 Then
            radiobutton33.Checked = True
        End If
    End Sub

    ' These values are set according to the current state in the GUI
    Private Sub radiobutton11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton11.Click
        ' Despite its name, this handler is wired to Click, not CheckedChanged, so it does not
        ' fire when setAnswers sets Checked. The Checked test guards only the write; the question
        ' is marked answered and the colours refreshed on every click.
        If allSits Then
            If radiobutton11.Checked = True Then info.setAfsAnswer(5, 0)

            info.afsQuestionAnswered(5)
            updateColors()
        Else
            If radiobutton11.Checked = True Then tempsit.getExpertData.setAfsAnswer(7, 0)

            tempsit.getExpertData.afsQuestionAnswered(7)
            updateColors()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the top button; the middle option stores 1 for the first question (index 5
    ''' in info or 7 in the expert data).
    ''' </summary>
    Private Sub radiobutton12_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton12.Click
        If allSits Then
            If radiobutton12.Checked = True Then info.setAfsAnswer(5, 1)

            info.afsQuestionAnswered(5)
            updateColors()
        Else
            If radiobutton12.Checked = True Then tempsit.getExpertData.setAfsAnswer(7, 1)

            tempsit.getExpertData.afsQuestionAnswered(7)
            updateColors()
        End If
    End Sub

    ''' <summary>
    ''' Bottom option of the first group stores 2 at the same index.
    ''' </summary>
    Private Sub radiobutton13_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton13.Click
        If allSits Then
            If radiobutton13.Checked = True Then info.setAfsAnswer(5, 2)

            info.afsQuestionAnswered(5)
            updateColors()
        Else
            If radiobutton13.Checked = True Then tempsit.getExpertData.setAfsAnswer(7, 2)

            tempsit.getExpertData.afsQuestionAnswered(7)
            updateColors()
        End If
    End Sub

    ''' <summary>
    ''' The second group uses index 6 in info or 8 in the expert data; the top option stores 0.
    ''' </summary>
    Private Sub radiobutton21_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton21.Click
        If allSits Then
            If radiobutton21.Checked = True Then info.setAfsAnswer(6, 0)

            info.afsQuestionAnswered(6)
            updateColors()
        Else
            If radiobutton21.Checked = True Then tempsit.getExpertData.setAfsAnswer(8, 0)

            tempsit.getExpertData.afsQuestionAnswered(8)
            updateColors()
        End If
    End Sub

    ''' <summary>
    ''' The middle option of the second group stores 1.
    ''' </summary>
    Private Sub radiobutton22_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton22.Click
        If allSits Then
            If radiobutton22.Checked = True Then info.setAfsAnswer(6, 1)

            info.afsQuestionAnswered(6)
            updateColors()
        Else
            If radiobutton22.Checked = True Then tempsit.getExpertData.setAfsAnswer(8, 1)

            tempsit.getExpertData.afsQuestionAnswered(8)
            updateColors()
        End If
    End Sub

    ''' <summary>
    ''' The bottom option of the second group stores 2.
    ''' </summary>
    Private Sub radiobutton23_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton23.Click
        If allSits Then
            If radiobutton23.Checked = True Then info.setAfsAnswer(6, 2)

            info.afsQuestionAnswered(6)
            updateColors()
        Else
            If radiobutton23.Checked = True Then tempsit.getExpertData.setAfsAnswer(8, 2)

            tempsit.getExpertData.afsQuestionAnswered(8)
            updateColors()
        End If
    End Sub

    ''' <summary>
    ''' The third group uses index 7 in info or 9 in the expert data. Index 7 in the expert data
    ''' belongs to the first group, so the two stores' numbering must not be mixed.
    ''' </summary>
    Private Sub radiobutton31_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton31.Click
        If allSits Then
            If radiobutton31.Checked = True Then info.setAfsAnswer(7, 0)

            info.afsQuestionAnswered(7)
            updateColors()
        Else
            If radiobutton31.Checked = True Then tempsit.getExpertData.setAfsAnswer(9, 0)

            tempsit.getExpertData.afsQuestionAnswered(9)
            updateColors()
        End If
    End Sub

    ''' <summary>
    ''' The middle option of the third group stores 1.
    ''' </summary>
    Private Sub radiobutton32_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton32.Click
        If allSits Then
            If radiobutton32.Checked = True Then info.setAfsAnswer(7, 1)

            info.afsQuestionAnswered(7)
            updateColors()
        Else
            If radiobutton32.Checked = True Then tempsit.getExpertData.setAfsAnswer(9, 1)

            tempsit.getExpertData.afsQuestionAnswered(9)
            updateColors()
        End If
    End Sub

    ''' <summary>
    ''' The bottom option of the third group stores 2.
    ''' </summary>
    Private Sub radiobutton33_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton33.Click
        If allSits Then
            If radiobutton33.Checked = True Then info.setAfsAnswer(7, 2)

            info.afsQuestionAnswered(7)
            updateColors()
        Else
            If radiobutton33.Checked = True Then tempsit.getExpertData.setAfsAnswer(9, 2)

            tempsit.getExpertData.afsQuestionAnswered(9)
            updateColors()
        End If
    End Sub

    'Updates colors according to question answered
    Private Sub updateColors()

        ' Only ever sets purple and never restores the default, so once a question counts as
        ' answered its group stays purple for this page's lifetime. The buttons have no ForeColor
        ' of their own, so they take the group box colour as well.
        If allSits Then
            If info.isAfsQuestionAnswered(5) Then panel1.ForeColor = Color.Purple
            If info.isAfsQuestionAnswered(6) Then panel2.ForeColor = Color.Purple
            If info.isAfsQuestionAnswered(7) Then panel3.ForeColor = Color.Purple
        Else
            If tempsit.getExpertData.isAfsQuestionAnswered(7) Then panel1.ForeColor = Color.Purple
            If tempsit.getExpertData.isAfsQuestionAnswered(8) Then panel2.ForeColor = Color.Purple
            If tempsit.getExpertData.isAfsQuestionAnswered(9) Then panel3.ForeColor = Color.Purple
        End If
    End Sub

    ''' <summary>
    ''' Opens a new AFSHelp4 window with Show, which does not block the page; each click creates
    ''' another instance, so several can be open at once.
    ''' </summary>
    Private Overloads Sub pictureBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pictureBox.Click
        Dim helpForm As New AFSHelp4
        helpForm.Show()
    End Sub
End Class
