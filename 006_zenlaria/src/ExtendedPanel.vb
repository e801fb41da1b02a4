' Builds a two-tab questionnaire control in code and keeps it in step with stored answers to eight
' multiple-choice questions. The constructor creates every tab page, panel, label and radio button
' and lays them out with fixed pixel sizes. It then calls setText to fill the captions and
' setAnswers to check the button matching each stored answer. Questions on the first tab are read
' from the expert data of the situation current in SituationManager, and are written, when a
' button is checked, to the expert data of the situation given to the constructor. Questions on
' the second tab are read from and written to the info object of SituationsAndInfoManager.
Imports System.Windows.Forms

''' <summary>
''' Each tab page holds four stacked panels, and each panel is one question: a caption label on top
''' and a row of radio buttons underneath.
''' </summary>
Public Class ExtendedPanel
	Inherits TabControl
	Friend WithEvents panel2 As Panel
	''' <summary>
	''' Field names follow the pattern radiobuttonQA: the button lives in panel Q and stands for
	''' stored answer value A minus one, so radiobutton23 is value 1 of the second question.
	''' </summary>
	Friend WithEvents radiobutton82 As RadioButton
	Friend WithEvents radiobutton21 As RadioButton
	Friend WithEvents radiobutton22 As RadioButton
	Friend WithEvents radiobutton23 As RadioButton
	Friend WithEvents radiobutton81 As RadioButton
	Friend WithEvents radiobutton14 As RadioButton
	Friend WithEvents radiobutton63 As RadioButton
	Friend WithEvents radiobutton73 As RadioButton
	Friend WithEvents radiobutton72 As RadioButton
	Friend WithEvents radiobutton83 As RadioButton
	Friend WithEvents radiobutton84 As RadioButton
	Friend WithEvents radiobutton71 As RadioButton
	Friend WithEvents radiobutton62 As RadioButton
	Friend WithEvents radiobutton61 As RadioButton
	Friend WithEvents radiobutton52 As RadioButton
	Friend WithEvents label8 As Label
	Friend WithEvents radiobutton51 As RadioButton
	Friend WithEvents radiobutton42 As RadioButton
	Friend WithEvents panel1 As Panel
	Friend WithEvents radiobutton11 As RadioButton
	Friend WithEvents radiobutton41 As RadioButton
	Friend WithEvents radiobutton12 As RadioButton
	Friend WithEvents radiobutton13 As RadioButton
	Friend WithEvents panel8 As Panel
	Friend WithEvents panel7 As Panel
	Friend WithEvents panel3 As Panel
	Friend WithEvents radiobutton31 As RadioButton
	Friend WithEvents panel6 As Panel
	Friend WithEvents radiobutton32 As RadioButton
	Friend WithEvents radiobutton33 As RadioButton
	Friend WithEvents panel5 As Panel
	Friend WithEvents label1 As Label
	Friend WithEvents panel4 As Panel
	Friend WithEvents label2 As Label
	Friend WithEvents label3 As Label
	Friend WithEvents label4 As Label
	Friend WithEvents label5 As Label
	Friend WithEvents label6 As Label
	Friend WithEvents radiobutton53 As RadioButton
	Friend WithEvents label7 As Label
	''' <summary>
	''' Situation whose expert data receives the first-tab answers from the click handlers;
	''' setAnswers does not read through this field but looks the situation up in SituationManager.
	''' </summary>
	Private tempsit As PhysicalSituation
	''' <summary>
	''' The first tab page holds panels 1 to 4, and the second holds panels 5 to 8.
	''' </summary>
	Private tabpage1 As TabPage
	Private tabpage2 As TabPage
	''' <summary>
	''' The tempsit field is assigned first because every first-tab handler dereferences it, and
	''' setAnswers at the end of this constructor fires those handlers.
	''' </summary>
	Sub New(ByVal tempsit As PhysicalSituation)
		Me.tempsit = tempsit
		' A width of 300 pixels fits the 290-pixel panels, and a height of 230 leaves room for the
		' tab strip above the four 50-pixel panels, which take 200.
		Me.Size = New Size(300, 230)
		tabpage1 = New TabPage
		tabpage2 = New TabPage
		' Pages are added in this order, so tabpage1 is the first tab shown.
		Me.Controls.Add(tabpage1)
		Me.Controls.Add(tabpage2)
		panel1 = New Panel
		panel2 = New Panel
		panel3 = New Panel
		panel4 = New Panel
		panel5 = New Panel
		panel6 = New Panel
		panel7 = New Panel
		panel8 = New Panel
		' Panels become children of the pages, so switching tabs hides one group of four questions
		' and shows the other.
		tabpage1.Controls.Add(panel1)
		tabpage1.Controls.Add(panel2)
		tabpage1.Controls.Add(panel3)
		tabpage1.Controls.Add(panel4)
		tabpage2.Controls.Add(panel5)
		tabpage2.Controls.Add(panel6)
		tabpage2.Controls.Add(panel7)
		tabpage2.Controls.Add(panel8)

		' Assigning a new instance to a WithEvents field attaches the Handles methods below to it,
		' so each button is wired as soon as it is created here.
		radiobutton11 = New RadioButton
		radiobutton12 = New RadioButton
		radiobutton13 = New RadioButton
		radiobutton14 = New RadioButton
		radiobutton21 = New RadioButton
		radiobutton22 = New RadioButton
		radiobutton23 = New RadioButton
		radiobutton31 = New RadioButton
		radiobutton32 = New RadioButton
		radiobutton33 = New RadioButton
		radiobutton41 = New RadioButton
		radiobutton42 = New RadioButton
		radiobutton51 = New RadioButton
		radiobutton52 = New RadioButton
		radiobutton53 = New RadioButton
		radiobutton61 = New RadioButton
		radiobutton62 = New RadioButton
		radiobutton63 = New RadioButton
		radiobutton71 = New RadioButton
		radiobutton72 = New RadioButton
		radiobutton73 = New RadioButton
		radiobutton81 = New RadioButton
		radiobutton82 = New RadioButton
		radiobutton83 = New RadioButton
		radiobutton84 = New RadioButton

		' WinForms groups radio buttons by parent container, so placing each question's buttons in
		' its own panel is what makes checking one button clear the others in that question only.
		panel1.Controls.Add(radiobutton11)
		panel1.Controls.Add(radiobutton12)
		panel1.Controls.Add(radiobutton13)
		panel1.Controls.Add(radiobutton14)
		panel2.Controls.Add(radiobutton21)
		panel2.Controls.Add(radiobutton22)
		panel2.Controls.Add(radiobutton23)
		panel3.Controls.Add(radiobutton31)
		panel3.Controls.Add(radiobutton32)
		panel3.Controls.Add(radiobutton33)
		panel4.Controls.Add(radiobutton41)
		panel4.Controls.Add(radiobutton42)
		panel5.Controls.Add(radiobutton51)
		panel5.Controls.Add(radiobutton52)
		panel5.Controls.Add(radiobutton53)
		panel6.Controls.Add(radiobutton61)
		panel6.Controls.Add(radiobutton62)
		panel6.Controls.Add(radiobutton63)
		panel7.Controls.Add(radiobutton71)
		panel7.Controls.Add(radiobutton72)
		panel7.Controls.Add(radiobutton73)
		panel8.Controls.Add(radiobutton81)
		panel8.Controls.Add(radiobutton82)
		panel8.Controls.Add(radiobutton83)
		panel8.Controls.Add(radiobutton84)

		label1 = New Label
		label2 = New Label
		label3 = New Label
		label4 = New Label
		label5 = New Label
		label6 = New Label
		label7 = New Label
		label8 = New Label

		' Captions use 8-point bold and answers 8-point regular Microsoft Sans Serif, and each
		' control gets its own Font instance.
		label1.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold, GraphicsUnit.Point, 0)
		label2.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold, GraphicsUnit.Point, 0)
		label3.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold, GraphicsUnit.Point, 0)
		label4.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold, GraphicsUnit.Point, 0)
		label5.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold, GraphicsUnit.Point, 0)
		label6.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold, GraphicsUnit.Point, 0)
		label7.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold, GraphicsUnit.Point, 0)
		label8.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold, GraphicsUnit.Point, 0)


		radiobutton11.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton12.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton13.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton14.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton21.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton22.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton23.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton31.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton32.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton33.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton41.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton42.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton51.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton52.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton53.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton61.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton62.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton63.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton71.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton72.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton73.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton81.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton82.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton83.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
		radiobutton84.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular, GraphicsUnit.Point, 0)

		' Each label is added to the same panel as its question's buttons.
		panel1.Controls.Add(label1)
		panel2.Controls.Add(label2)
		panel3.Controls.Add(label3)
		panel4.Controls.Add(label4)
		panel5.Controls.Add(label5)
		panel6.Controls.Add(label6)
		panel7.Controls.Add(label7)
		panel8.Controls.Add(label8)

		' All eight panels are 290 by 50, which is exactly the 24-pixel label plus the 26-pixel
		' button row that starts at y 24.
		panel1.Size = New Size(290, 50)
		panel2.Size = New Size(290, 50)
		panel3.Size = New Size(290, 50)
		panel4.Size = New Size(290, 50)
		panel5.Size = New Size(290, 50)
		panel6.Size = New Size(290, 50)
		panel7.Size = New Size(290, 50)
		panel8.Size = New Size(290, 50)


		' Panels are stacked 50 pixels apart, the same step as their height, so they touch without
		' overlapping; panels 5 to 8 repeat the same offsets on the second page.
		panel1.Location = New Point(0, 0)
		panel2.Location = New Point(0, 50)
		panel3.Location = New Point(0, 100)
		panel4.Location = New Point(0, 150)

		panel5.Location = New Point(0, 0)
		panel6.Location = New Point(0, 50)
		panel7.Location = New Point(0, 100)
		panel8.Location = New Point(0, 150)


		' Buttons sit in 75-pixel columns at x 0, 75, 150 and 225, below the label, and a question
		' with three answers leaves the fourth column empty.
		radiobutton11.Location = New Point(0, 24)
		radiobutton12.Location = New Point(75, 24)
		radiobutton13.Location = New Point(150, 24)
		radiobutton14.Location = New Point(225, 24)
		radiobutton21.Location = New Point(0, 24)
		radiobutton22.Location = New Point(75, 24)
		radiobutton23.Location = New Point(150, 24)
		radiobutton31.Location = New Point(0, 24)
		radiobutton32.Location = New Point(75, 24)
		radiobutton33.Location = New Point(150, 24)
		radiobutton41.Location = New Point(0, 24)
		' The fourth question has two answers, so its buttons take two 150-pixel halves at x 0 and
		' 150.
		radiobutton42.Location = New Point(150, 24)
		radiobutton51.Location = New Point(0, 24)
		radiobutton52.Location = New Point(75, 24)
		radiobutton53.Location = New Point(150, 24)
		radiobutton61.Location = New Point(0, 24)
		radiobutton62.Location = New Point(75, 24)
		radiobutton63.Location = New Point(150, 24)
		radiobutton71.Location = New Point(0, 24)
		radiobutton72.Location = New Point(75, 24)
		radiobutton73.Location = New Point(150, 24)
		radiobutton81.Location = New Point(0, 24)
		radiobutton82.Location = New Point(75, 24)
		radiobutton83.Location = New Point(150, 24)
		radiobutton84.Location = New Point(225, 24)

		' Standard buttons are 75 by 26, one column wide and tall enough to fill the panel below
		' the 24-pixel label.
		radiobutton11.Size = New Size(75, 26)
		radiobutton12.Size = New Size(75, 26)
		radiobutton13.Size = New Size(75, 26)
		radiobutton14.Size = New Size(75, 26)
		radiobutton21.Size = New Size(75, 26)
		radiobutton22.Size = New Size(75, 26)
		radiobutton23.Size = New Size(75, 26)
		radiobutton31.Size = New Size(75, 26)
		radiobutton32.Size = New Size(75, 26)
		radiobutton33.Size = New Size(75, 26)
		' Double width matches the 150-pixel spacing of radiobutton41 and radiobutton42.
		radiobutton41.Size = New Size(150, 26)
		radiobutton42.Size = New Size(150, 26)
		radiobutton51.Size = New Size(75, 26)
		radiobutton52.Size = New Size(75, 26)
		radiobutton53.Size = New Size(75, 26)
		radiobutton61.Size = New Size(75, 26)
		radiobutton62.Size = New Size(75, 26)
		radiobutton63.Size = New Size(75, 26)
		radiobutton71.Size = New Size(75, 26)
		radiobutton72.Size = New Size(75, 26)
		radiobutton73.Size = New Size(75, 26)
		radiobutton81.Size = New Size(75, 26)
		radiobutton82.Size = New Size(75, 26)
		radiobutton83.Size = New Size(75, 26)
		radiobutton84.Size = New Size(75, 26)

		' Every label starts at the top-left of its panel and spans the panel's full 290-pixel
		' width.
		label1.Location = New Point(0, 0)
		label2.Location = New Point(0, 0)
		label3.Location = New Point(0, 0)
		label4.Location = New Point(0, 0)
		label5.Location = New Point(0, 0)
		label6.Location = New Point(0, 0)
		label7.Location = New Point(0, 0)
		label8.Location = New Point(0, 0)

		label1.Size = New Size(290, 24)
		label2.Size = New Size(290, 24)
		label3.Size = New Size(290, 24)
		label4.Size = New Size(290, 24)
		label5.Size = New Size(290, 24)
		label6.Size = New Size(290, 24)
		label7.Size = New Size(290, 24)
		label8.Size = New Size(290, 24)

		' Captions are filled only after every control exists, since setText dereferences all of
		' them.
		Me.setText()

		' Runs last, after the controls are wired: checking a button here raises CheckedChanged,
		' so each handler writes the value just read straight back into storage.
		setAnswers()

	End Sub


#Region " Language String setting "
	''' <summary>
	''' Public, so it can be called again after construction; it only sets Text and leaves checked
	''' states untouched.
	''' </summary>
	Public Sub setText()
		' Tab titles and the eight question captions come from properties of Text_, one property
		' per control.
		tabpage1.Text = Text_.extendedPanelSituationTab
		tabpage2.Text = Text_.extendedPanelGeneralTab

		label1.Text = Text_.extendedQ1
		label2.Text = Text_.extendedQ2
		label3.Text = Text_.extendedQ3
		label4.Text = Text_.extendedQ4
		label5.Text = Text_.extendedQ5
		label6.Text = Text_.extendedQ6
		label7.Text = Text_.extendedQ7
		label8.Text = Text_.extendedQ8

		' Answer captions follow the same QA numbering as the button names, so extendedA23 goes to
		' radiobutton23.
		radiobutton11.Text = Text_.extendedA11
		radiobutton12.Text = Text_.extendedA12
		radiobutton13.Text = Text_.extendedA13
		radiobutton14.Text = Text_.extendedA14
		radiobutton21.Text = Text_.extendedA21
		radiobutton22.Text = Text_.extendedA22
		radiobutton23.Text = Text_.extendedA23
		radiobutton31.Text = Text_.extendedA31
		radiobutton32.Text = Text_.extendedA32
		radiobutton33.Text = Text_.extendedA33
		radiobutton41.Text = Text_.extendedA41
		radiobutton42.Text = Text_.extendedA42
		radiobutton51.Text = Text_.extendedA51
		radiobutton52.Text = Text_.extendedA52
		radiobutton53.Text = Text_.extendedA53
		radiobutton61.Text = Text_.extendedA61
		radiobutton62.Text = Text_.extendedA62
		radiobutton63.Text = Text_.extendedA63
		radiobutton71.Text = Text_.extendedA71
		radiobutton72.Text = Text_.extendedA72
		radiobutton73.Text = Text_.extendedA73
		radiobutton81.Text = Text_.extendedA81
		radiobutton82.Text = Text_.extendedA82
		radiobutton83.Text = Text_.extendedA83
		radiobutton84.Text = Text_.extendedA84
	End Sub
#End Region


#Region " Set Answers "
	''' <summary>
	''' Reads the eight stored answers and checks the matching button in each question. A value with
	''' no matching button, such as 3 for the second question or -1 for any question, leaves that
	''' question with no button checked, and no handler runs, so the stored value stays as it was.
	''' </summary>
	Private Sub setAnswers()
		' The locals tempq1 to tempq8 hold the stored answers of questions 1 to 8.
		Dim tempq1, tempq2, tempq3, tempq4, tempq5, tempq6, tempq7, tempq8 As Integer

		' The first four answers come from indexes 0 to 3 of the expert data of the current
		' situation; CType raises InvalidCastException if that object is not a PhysicalSituation.
		tempq1 = CType(SituationManager.getInstance.getSituation, PhysicalSituation).getExpertData().getExtendedAnswer(0)
		tempq2 = CType(SituationManager.getInstance.getSituation, PhysicalSituation).getExpertData().getExtendedAnswer(1)
		tempq3 = CType(SituationManager.getInstance.getSituation, PhysicalSituation).getExpertData().getExtendedAnswer(2)
		tempq4 = CType(SituationManager.getInstance.getSituation, PhysicalSituation).getExpertData().getExtendedAnswer(3)
		' Questions 5 to 8 use indexes 0 to 3 of a separate store, the info object, so on this tab
		' the storage index is the question number minus five.
		tempq5 = SituationsAndInfoManager.getInstance.getInfo.getExtendedAnswer(0)
		tempq6 = SituationsAndInfoManager.getInstance.getInfo.getExtendedAnswer(1)
		tempq7 = SituationsAndInfoManager.getInstance.getInfo.getExtendedAnswer(2)
		tempq8 = SituationsAndInfoManager.getInstance.getInfo.getExtendedAnswer(3)


		' Value 0 selects the first button of a question, value 1 the second, and so on; with
		' tempq1 = 2, only radiobutton13 is checked.
		If tempq1 = 0 Then radiobutton11.Checked = True
		If tempq1 = 1 Then radiobutton12.Checked = True
		If tempq1 = 2 Then radiobutton13.Checked = True
		If tempq1 = 3 Then radiobutton14.Checked = True

		If tempq2 = 0 Then radiobutton21.Checked = True
		If tempq2 = 1 Then radiobutton22.Checked = True
		If tempq2 = 2 Then radiobutton23.Checked = True

		If tempq3 = 0 Then radiobutton31.Checked = True
		If tempq3 = 1 Then radiobutton32.Checked = True
		If tempq3 = 2 Then radiobutton33.Checked = True

		' Question 4 accepts only 0 and 1, matching its two buttons.
		If tempq4 = 0 Then radiobutton41.Checked = True
		If tempq4 = 1 Then radiobutton42.Checked = True


		' Second-tab questions 5 to 7 each map values 0 to 2 onto their three buttons.
		If tempq5 = 0 Then radiobutton51.Checked = True
		If tempq5 = 1 Then radiobutton52.Checked = True
		If tempq5 = 2 Then radiobutton53.Checked = True

		If tempq6 = 0 Then radiobutton61.Checked = True
		If tempq6 = 1 Then radiobutton62.Checked = True
		If tempq6 = 2 Then radiobutton63.Checked = True

		If tempq7 = 0 Then radiobutton71.Checked = True
		If tempq7 = 1 Then radiobutton72.Checked = True
		If tempq7 = 2 Then radiobutton73.Checked = True

		' Question 8 is the only second-tab question with a fourth answer, value 3.
		If tempq8 = 0 Then radiobutton81.Checked = True
		If tempq8 = 1 Then radiobutton82.Checked = True
		If tempq8 = 2 Then radiobutton83.Checked = True
		If tempq8 = 3 Then radiobutton84.Checked = True
	End Sub
