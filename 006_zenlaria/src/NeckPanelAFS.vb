''' <summary>
''' Asks one multiple-choice question about neck working posture and keeps the answers in the shared
''' info object obtained from SituationsAndInfoManager. Three radio buttons write answer slot 0 with
''' the values 0, 1 or 2. Two of those options each own a group of four sub-options, which are
''' stored as 1 or 0 in slots 20 to 23 and 24 to 27. Each sub-option exists twice at the same spot,
''' once as a read-only label and once as a checkbox, and checkBoxesAndLablesVisible swaps between
''' them so that only the chosen group can be ticked. The constructor must create every control
''' before setText, setAnswers and the layout run, because those methods dereference them.
''' </summary>
Public Class NeckPanelAFS
    Inherits ExpertTabPage

    ''' <summary>
    ''' The WithEvents fields hook up the Handles clauses below as soon as the constructor assigns
    ''' new controls to them, so the handlers already fire during setAnswers.
    ''' </summary>
    Friend WithEvents checkbox21 As System.Windows.Forms.CheckBox
    Friend WithEvents checkbox23 As System.Windows.Forms.CheckBox
    Friend WithEvents checkbox14 As System.Windows.Forms.CheckBox
    Friend WithEvents checkbox13 As System.Windows.Forms.CheckBox
    Friend WithEvents checkbox24 As System.Windows.Forms.CheckBox
    Friend WithEvents checkbox12 As System.Windows.Forms.CheckBox
    Friend WithEvents checkbox11 As System.Windows.Forms.CheckBox
    Friend WithEvents radiobutton11 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton12 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton13 As System.Windows.Forms.RadioButton
    Friend WithEvents checkbox22 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Labels 11 to 14 and 21 to 24 share position and text with the checkbox of the same number.
    ''' label31 has no checkbox partner and is never hidden.
    ''' </summary>
    Private label11 As Label
    Private label12 As Label
    Private label13 As Label
    Private label14 As Label
    Private label21 As Label
    Private label22 As Label
    Private label23 As Label
    Private label24 As Label
    Private label31 As Label
    Private panel1 As System.Windows.Forms.GroupBox
    Private tempsit As PhysicalSituation

    ''' <summary>
    ''' Only the value of the ByRef argument is stored; the caller's variable is not reassigned
    ''' here.
    ''' </summary>
    Public Sub New(ByRef tempsit As PhysicalSituation)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.addPictureBox()
        Me.addLinkLabel()

        Me.Text = "Nacke"

        Me.tempsit = tempsit

        ' The controls are created in code, and every later step (setText, setAnswers, layout,
        ' Controls.Add) dereferences them, so this block has to run first.
        label11 = New Label
        label12 = New Label
        label13 = New Label
        label14 = New Label
        label21 = New Label
        label22 = New Label
        label23 = New Label
        label24 = New Label
        label31 = New Label
        checkbox11 = New CheckBox
        checkbox12 = New CheckBox
        checkbox13 = New CheckBox
        checkbox14 = New CheckBox
        checkbox21 = New CheckBox
        checkbox22 = New CheckBox
        checkbox23 = New CheckBox
        checkbox24 = New CheckBox

        panel1 = New System.Windows.Forms.GroupBox

        radiobutton11 = New System.Windows.Forms.RadioButton
        radiobutton12 = New System.Windows.Forms.RadioButton
        radiobutton13 = New System.Windows.Forms.RadioButton

        ' Each radio button gets its own Font instance, while the labels and checkboxes below all
        ' share the single standardFont.
        radiobutton11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Dim standardFont As New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        label11.Font = standardFont
        label12.Font = standardFont
        label13.Font = standardFont
        label14.Font = standardFont
        label21.Font = standardFont
        label22.Font = standardFont
        label23.Font = standardFont
        label24.Font = standardFont
        label31.Font = standardFont
        checkbox11.Font = standardFont
        checkbox12.Font = standardFont
        checkbox13.Font = standardFont
        checkbox14.Font = standardFont
        checkbox21.Font = standardFont
        checkbox22.Font = standardFont
        checkbox23.Font = standardFont
        checkbox24.Font = standardFont

        ' Order matters here. setText copies the label texts into the checkboxes before setAnswers
        ' ticks them, and both methods select the radio button from slot 0. Because the
        ' CheckedChanged handlers are already wired, a tick in setAnswers writes the same 1 back
        ' to its slot. The radio buttons react to Click, not to CheckedChanged, so checking them
        ' here does not mark question 0 as answered.
        setText()
        setAnswers()
        updateColors()
        setSizesAndLocations()

        ' All labels, checkboxes and radio buttons sit in the same group box, so WinForms treats
        ' the three radio buttons as one mutually exclusive set.
        Me.panel1.Controls.Add(label11)
        Me.panel1.Controls.Add(label12)
        Me.panel1.Controls.Add(label13)
        Me.panel1.Controls.Add(label14)
        Me.panel1.Controls.Add(label21)
        Me.panel1.Controls.Add(label22)
        Me.panel1.Controls.Add(label23)
        Me.panel1.Controls.Add(label24)
        Me.panel1.Controls.Add(label31)
        Me.panel1.Controls.Add(checkbox11)
        Me.panel1.Controls.Add(checkbox12)
        Me.panel1.Controls.Add(checkbox13)
        Me.panel1.Controls.Add(checkbox14)
        Me.panel1.Controls.Add(checkbox21)
        Me.panel1.Controls.Add(checkbox22)
        Me.panel1.Controls.Add(checkbox23)
        Me.panel1.Controls.Add(checkbox24)

        Me.Controls.Add(panel1)
        Me.panel1.Controls.Add(radiobutton11)
        Me.panel1.Controls.Add(radiobutton12)
        Me.panel1.Controls.Add(radiobutton13)

    End Sub

    ''' <summary>
    ''' Fills all captions. Answer slot 4 chooses between two wordings for label31 only; the other
    ''' eight labels read the same in both branches.
    ''' </summary>
    Public Overrides Sub setText()

        Dim mann As Integer = SituationsAndInfoManager.getInstance.getInfo.getAfsAnswer(4)
        Dim arb As Integer

        panel1.Text = "Vilket alternativ stämmer bäst in på arbetsställningen?"

        radiobutton11.Text = "Något av nedanstående förekommer under en väsentlig tid:"
        radiobutton12.Text = "Något av nedanstående förekommer periodvis under arbetsskiftet:"
        radiobutton13.Text = "Nedanstående gäller för en väsentlig del av arbetsskiftet:"

        If mann = 0 Then
            label11.Text = "-framåt/bakåtböjd utan rörelsefrihet"
            label12.Text = "-vriden utan rörelsefrihet"
            label13.Text = "-samtidigt framåt/bakåtböjd och vriden"
            label14.Text = "-kraftigt inskränkt rörelsefrihet"
            label21.Text = "-framåt/bakåtböjd utan rörelsefrihet"
            label22.Text = "-vriden utan rörelsefrihet"
            label23.Text = "-samtidigt framåt/bakåtböjd och vriden"
            label24.Text = "-kraftigt inskränkt rörelsefrihet"
            label31.Text = "-upprätt ställning med möjlighet till fria rörelser"
        Else
            label11.Text = "-framåt/bakåtböjd utan rörelsefrihet"
            label12.Text = "-vriden utan rörelsefrihet"
            label13.Text = "-samtidigt framåt/bakåtböjd och vriden"
            label14.Text = "-kraftigt inskränkt rörelsefrihet"
            label21.Text = "-framåt/bakåtböjd utan rörelsefrihet"
            label22.Text = "-vriden utan rörelsefrihet"
            label23.Text = "-samtidigt framåt/bakåtböjd och vriden"
            label24.Text = "-kraftigt inskränkt rörelsefrihet"
            label31.Text = "-i mittställning med möjlighet till fria rörelser"
        End If


        ' The checkbox captions mirror their labels, so swapping a label for its checkbox in
        ' checkBoxesAndLablesVisible does not change the visible text.
        checkbox11.Text = label11.Text
        checkbox12.Text = label12.Text
        checkbox13.Text = label13.Text
        checkbox14.Text = label14.Text
        checkbox21.Text = label21.Text
        checkbox22.Text = label22.Text
        checkbox23.Text = label23.Text
        checkbox24.Text = label24.Text

        ' Slot 0 maps in reverse of the on-screen order. A value of 0 checks radiobutton13 (top,
        ' no checkboxes), 1 checks radiobutton12 (middle group 21 to 24) and 2 checks
        ' radiobutton11 (bottom group 11 to 14). Any other value checks nothing and leaves
        ' visibility as it was.
        arb = SituationsAndInfoManager.getInstance.getInfo.getAfsAnswer(0)

        If arb = 0 Then
            radiobutton13.Checked = True
            Me.checkBoxesAndLablesVisible(3)
        ElseIf arb = 1 Then
            radiobutton12.Checked = True
            Me.checkBoxesAndLablesVisible(2)
        ElseIf arb = 2 Then
            radiobutton11.Checked = True
            Me.checkBoxesAndLablesVisible(1)
        End If
    End Sub

    ''' <summary>
    ''' Coordinates are in pixels relative to the group box. radiobutton13 sits at y=20 with label31
    ''' at y=50, radiobutton12 at y=80 with rows at 110 to 170, and radiobutton11 at y=200 with rows
    ''' at 230 to 290. Each row is 20 high.
    ''' </summary>
    Private Sub setSizesAndLocations()
        Me.panel1.Location = New Point(5, 25)
        Me.panel1.Size = New Size(485, 320)

        Me.radiobutton11.Location = New Point(10, 200)
        Me.radiobutton11.Size = New Size(465, 30)
        Me.label11.Location = New Point(40, 230)
        Me.label11.Size = New Size(440, 20)
        Me.label12.Location = New Point(40, 250)
        Me.label12.Size = New Size(440, 20)
        Me.label13.Location = New Point(40, 270)
        Me.label13.Size = New Size(440, 20)
        Me.label14.Location = New Point(40, 290)
        Me.label14.Size = New Size(440, 20)
        ' Each checkbox takes exactly the bounds of its label (both row-one items sit at 40,230
        ' with size 440x20), so only the visibility switch decides which of the two is seen.
        Me.checkbox11.Location = New Point(40, 230)
        Me.checkbox11.Size = New Size(440, 20)
        Me.checkbox12.Location = New Point(40, 250)
        Me.checkbox12.Size = New Size(440, 20)
        Me.checkbox13.Location = New Point(40, 270)
        Me.checkbox13.Size = New Size(440, 20)
        Me.checkbox14.Location = New Point(40, 290)
        Me.checkbox14.Size = New Size(440, 20)

        Me.radiobutton12.Location = New Point(10, 80)
        Me.radiobutton12.Size = New Size(465, 30)
        Me.label21.Location = New Point(40, 110)
        Me.label21.Size = New Size(440, 20)
        Me.label22.Location = New Point(40, 130)
        Me.label22.Size = New Size(440, 20)
        Me.label23.Location = New Point(40, 150)
        Me.label23.Size = New Size(440, 20)
        Me.label24.Location = New Point(40, 170)
        Me.label24.Size = New Size(440, 20)
        Me.checkbox21.Location = New Point(40, 110)
        Me.checkbox21.Size = New Size(440, 20)
        Me.checkbox22.Location = New Point(40, 130)
        Me.checkbox22.Size = New Size(440, 20)
        Me.checkbox23.Location = New Point(40, 150)
        Me.checkbox23.Size = New Size(440, 20)
        Me.checkbox24.Location = New Point(40, 170)
        Me.checkbox24.Size = New Size(440, 20)

        Me.radiobutton13.Location = New Point(10, 20)
        Me.radiobutton13.Size = New Size(465, 30)
        Me.label31.Location = New Point(40, 50)
        Me.label31.Size = New Size(440, 20)

    End Sub

    ''' <summary>
    ''' Restores saved state. A slot holding exactly 1 ticks its checkbox; any other value,
    ''' including 0, leaves it unticked, since new checkboxes start unchecked.
    ''' </summary>
    Private Sub setAnswers()
        Dim arb As Integer = SituationsAndInfoManager.getInstance.getInfo.getAfsAnswer(0)
        ' Slots 20 to 27 belong to checkbox11 through checkbox14 and then checkbox21 through
        ' checkbox24, in that order. The CheckedChanged handlers write to the same slots.
        Dim cb11 As Integer = SituationsAndInfoManager.getInstance.getInfo.getAfsAnswer(20)
        Dim cb12 As Integer = SituationsAndInfoManager.getInstance.getInfo.getAfsAnswer(21)
        Dim cb13 As Integer = SituationsAndInfoManager.getInstance.getInfo.getAfsAnswer(22)
        Dim cb14 As Integer = SituationsAndInfoManager.getInstance.getInfo.getAfsAnswer(23)
        Dim cb21 As Integer = SituationsAndInfoManager.getInstance.getInfo.getAfsAnswer(24)
        Dim cb22 As Integer = SituationsAndInfoManager.getInstance.getInfo.getAfsAnswer(25)
        Dim cb23 As Integer = SituationsAndInfoManager.getInstance.getInfo.getAfsAnswer(26)
        Dim cb24 As Integer = SituationsAndInfoManager.getInstance.getInfo.getAfsAnswer(27)

        If cb11 = 1 Then
            checkbox11.Checked = True
        End If
        If cb12 = 1 Then
            checkbox12.Checked = True
        End If
        If cb13 = 1 Then
            checkbox13.Checked = True
        End If
        If cb14 = 1 Then
            checkbox14.Checked = True
        End If
        If cb21 = 1 Then
            checkbox21.Checked = True
        End If
        If cb22 = 1 Then
            checkbox22.Checked = True
        End If
        If cb23 = 1 Then
            checkbox23.Checked = True
        End If
        If cb24 = 1 Then
            checkbox24.Checked = True
        End If

        ' Repeats the radio selection already made in setText, using the same mapping, so either
        ' method alone restores it.
        If arb = 0 Then
            radiobutton13.Checked = True
            Me.checkBoxesAndLablesVisible(3)
        ElseIf arb = 1 Then
            radiobutton12.Checked = True
            Me.checkBoxesAndLablesVisible(2)
        ElseIf arb = 2 Then
            radiobutton11.Checked = True
            Me.checkBoxesAndLablesVisible(1)
        End If

    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs on Click. A click leaves the radio button checked, so 2
    ''' is stored in slot 0 and the bottom group switches to checkboxes. Question 0 is then flagged
    ''' as answered whatever Checked holds, and updateColors repaints.
    ''' </summary>
    Private Sub radiobutton11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton11.Click
        If radiobutton11.Checked = True Then
            ' Ticks in the other group are not cleared on switching: slots 24 to 27 keep their
            ' values while those checkboxes are hidden.
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(0, 2)
            checkBoxesAndLablesVisible(1)
        End If
        SituationsAndInfoManager.getInstance.getInfo.afsQuestionAnswered(0)
        Me.updateColors()
    End Sub

    ''' <summary>
    ''' Same pattern as radiobutton11: value 1 goes into slot 0, and the middle group (21 to 24)
    ''' becomes tickable.
    ''' </summary>
    Private Sub radiobutton12_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton12.Click
        If radiobutton12.Checked = True Then
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(0, 1)
            checkBoxesAndLablesVisible(2)
        End If
        SituationsAndInfoManager.getInstance.getInfo.afsQuestionAnswered(0)
        Me.updateColors()
    End Sub

    ''' <summary>
    ''' Value 0 goes into slot 0. Passing 3 leaves all eight sub-options shown as labels, so no
    ''' checkbox can be ticked while this option is selected.
    ''' </summary>
    Private Sub radiobutton13_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton13.Click
        If radiobutton13.Checked = True Then
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(0, 0)
            checkBoxesAndLablesVisible(3)
        End If
        SituationsAndInfoManager.getInstance.getInfo.afsQuestionAnswered(0)
        Me.updateColors()
    End Sub

    ''' <summary>
    ''' Turns the group box text purple once question 0 is answered. Nothing here resets the colour,
    ''' so it stays purple for the life of the page.
    ''' </summary>
    Private Sub updateColors()
        If SituationsAndInfoManager.getInstance.getInfo.isAfsQuestionAnswered(0) Then
            panel1.ForeColor = Color.Purple
        End If
    End Sub

    ''' <summary>
    ''' Every click creates and shows a new non-modal AFSHelp1 window, and earlier ones stay open.
    ''' </summary>
    Private Sub pictureBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pictureBox.Click
        Dim AFShelp As New AFSHelp1
        AFShelp.Show()
    End Sub

    ''' <summary>
    ''' First resets to the neutral state, with all eight labels visible and all eight checkboxes
    ''' hidden. Then i=1 swaps the bottom group to checkboxes and i=2 swaps the middle group. Any
    ''' other value, such as the 3 used for radiobutton13, keeps the neutral state, and label31 is
    ''' never touched.
    ''' </summary>
    Private Sub checkBoxesAndLablesVisible(ByVal i As Integer)
        Me.label11.Visible = True
        Me.label12.Visible = True
        Me.label13.Visible = True
        Me.label14.Visible = True
        Me.label21.Visible = True
        Me.label22.Visible = True
        Me.label23.Visible = True
        Me.label24.Visible = True
        Me.checkbox11.Visible = False
        Me.checkbox12.Visible = False
        Me.checkbox13.Visible = False
        Me.checkbox14.Visible = False
        Me.checkbox21.Visible = False
        Me.checkbox22.Visible = False
        Me.checkbox23.Visible = False
        Me.checkbox24.Visible = False

        If i = 1 Then
            Me.label11.Visible = False
            Me.label12.Visible = False
            Me.label13.Visible = False
            Me.label14.Visible = False

            ' The text tests keep a captionless checkbox hidden. setText gives all eight
            ' checkboxes a non-empty caption, so once it has run, each tested condition holds and
            ' all four checkboxes of the group appear.
            If checkbox11.Text <> "" Then
                checkbox11.Visible = True
            End If

            If checkbox12.Text <> "" Then
                checkbox12.Visible = True
            End If

            If checkbox12.Text <> "" Then
                checkbox13.Visible = True
            End If

            If checkbox14.Text <> "" Then
                checkbox14.Visible = True
            End If

        ElseIf i = 2 Then
            Me.label21.Visible = False
            Me.label22.Visible = False
            Me.label23.Visible = False
            Me.label24.Visible = False

            If checkbox21.Text <> "" Then
                checkbox21.Visible = True
            End If

            If checkbox22.Text <> "" Then
                checkbox22.Visible = True
            End If

            If checkbox23.Text <> "" Then
                checkbox23.Visible = True
            End If

            If checkbox24.Text <> "" Then
                checkbox24.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the checkbox into slot 20 as 1 or 0. It also fires for the programmatic ticks in
    ''' setAnswers, which writes back the value just read.
    ''' </summary>
    Private Sub checkbox11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkbox11.CheckedChanged
        If checkbox11.Checked Then
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(20, 1)
        Else
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(20, 0)
        End If
    End Sub

    ''' <summary>
    ''' Slot 21, using the same 1 or 0 scheme as checkbox11.
    ''' </summary>
    Private Sub checkbox12_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkbox12.CheckedChanged
        If checkbox12.Checked Then
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(21, 1)
        Else
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(21, 0)
        End If
    End Sub

    ''' <summary>
    ''' Slot 22, using the same 1 or 0 scheme.
    ''' </summary>
    Private Sub checkbox13_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkbox13.CheckedChanged
        If checkbox13.Checked Then
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(22, 1)
        Else
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(22, 0)
        End If
    End Sub

    ''' <summary>
    ''' Slot 23, the last sub-option of the bottom group.
    ''' </summary>
    Private Sub checkbox14_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkbox14.CheckedChanged
        If checkbox14.Checked Then
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(23, 1)
        Else
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(23, 0)
        End If
    End Sub

    ''' <summary>
    ''' Slot 24, the first sub-option of the middle group, which is tickable only while
    ''' radiobutton12 is selected.
    ''' </summary>
    Private Sub checkbox21_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkbox21.CheckedChanged
        If checkbox21.Checked Then
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(24, 1)
        Else
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(24, 0)
        End If
    End Sub


    ''' <summary>
    ''' Slot 25, using the same 1 or 0 scheme.
    ''' </summary>
    Private Sub checkbox22_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkbox22.CheckedChanged
        If checkbox22.Checked Then
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(25, 1)
        Else
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(25, 0)
        End If
    End Sub


    ''' <summary>
    ''' Slot 26, using the same 1 or 0 scheme.
    ''' </summary>
    Private Sub checkbox23_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkbox23.CheckedChanged
        If checkbox23.Checked Then
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(26, 1)
        Else
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(26, 0)
        End If
    End Sub


    ''' <summary>
    ''' Slot 27, the last sub-option slot on this page.
    ''' </summary>
    Private Sub checkbox24_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkbox24.CheckedChanged
        If checkbox24.Checked Then
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(27, 1)
        Else
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(27, 0)
        End If
    End Sub

End Class
