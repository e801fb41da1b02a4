''' <summary>
''' Builds a back-posture questionnaire page. Three radio buttons choose how long a strained posture
''' lasts, and two of them reveal tick lists of posture details. Every choice is read from and
''' written to the shared info object from SituationsAndInfoManager.getInstance().getInfo(), keyed
''' by AFS answer index. Index 1 holds the radio choice, index 4 picks one of two wordings, and
''' indices 28–36 hold the nine tick boxes. The constructor loads text, then stored answers, then
''' colour, then layout. Click and CheckedChanged handlers write changes back and swap labels for
''' check boxes through checkBoxesAndLablesVisible.
''' </summary>
Public Class BackPanelAFS
	Inherits ExpertTabPage
	
	'Klassvariabler
	Friend WithEvents checkbox22 As System.Windows.Forms.CheckBox
	''' <summary>
	''' Because these fields are WithEvents, their Handles clauses attach only when the constructor
	''' assigns new controls to them. From then on, any change to Checked, including one made by
	''' code, reaches the handlers.
	''' </summary>
	Friend WithEvents checkbox15 As System.Windows.Forms.CheckBox
	Friend WithEvents checkbox14 As System.Windows.Forms.CheckBox
	Friend WithEvents checkbox13 As System.Windows.Forms.CheckBox
	Friend WithEvents checkbox12 As System.Windows.Forms.CheckBox
	Friend WithEvents checkbox11 As System.Windows.Forms.CheckBox
	Friend WithEvents checkbox23 As System.Windows.Forms.CheckBox
	Friend WithEvents checkbox24 As System.Windows.Forms.CheckBox
	Friend WithEvents radiobutton11 As System.Windows.Forms.RadioButton
	Friend WithEvents radiobutton13 As System.Windows.Forms.RadioButton
	Friend WithEvents radiobutton12 As System.Windows.Forms.RadioButton
	Friend WithEvents checkbox21 As System.Windows.Forms.CheckBox
	''' <summary>
	''' Each label shares its location and size with the check box that has the same digits, so only
	''' one of the two is shown at a time. label31–label33 have no check box and are never hidden.
	''' </summary>
	Private label11 As System.Windows.Forms.Label
	Private label12 As System.Windows.Forms.Label
	Private label13 As System.Windows.Forms.Label
	Private label14 As System.Windows.Forms.Label
	Private label15 As System.Windows.Forms.Label
	Private label21 As System.Windows.Forms.Label
	Private label22 As System.Windows.Forms.Label
	Private label23 As System.Windows.Forms.Label
	Private label24 As System.Windows.Forms.Label
	Private label31 As System.Windows.Forms.Label
	Private label32 As System.Windows.Forms.Label
	Private label33 As System.Windows.Forms.Label
	''' <summary>
	''' Placing the three radio buttons in this one GroupBox makes them mutually exclusive, so
	''' checking one unchecks the others without extra code.
	''' </summary>
	Private panel1 As System.Windows.Forms.GroupBox
	Private tempsit As PhysicalSituation
	
	'Konstruktor
	Public Sub New(ByRef tempsit As PhysicalSituation)
		' addPictureBox puts the designer's picture on the page; clicking it opens help through
		' pictureBox_Click.
		MyBase.New()
		InitializeComponent()
		addPictureBox()
		addLinkLabel()

		' Sets the page's Text, the caption this page shows for itself.
		Me.Text = "Rygg"
		Me.tempsit = tempsit
		
		' The labels, check boxes and group box are created here by code rather than by
		' InitializeComponent, so they exist only after this point. setText and the other helpers
		' below must not run earlier.
		label11 = New System.Windows.Forms.Label()
		label12 = New System.Windows.Forms.Label()
		label13 = New System.Windows.Forms.Label()
		label14 = New System.Windows.Forms.Label()
		label15 = New System.Windows.Forms.Label()
		
		label21 = New System.Windows.Forms.Label()
		label22 = New System.Windows.Forms.Label()
		label23 = New System.Windows.Forms.Label()
		label24 = New System.Windows.Forms.Label()
		
		label31 = New System.Windows.Forms.Label()
		label32 = New System.Windows.Forms.Label()
		label33 = New System.Windows.Forms.Label()
				
		checkbox11 = New System.Windows.Forms.CheckBox()
		checkbox12 = New System.Windows.Forms.CheckBox()
		checkbox13 = New System.Windows.Forms.CheckBox()
		checkbox14 = New System.Windows.Forms.CheckBox()
		checkbox15 = New System.Windows.Forms.CheckBox()
		checkbox21 = New System.Windows.Forms.CheckBox()
		checkbox22 = New System.Windows.Forms.CheckBox()
		checkbox23 = New System.Windows.Forms.CheckBox()
		checkbox24 = New System.Windows.Forms.CheckBox()
		
		panel1 = New System.Windows.Forms.GroupBox()	
		radiobutton11 = New System.Windows.Forms.RadioButton()
		radiobutton12 = New System.Windows.Forms.RadioButton()
		radiobutton13 = New System.Windows.Forms.RadioButton()

		' Each radio button gets its own Font instance, while the labels and check boxes below all
		' share the single tempfont object.
		radiobutton11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		radiobutton12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		radiobutton13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		
		Dim tempfont As System.Drawing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		label11.Font = tempfont
		label12.Font = tempfont
		label13.Font = tempfont
		label14.Font = tempfont
		label15.Font = tempfont
		label21.Font = tempfont
		label22.Font = tempfont
		label23.Font = tempfont
		label24.Font = tempfont
		label31.Font = tempfont
		label32.Font = tempfont
		label33.Font = tempfont		
				
		checkbox11.Font = tempfont
		checkbox12.Font = tempfont
		checkbox13.Font = tempfont
		checkbox14.Font = tempfont
		checkbox15.Font = tempfont
		checkbox21.Font = tempfont
		checkbox22.Font = tempfont
		checkbox23.Font = tempfont
		checkbox24.Font = tempfont

		' The order matters. setText must fill the check box texts before any visibility decision,
		' because checkBoxesAndLablesVisible hides check boxes whose text is empty. setAnswers
		' then restores ticks and the radio choice.
		setText()
		setAnswers()
		updateColors()
		setSizesAndLocations()
		
		' The group box is added to the page and the controls to the group box only after sizes
		' and locations are set, so each control is placed already positioned.
		Controls.Add(panel1)
		panel1.Controls.Add(radiobutton11)
		panel1.Controls.Add(radiobutton12)
		panel1.Controls.Add(radiobutton13)
		panel1.Controls.Add(label11)
		panel1.Controls.Add(label12)
		panel1.Controls.Add(label13)
		panel1.Controls.Add(label14)
		panel1.Controls.Add(label15)
		panel1.Controls.Add(label21)
		panel1.Controls.Add(label22)
		panel1.Controls.Add(label23)
		panel1.Controls.Add(label24)
		panel1.Controls.Add(label31)
		panel1.Controls.Add(label32)
		panel1.Controls.Add(label33)
		panel1.Controls.Add(checkbox11)
		panel1.Controls.Add(checkbox12)
		panel1.Controls.Add(checkbox13)
		panel1.Controls.Add(checkbox14)
		panel1.Controls.Add(checkbox15)
		panel1.Controls.Add(checkbox21)
		panel1.Controls.Add(checkbox22)
		panel1.Controls.Add(checkbox23)
		panel1.Controls.Add(checkbox24)
	End Sub

	Public Overrides Sub setText()
		Dim tempAnswer As Integer
		Dim answer As Integer
		' Stored answer 4 selects the wording variant. Zero gives the shorter lists, and any other
		' value gives the longer lists with a fifth item and three alternatives under the first
		' radio button.
		tempAnswer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(4)
		
		panel1.Text = "Vilket alternativ stämmer bäst in på arbetsställningen?"
		radiobutton13.Text = "Något av nedanstående förekommer under en väsentlig tid:"
		radiobutton12.Text = "Något av nedanstående förekommer periodvis under arbetsskiftet:"
		radiobutton11.Text = "Nedanstående gäller för en väsentlig del av arbetsskiftet:"
		
		' With answer 4 equal to 0, label15 gets empty text. checkbox15 copies that empty text and
		' is therefore never shown, leaving four tick boxes in the first list.
		If tempAnswer = 0 Then
			label11.Text = "-framåt/bakåtböjd utan rörelsefrihet"
			label12.Text = "-vriden utan rörelsefrihet"
			label13.Text = "-samtidigt framåt/bakåtböjd och vriden"
			label14.Text = "-kraftigt inskränkt rörelsefrihet"
			label15.Text = ""
			
			label21.Text = "-framåt/bakåtböjd utan rörelsefrihet"
			label22.Text = "-vriden utan rörelsefrihet"
			label23.Text = "-samtidigt framåt/bakåtböjd och vriden"
			label24.Text = "-kraftigt inskränkt rörelsefrihet"
			
			label31.Text = "-upprätt ställning med möjlighet till fria rörelser"
			label32.Text = "-möjlighet att växla till sittande"
			label33.Text = ""
		Else
			label11.Text = "-framåt/bakåtböjd utan rörelsefrihet"
			label12.Text = "-vriden utan rörelsefrihet"
			label13.Text = "-samtidigt framåt/bakåtböjd och vriden"
			label14.Text = "-kraftigt inskränkt rörelsefrihet"
			label15.Text = "-stöd för ryggen saknas"
			
			label21.Text = "-framåt/bakåtböjd utan rörelsefrihet"
			label22.Text = "-vriden utan rörelsefrihet"
			label23.Text = "-samtidigt framåt/bakåtböjd och vriden"
			label24.Text = "-kraftigt inskränkt rörelsefrihet"
			
			label31.Text = "-möjligheter till fria rörelser"
			label32.Text = "-väl utformat ryggstöd"
			label33.Text = "-möjlighet att växla till stående"
		End If

		' The check boxes copy their label's text so that swapping a label for its check box keeps
		' the same wording in the same place.
		checkbox11.Text = label11.Text
		checkbox12.Text = label12.Text
		checkbox13.Text = label13.Text
		checkbox14.Text = label14.Text
		checkbox15.Text = label15.Text
		checkbox21.Text = label21.Text
		checkbox22.Text = label22.Text
		checkbox23.Text = label23.Text
		checkbox24.Text = label24.Text
		
		'Kolla vad som är ifyllt i fönstret i informationsklassen
		answer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(1)
		' Setting Checked from code does not raise Click, so restoring the choice here neither
		' saves it again nor marks question 1 answered. A stored value outside 0–2 leaves every
		' radio button unchecked and the visibility untouched.
		If answer = 0 Then
			radiobutton11.Checked = True
			Me.checkBoxesAndLablesVisible(3)

		ElseIf answer = 1 Then
			radiobutton12.Checked = True
			Me.checkBoxesAndLablesVisible(2)
		
		ElseIf answer = 2 Then
			radiobutton13.Checked = True
			Me.checkBoxesAndLablesVisible(1)
		End If
	End Sub
	
	Private Sub setSizesAndLocations()
		' Group box 485×380 at (5, 25). Every child coordinate below is relative to the group box,
		' not the page.
		Me.panel1.Location = New System.Drawing.Point(5, 25)
		Me.panel1.Size = New System.Drawing.Size(485, 380)
		
		' radiobutton11 sits at the top (y 20) with label31–label33 just beneath it (y 50–90). Its
		' own-numbered label11–label15 sit lower, under radiobutton13.
		Me.radiobutton11.Location = New System.Drawing.Point(10, 20)
		Me.radiobutton11.Size = New System.Drawing.Size(465, 30)
		Me.label11.Location = New System.Drawing.Point(40, 270)
		Me.label11.Size = New System.Drawing.Size(440, 20)
		Me.label12.Location = New System.Drawing.Point(40, 290)
		Me.label12.Size = New System.Drawing.Size(440, 20)
		Me.label13.Location = New System.Drawing.Point(40, 310)
		Me.label13.Size = New System.Drawing.Size(440, 20)
		Me.label14.Location = New System.Drawing.Point(40, 330)
		Me.label14.Size = New System.Drawing.Size(440, 20)
		Me.label15.Location = New System.Drawing.Point(40, 350)
		Me.label15.Size = New System.Drawing.Size(440, 20)
		Me.checkbox11.Location = New System.Drawing.Point(40, 270)
		Me.checkbox11.Size = New System.Drawing.Size(440, 20)
		Me.checkbox12.Location = New System.Drawing.Point(40, 290)
		Me.checkbox12.Size = New System.Drawing.Size(440, 20)
		Me.checkbox13.Location = New System.Drawing.Point(40, 310)
		Me.checkbox13.Size = New System.Drawing.Size(440, 20)
		Me.checkbox14.Location = New System.Drawing.Point(40, 330)
		Me.checkbox14.Size = New System.Drawing.Size(440, 20)
		Me.checkbox15.Location = New System.Drawing.Point(40, 350)
		Me.checkbox15.Size = New System.Drawing.Size(440, 20)
		
		' radiobutton12 at y 120 is followed by its rows at y 150–210, 20 pixels apart.
		Me.radiobutton12.Location = New System.Drawing.Point(10, 120)
		Me.radiobutton12.Size = New System.Drawing.Size(465, 30)
		Me.label21.Location = New System.Drawing.Point(40, 150)
		Me.label21.Size = New System.Drawing.Size(440, 20)
		Me.label22.Location = New System.Drawing.Point(40, 170)
		Me.label22.Size = New System.Drawing.Size(440, 20)
		Me.label23.Location = New System.Drawing.Point(40, 190)
		Me.label23.Size = New System.Drawing.Size(440, 20)
		Me.label24.Location = New System.Drawing.Point(40, 210)
		Me.label24.Size = New System.Drawing.Size(440, 20)
		Me.checkbox21.Location = New System.Drawing.Point(40, 150)
		Me.checkbox21.Size = New System.Drawing.Size(440, 20)
		Me.checkbox22.Location = New System.Drawing.Point(40, 170)
		Me.checkbox22.Size = New System.Drawing.Size(440, 20)
		Me.checkbox23.Location = New System.Drawing.Point(40, 190)
		Me.checkbox23.Size = New System.Drawing.Size(440, 20)
		Me.checkbox24.Location = New System.Drawing.Point(40, 210)
		Me.checkbox24.Size = New System.Drawing.Size(440, 20)
		
		' radiobutton13 at y 240 is followed by rows 11–15 at y 270–350. This is why selecting
		' radiobutton13 calls checkBoxesAndLablesVisible(1).
		Me.radiobutton13.Location = New System.Drawing.Point(10, 240)
		Me.radiobutton13.Size = New System.Drawing.Size(465, 30)
		Me.label31.Location = New System.Drawing.Point(40, 50)
		Me.label31.Size = New System.Drawing.Size(440, 20)
		Me.label32.Location = New System.Drawing.Point(40, 70)
		Me.label32.Size = New System.Drawing.Size(440, 20)
		Me.label33.Location = New System.Drawing.Point(40, 90)
		Me.label33.Size = New System.Drawing.Size(440, 20)
	End Sub
	
	'Svar kladdas in utan hänsyn till tidigare svarsalternativ, dvs enligt "sist ifyllda fönster"
	Private Sub setAnswers()
		'Kolla vad som är ifyllt i fönstret i informationsklassen
		Dim radioAnswer As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(1)
		' Indices 28–32 map to checkbox11–checkbox15 and 33–36 to checkbox21–checkbox24. A stored
		' 1 means ticked.
		Dim answer11 As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(28)
		Dim answer12 As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(29)
		Dim answer13 As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(30)
		Dim answer14 As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(31)
		Dim answer15 As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(32)
		Dim answer21 As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(33)
		Dim answer22 As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(34)
		Dim answer23 As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(35)
		Dim answer24 As Integer = SituationsAndInfoManager.getInstance().getInfo().getAfsAnswer(36)
		
		' Only the value 1 ticks a box, and nothing here unticks one; the new check boxes start
		' unchecked. Because the fields are WithEvents, each tick also fires its CheckedChanged
		' handler, which writes the same 1 back to the same index.
		If answer11 = 1 Then
			checkbox11.Checked = True
		End If
		If answer12 = 1 Then
			checkbox12.Checked = True
		End If
		If answer13 = 1 Then
			checkbox13.Checked = True
		End If
		If answer14 = 1 Then
			checkbox14.Checked = True
		End If
		If answer15 = 1 Then
			checkbox15.Checked = True
		End If
		If answer21 = 1 Then
			checkbox21.Checked = True
		End If
		If answer22 = 1 Then
			checkbox22.Checked = True
		End If
		If answer23 = 1 Then
			checkbox23.Checked = True
		End If
		If answer24 = 1 Then
			checkbox24.Checked = True
		End If

		' The radio choice is applied again after the ticks are loaded. This repeats the
		' visibility step from setText with the same stored index 1.
		If radioAnswer = 0 Then
			radiobutton11.Checked = True
			Me.checkBoxesAndLablesVisible(3)
		ElseIf radioAnswer = 1 Then
			radiobutton12.Checked = True
			Me.checkBoxesAndLablesVisible(2)
		ElseIf radioAnswer = 2 Then
			radiobutton13.Checked = True
			Me.checkBoxesAndLablesVisible(1)
		End If
	End Sub


	''' <summary>
	''' Handles Click rather than CheckedChanged, so only user clicks are saved and programmatic
	''' checks during loading are ignored. Choice 0 shows all labels and no check boxes.
	''' </summary>
	Private Sub radiobutton11_CheckedChanged(sender As Object, e As System.EventArgs) Handles radiobutton11.Click
		If radiobutton11.Checked Then
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(1, 0)
			Me.checkBoxesAndLablesVisible(3)
		End If
		' Question 1 is marked answered on every click, outside the Checked test, and then the
		' colour is refreshed from that mark.
		SituationsAndInfoManager.getInstance().getInfo().afsQuestionAnswered(1)
		Me.updateColors()
	End Sub

	Private Sub radiobutton12_CheckedChanged(sender As Object, e As System.EventArgs) Handles radiobutton12.Click
		If radiobutton12.Checked Then
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(1, 1)
			' Choice 1 turns rows 21–24 into check boxes under this button.
			Me.checkBoxesAndLablesVisible(2)
		End If
		SituationsAndInfoManager.getInstance().getInfo().afsQuestionAnswered(1)
		Me.updateColors()
	End Sub
	
	Private Sub radiobutton13_CheckedChanged(sender As Object, e As System.EventArgs) Handles radiobutton13.Click
		If radiobutton13.Checked Then
			' Choice 2 turns rows 11–15 into check boxes under this button.
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(1, 2)
			Me.checkBoxesAndLablesVisible(1)
		End If
		SituationsAndInfoManager.getInstance().getInfo().afsQuestionAnswered(1)
		Me.updateColors()
	End Sub

	Private Sub updateColors()
		' The title turns purple once question 1 is marked answered. No branch here sets another
		' colour, so the purple stays once set.
		If (SituationsAndInfoManager.getInstance().getInfo().isAfsQuestionAnswered(1)) Then
			panel1.ForeColor = System.Drawing.Color.Purple
		End If
	End Sub

	Private Sub pictureBox_Click(sender As Object, e As System.EventArgs) Handles pictureBox.Click
		' Each click creates and shows a new, separate help window.
		Dim form As New AFSHelp1()
		form.Show()
	End Sub


	''' <summary>
	''' Argument 1 swaps rows 11–15 for check boxes, 2 swaps rows 21–24, and any other value, such
	''' as the 3 used for radiobutton11, leaves only labels. The tick state of hidden check boxes is
	''' kept, as is their stored answer.
	''' </summary>
	Private Sub checkBoxesAndLablesVisible(i As Integer)
		' Every call first resets to all labels shown and all check boxes hidden. Only the chosen
		' group is then changed, so a previous group's check boxes never stay visible.
		Me.label11.Visible = True
		Me.label12.Visible = True
		Me.label13.Visible = True
		Me.label14.Visible = True
		Me.label15.Visible = True
		
		Me.label21.Visible = True
		Me.label22.Visible = True
		Me.label23.Visible = True
		Me.label24.Visible = True
		
		Me.checkbox11.Visible = False
		Me.checkbox12.Visible = False
		Me.checkbox13.Visible = False
		Me.checkbox14.Visible = False
		Me.checkbox15.Visible = False
		Me.checkbox21.Visible = False
		Me.checkbox22.Visible = False
		Me.checkbox23.Visible = False
		Me.checkbox24.Visible = False
		
		' For group 1 all five labels are hidden, but a check box appears only if its text is
		' non-empty. For example, in the shorter wording row 15 shows nothing at all.
		If i = 1 Then
			Me.label11.Visible = False
			Me.label12.Visible = False
			Me.label13.Visible = False
			Me.label14.Visible = False
			Me.label15.Visible = False
			
			If Not checkbox11.Text = "" Then
				Me.checkbox11.Visible = True
			End If
			If Not checkbox12.Text = "" Then
				Me.checkbox12.Visible = True
			End If
			If Not checkbox13.Text = "" Then
				Me.checkbox13.Visible = True
			End If
			If Not checkbox14.Text = "" Then
				Me.checkbox14.Visible = True
			End If
			If Not checkbox15.Text = "" Then
				Me.checkbox15.Visible = True
			End If
		
		ElseIf i = 2 Then
			' Group 2 has four rows, and in both wordings they all have text, so all four check
			' boxes normally appear.
			Me.label21.Visible = False
			Me.label22.Visible = False
			Me.label23.Visible = False
			Me.label24.Visible = False
			
			If Not checkbox21.Text = "" Then
				Me.checkbox21.Visible = True
			End If
			If Not checkbox22.Text = "" Then
				Me.checkbox22.Visible = True
			End If
			If Not checkbox23.Text = "" Then
				Me.checkbox23.Visible = True
			End If
			If Not checkbox24.Text = "" Then
				Me.checkbox24.Visible = True
			End If
		End If
		
	End Sub
	
	'Checkboxes
	Private Sub checkbox11_CheckedChanged(sender As Object, e As System.EventArgs) Handles checkbox11.CheckedChanged
		' Runs for both user ticks and the ticks set by setAnswers. Each state is saved at once as
		' 1 or 0 to answer index 28, with no answered mark or colour change.
		If Me.checkbox11.Checked Then
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(28, 1)
		Else
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(28, 0)
		End If
	End Sub

	Private Sub checkbox12_CheckedChanged(sender As Object, e As System.EventArgs) Handles checkbox12.CheckedChanged
		' Same pattern as checkbox11, saving to index 29.
		If Me.checkbox12.Checked Then
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(29, 1)
		Else
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(29, 0)
		End If
	End Sub
	
	Private Sub checkbox13_CheckedChanged(sender As Object, e As System.EventArgs) Handles checkbox13.CheckedChanged
		' Same pattern, saving to index 30.
		If Me.checkbox13.Checked Then
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(30, 1)
		Else
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(30, 0)
		End If
	End Sub
	
	Private Sub checkbox14_CheckedChanged(sender As Object, e As System.EventArgs) Handles checkbox14.CheckedChanged
		' Same pattern, saving to index 31.
		If Me.checkbox14.Checked Then
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(31, 1)
		Else
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(31, 0)
		End If
	End Sub
	
	Private Sub checkbox15_CheckedChanged(sender As Object, e As System.EventArgs) Handles checkbox15.CheckedChanged
		' Same pattern, saving to index 32. This box is reachable only in the longer wording,
		' where label15 has text.
		If Me.checkbox15.Checked Then
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(32, 1)
		Else
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(32, 0)
		End If
	End Sub

	Private Sub checkbox21_CheckedChanged(sender As Object, e As System.EventArgs) Handles checkbox21.CheckedChanged
		' Same pattern, saving to index 33, the first box under radiobutton12.
		If Me.checkbox21.Checked Then
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(33, 1)
		Else
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(33, 0)
		End If
	End Sub
	
	Private Sub checkbox22_CheckedChanged(sender As Object, e As System.EventArgs) Handles checkbox22.CheckedChanged
		' Same pattern, saving to index 34.
		If Me.checkbox22.Checked Then
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(34, 1)
		Else
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(34, 0)
		End If
	End Sub
	
	Private Sub checkbox23_CheckedChanged(sender As Object, e As System.EventArgs) Handles checkbox23.CheckedChanged
		' Same pattern, saving to index 35.
		If Me.checkbox23.Checked Then
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(35, 1)
		Else
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(35, 0)
		End If
	End Sub
	
	Private Sub checkbox24_CheckedChanged(sender As Object, e As System.EventArgs) Handles checkbox24.CheckedChanged
		' Same pattern, saving to index 36, the last of the nine tick answers.
		If Me.checkbox24.Checked Then
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(36, 1)
		Else
			SituationsAndInfoManager.getInstance().getInfo().setAfsAnswer(36, 0)
		End If
	End Sub
	
End Class