#End Region


#Region " Answer Changed "
	''' <summary>
	''' Each handler stores the fixed answer value of its button. CheckedChanged fires both when a
	''' button becomes checked and when it loses the check, so the Checked test keeps the button
	''' being cleared from writing its value over the new one.
	''' </summary>
	Private Sub RadioButton11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton11.CheckedChanged
		' First-tab answers go to storage indexes 0 to 3, the question number minus one, so here
		' question 1 gets value 0.
		If radiobutton11.Checked = True Then tempsit.getExpertData().setExtendedAnswer(0, 0)
	End Sub

	Private Sub RadioButton12_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton12.CheckedChanged
		If radiobutton12.Checked = True Then tempsit.getExpertData().setExtendedAnswer(0, 1)
	End Sub

	Private Sub RadioButton13_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton13.CheckedChanged
		If radiobutton13.Checked = True Then tempsit.getExpertData().setExtendedAnswer(0, 2)
	End Sub

	Private Sub RadioButton14_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton14.CheckedChanged
		If radiobutton14.Checked = True Then tempsit.getExpertData().setExtendedAnswer(0, 3)
	End Sub

	''' <summary>
	''' Question 2 writes values 0 to 2 at index 1, matching the three values setAnswers maps back
	''' to its buttons.
	''' </summary>
	Private Sub RadioButton21_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton21.CheckedChanged
		If radiobutton21.Checked = True Then tempsit.getExpertData().setExtendedAnswer(1, 0)
	End Sub

	Private Sub RadioButton22_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton22.CheckedChanged
		If radiobutton22.Checked = True Then tempsit.getExpertData().setExtendedAnswer(1, 1)
	End Sub

	Private Sub RadioButton23_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton23.CheckedChanged
		If radiobutton23.Checked = True Then tempsit.getExpertData().setExtendedAnswer(1, 2)
	End Sub

	Private Sub RadioButton31_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton31.CheckedChanged
		If radiobutton31.Checked = True Then tempsit.getExpertData().setExtendedAnswer(2, 0)
	End Sub

	Private Sub RadioButton32_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton32.CheckedChanged
		If radiobutton32.Checked = True Then tempsit.getExpertData().setExtendedAnswer(2, 1)
	End Sub

	Private Sub RadioButton33_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton33.CheckedChanged
		If radiobutton33.Checked = True Then tempsit.getExpertData().setExtendedAnswer(2, 2)
	End Sub

	''' <summary>
	''' Question 4 stores only 0 or 1, the two values setAnswers can map back to a button.
	''' </summary>
	Private Sub RadioButton41_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton41.CheckedChanged
		If radiobutton41.Checked = True Then tempsit.getExpertData().setExtendedAnswer(3, 0)
	End Sub

	Private Sub RadioButton42_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton42.CheckedChanged
		If radiobutton42.Checked = True Then tempsit.getExpertData().setExtendedAnswer(3, 1)
	End Sub

	''' <summary>
	''' Second-tab handlers write to the info object of SituationsAndInfoManager, looked up again on
	''' every change, so question 5 lands at index 0 there.
	''' </summary>
	Private Sub RadioButton51_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton51.CheckedChanged
		If radiobutton51.Checked = True Then SituationsAndInfoManager.getInstance.getInfo.setExtendedAnswer(0, 0)
	End Sub

	Private Sub RadioButton52_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton52.CheckedChanged
		If radiobutton52.Checked = True Then SituationsAndInfoManager.getInstance.getInfo.setExtendedAnswer(0, 1)
	End Sub

	Private Sub RadioButton53_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton53.CheckedChanged
		If radiobutton53.Checked = True Then SituationsAndInfoManager.getInstance.getInfo.setExtendedAnswer(0, 2)
	End Sub

	Private Sub RadioButton61_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton61.CheckedChanged
		If radiobutton61.Checked = True Then SituationsAndInfoManager.getInstance.getInfo.setExtendedAnswer(1, 0)
	End Sub

	Private Sub RadioButton62_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton62.CheckedChanged
		If radiobutton62.Checked = True Then SituationsAndInfoManager.getInstance.getInfo.setExtendedAnswer(1, 1)
	End Sub

	Private Sub RadioButton63_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton63.CheckedChanged
		If radiobutton63.Checked = True Then SituationsAndInfoManager.getInstance.getInfo.setExtendedAnswer(1, 2)
	End Sub

	Private Sub RadioButton71_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton71.CheckedChanged
		If radiobutton71.Checked = True Then SituationsAndInfoManager.getInstance.getInfo.setExtendedAnswer(2, 0)
	End Sub

	Private Sub RadioButton72_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton72.CheckedChanged
		If radiobutton72.Checked = True Then SituationsAndInfoManager.getInstance.getInfo.setExtendedAnswer(2, 1)
	End Sub

	Private Sub RadioButton73_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton73.CheckedChanged
		If radiobutton73.Checked = True Then SituationsAndInfoManager.getInstance.getInfo.setExtendedAnswer(2, 2)
	End Sub

	Private Sub RadioButton81_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton81.CheckedChanged
		If radiobutton81.Checked = True Then SituationsAndInfoManager.getInstance.getInfo.setExtendedAnswer(3, 0)
	End Sub

	Private Sub RadioButton82_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton82.CheckedChanged
		If radiobutton82.Checked = True Then SituationsAndInfoManager.getInstance.getInfo.setExtendedAnswer(3, 1)
	End Sub

	Private Sub RadioButton83_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton83.CheckedChanged
		If radiobutton83.Checked = True Then SituationsAndInfoManager.getInstance.getInfo.setExtendedAnswer(3, 2)
	End Sub

	''' <summary>
	''' The highest value written anywhere in this control is 3, and only questions 1 and 8 write
	''' it.
	''' </summary>
	Private Sub RadioButton84_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton84.CheckedChanged
		If radiobutton84.Checked = True Then SituationsAndInfoManager.getInstance.getInfo.setExtendedAnswer(3, 3)
	End Sub
#End Region


End Class
