' Presents eight yes/no questions as a tab page and keeps each answer in the expert data of the
' `PhysicalSituation` passed to the constructor. The questions use answer slots 14 to 21, with yes
' stored as 1 and no as 0. The constructor builds the controls, places them with
' `setSizesAndLocations`, loads stored answers and free-text notes with `setAnswers`, then colours
' answered questions with `updateColors`. From then on, each click handler writes its answer,
' marks the question answered, recolours the panels and, for the six questions that take a note,
' shows or hides that note's text box. `getIsOk` reports whether every shown note box has text.
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class MakingWorsePanel
	Inherits ExpertTabPage

#Region "Fields"		

#Region "Questions"
	''' <summary>
	''' Declared `WithEvents` because the `Handles` clauses below bind to their `Click` and
	''' `TextChanged` events. The digits are question number then choice: 1 is "Ja" and 2 is "Nej".
	''' Text boxes exist only for questions 1, 4, 5, 6, 7 and 8.
	''' </summary>
	Friend WithEvents radiobutton62 As System.Windows.Forms.RadioButton
	Friend WithEvents radiobutton21 As System.Windows.Forms.RadioButton
	Friend WithEvents radiobutton32 As System.Windows.Forms.RadioButton
	Friend WithEvents radiobutton22 As System.Windows.Forms.RadioButton
	Friend WithEvents radiobutton11 As System.Windows.Forms.RadioButton
	Friend WithEvents radiobutton12 As System.Windows.Forms.RadioButton
	Friend WithEvents radiobutton31 As System.Windows.Forms.RadioButton
	Friend WithEvents radiobutton71 As System.Windows.Forms.RadioButton
	Friend WithEvents radiobutton82 As System.Windows.Forms.RadioButton
	Friend WithEvents radiobutton61 As System.Windows.Forms.RadioButton
	Friend WithEvents radiobutton52 As System.Windows.Forms.RadioButton
	Friend WithEvents radiobutton51 As System.Windows.Forms.RadioButton
	Friend WithEvents textbox1 As System.Windows.Forms.TextBox
	Friend WithEvents textbox4 As System.Windows.Forms.TextBox
	Friend WithEvents radiobutton72 As System.Windows.Forms.RadioButton
	Friend WithEvents textbox5 As System.Windows.Forms.TextBox
	Friend WithEvents textbox6 As System.Windows.Forms.TextBox
	Friend WithEvents radiobutton42 As System.Windows.Forms.RadioButton
	Friend WithEvents textbox7 As System.Windows.Forms.TextBox
	Friend WithEvents radiobutton81 As System.Windows.Forms.RadioButton
	Friend WithEvents textbox8 As System.Windows.Forms.TextBox
	Friend WithEvents radiobutton41 As System.Windows.Forms.RadioButton
#End Region
	''' <summary>
	''' One "*obligatorisk" marker per note text box, numbered to match the text box and question it
	''' sits beside.
	''' </summary>
	Dim label1 As Label
	Dim label4 As Label
	Dim label5 As Label
	Dim label6 As Label
	Dim label7 As Label
	Dim label8 As Label
	
	''' <summary>
	''' One group box per question, in question order. Putting the two radio buttons of a question
	''' in their own container makes them exclusive of each other but independent of the other
	''' questions.
	''' </summary>
	Private panel1 As GroupBox
	Private panel2 As GroupBox
	Private panel3 As GroupBox
	Private panel4 As GroupBox
	Private panel5 As GroupBox
	Private panel6 As GroupBox
	Private panel7 As GroupBox
	Private panel8 As GroupBox
	
	''' <summary>
	''' Shared with the caller, so every answer and note set here goes into the caller's expert data
	''' and not into a copy.
	''' </summary>
	Private tempsit As PhysicalSituation
#End Region
		
#Region "Constructor"		
	''' <summary>
	''' `ByRef` has no effect on sharing here, since the field keeps a reference to the same object
	''' either way. The parameter shadows the field, which is why the assignment below needs `Me.`.
	''' </summary>
	Public Sub New(ByRef tempsit As PhysicalSituation)
		MyBase.New
		InitializeComponent
		Me.addLinkLabel
		MyBase.Text = "Förvärrande faktorer"
		' Must be assigned before `setAnswers` and `updateColors` run further down, because both
		' read through this field.
		Me.tempsit = tempsit
		Me.label1 = New Label
		Me.label4 = New Label
		Me.label5 = New Label
		Me.label6 = New Label
		Me.label7 = New Label
		Me.label8 = New Label
		' Labels and text boxes start hidden. `setAnswers` later shows those whose question
		' already holds a yes.
		Me.label1.Visible = false
		Me.label4.Visible = false
		Me.label5.Visible = false
		Me.label6.Visible = false
		Me.label7.Visible = False
		Me.label8.Visible = False
		Me.panel1 = New GroupBox
		Me.panel2 = New GroupBox
		Me.panel3 = New GroupBox
		Me.panel4 = New GroupBox
		Me.panel5 = New GroupBox
		Me.panel6 = New GroupBox
		Me.panel7 = New GroupBox
		Me.panel8 = New GroupBox
		' 
		' textbox1
		' 
		Me.textbox1 = New TextBox
		Me.textbox1.Visible = false
		' 
		' textbox4
		' 
		Me.textbox4 = New TextBox
		Me.textbox4.Visible = false
		' 
		' textbox5
		' 
		Me.textbox5 = New TextBox
		Me.textbox5.Visible = false
		' 
		' textbox6
		' 
		Me.textbox6 = New TextBox
		Me.textbox6.Visible = false
		' 
		' textbox7
		' 
		Me.textbox7 = New TextBox
		Me.textbox7.Visible = false
		' 
		' textbox8
		' 
		Me.textbox8 = New TextBox
		Me.textbox8.Visible = false
		' 
		' radiobutton11
		' 
		Me.radiobutton11 = New RadioButton
		' 
		' radiobutton12
		' 
		Me.radiobutton12 = New RadioButton
		' 
		' radiobutton21
		' 
		Me.radiobutton21 = New RadioButton
		' 
		' radiobutton22
		' 
		Me.radiobutton22 = New RadioButton
		' 
		' radiobutton31
		' 
		Me.radiobutton31 = New RadioButton
		' 
		' radiobutton32
		' 
		Me.radiobutton32 = New RadioButton
		' 
		' radiobutton41
		' 
		Me.radiobutton41 = New RadioButton
		' 
		' radiobutton42
		' 
		Me.radiobutton42 = New RadioButton
		' 
		' radiobutton51
		' 
		Me.radiobutton51 = New RadioButton
		' 
		' radiobutton52
		' 
		Me.radiobutton52 = New RadioButton
		' 
		' radiobutton61
		' 
		Me.radiobutton61 = New RadioButton
		' 
		' radiobutton62
		' 
		Me.radiobutton62 = New RadioButton
		' 
		' radiobutton71
		' 
		Me.radiobutton71 = New RadioButton
		' 
		' radiobutton72
		' 
		Me.radiobutton72 = New RadioButton
		' 
		' radiobutton81
		' 
		Me.radiobutton81 = New RadioButton
		' 
		' radiobutton82
		' 
		Me.radiobutton82 = New RadioButton
		' One font object is shared by every radio button and label, so they all render at 8.25 pt
		' regardless of the font inherited from the page.
		Dim systemFont As Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		
		radioButton11.Font = systemFont
		radioButton12.Font = systemFont
		radioButton21.Font = systemFont
		radioButton22.Font = systemFont
		radioButton31.Font = systemFont
		radioButton32.Font = systemFont
		radioButton41.Font = systemFont
		radioButton42.Font = systemFont
		radioButton51.Font = systemFont
		radioButton52.Font = systemFont
		radioButton61.Font = systemFont
		radioButton62.Font = systemFont
		radioButton71.Font = systemFont
		radioButton72.Font = systemFont
		radioButton81.Font = systemFont
		radioButton82.Font = systemFont
		Me.label1.Font = systemFont
		Me.label4.Font = systemFont
		Me.label5.Font = systemFont
		Me.label6.Font = systemFont
		Me.label7.Font = systemFont
		Me.label8.Font = systemFont
		' Each marker sits next to a note box, and `getIsOk` enforces it: a shown box that is left
		' empty fails validation.
		Dim obligatoryText As String = "*obligatorisk"
		Me.label1.Text = obligatoryText
		Me.label4.Text = obligatoryText
		Me.label5.Text = obligatoryText
		Me.label6.Text = obligatoryText
		Me.label7.Text = obligatoryText
		Me.label8.Text = obligatoryText
		' 
		' panel1
		' 
		Me.panel1.Text = "Förekommer hantering under knähöjd eller över axelhöjd?"
		' 
		' panel2
		' 
		Me.panel2.Text = "Är bördan svår att greppa?"
		' 
		' panel3
		' 
		Me.panel3.Text = "Kräver lyftet precision?"
		' 
		' panel4
		' 
		Me.panel4.Text = "Är golv/ underlag ojämnt, sluttande, halt eller stumt?"
		' 
		' panel5
		' 
		Me.panel5.Text = "Finns trösklar, nivåskillnader eller andra hinder? " 
		' 
		' panel6
		' 
		Me.panel6.Text = "Utförs arbetet under tidspress eller medför det negativ stress?"
		' 
		' panel7
		' 
		Me.panel7.Text = "Innebär arbetet ovanliga eller oväntade situationer?"
		' 
		' panel8
		' 
		Me.panel8.Text = "Förstärker kyla, värme, drag, buller, vibrationer o.dyl inverkan av riskfaktorer?"
		' 
		' radioButton11
		' 
		Me.radioButton11.Text = "Ja"
		' 
		' radioButton12
		' 
		Me.radioButton12.Text = "Nej"
		' 
		' radioButton21
		' 
		Me.radioButton21.Text = "Ja"
		' 
		' radioButton22
		' 
		Me.radioButton22.Text = "Nej"
		' 
		' radioButton31
		' 
		Me.radioButton31.Text = "Ja"
		' 
		' radioButton32
		' 
		Me.radioButton32.Text = "Nej"
		' 
		' radioButton41
		' 
		Me.radioButton41.Text = "Ja"
		' 
		' radioButton42
		' 
		Me.radioButton42.Text = "Nej"
		' 
		' radioButton51
		' 
		Me.radioButton51.Text = "Ja"
		' 
		' radioButton52
		' 
		Me.radioButton52.Text = "Nej"
		' 
		' radioButton61
		' 
		Me.radioButton61.Text = "Ja"
		' 
		' radioButton62
		' 
		Me.radioButton62.Text = "Nej"
		' 
		' radioButton71
		' 
		Me.radioButton71.Text = "Ja"
		' 
		' radioButton72
		' 
		Me.radioButton72.Text = "Nej"
		' 
		' radioButton81
		' 
		Me.radioButton81.Text = "Ja"
		' 
		' radioButton82
		' 
		Me.radioButton82.Text = "Nej"
		' 
		' MakingWorsePanel
		' 
		setSizesAndLocations
		' Layout must come before this call so that the controls already have their sizes when
		' `setAnswers` sets values. `setAnswers` must come before `updateColors` only in the sense
		' that both read the same stored state; neither changes answered flags.
		setAnswers
		updateColors
		' The controls are attached to the page and panels only after their values are loaded.
		' Checking a button at load therefore raises no `Click`, so loading does not rerun the
		' handlers that mark questions answered.
		MyBase.Controls.Add(Me.panel1)
		MyBase.Controls.Add(Me.panel2)
		MyBase.Controls.Add(Me.panel3)
		MyBase.Controls.Add(Me.panel4)
		MyBase.Controls.Add(Me.panel5)
		MyBase.Controls.Add(Me.panel6)
		MyBase.Controls.Add(Me.panel7)
		MyBase.Controls.Add(Me.panel8)
		' Questions 2 and 3 get no text box or marker, matching the absence of a
		' `setQuestion2`/`setQuestion3` method.
		Me.panel1.Controls.Add(Me.textbox1)
		Me.panel4.Controls.Add(Me.textbox4)
		Me.panel5.Controls.Add(Me.textbox5)
		Me.panel6.Controls.Add(Me.textbox6)
		Me.panel7.Controls.Add(Me.textbox7)
		Me.panel8.Controls.Add(Me.textbox8)
		Me.panel1.Controls.Add(Me.label1)
		Me.panel4.Controls.Add(Me.label4)
		Me.panel5.Controls.Add(Me.label5)
		Me.panel6.Controls.Add(Me.label6)
		Me.panel7.Controls.Add(Me.label7)
		Me.panel8.Controls.Add(Me.label8)
		' Every pair shares its group box, so checking one button of a pair unchecks the other.
		Me.panel1.Controls.Add(Me.radioButton11)
		Me.panel1.Controls.Add(Me.radioButton12)
		Me.panel2.Controls.Add(Me.radioButton21)
		Me.panel2.Controls.Add(Me.radioButton22)
		Me.panel3.Controls.Add(Me.radioButton31)
		Me.panel3.Controls.Add(Me.radioButton32)
		Me.panel4.Controls.Add(Me.radioButton41)
		Me.panel4.Controls.Add(Me.radioButton42)
		Me.panel5.Controls.Add(Me.radioButton51)
		Me.panel5.Controls.Add(Me.radioButton52)
		Me.panel6.Controls.Add(Me.radioButton61)
		Me.panel6.Controls.Add(Me.radioButton62)
		Me.panel7.Controls.Add(Me.radioButton71)
		Me.panel7.Controls.Add(Me.radioButton72)
		Me.panel8.Controls.Add(Me.radioButton81)
		Me.panel8.Controls.Add(Me.radioButton82)
	End Sub
#End Region
		
#Region "Methods"		
	''' <summary>
	''' Uses fixed pixel positions. Panels are 50 high and step 55 down from y = 25, so panel n sits
	''' at 25 + 55·(n−1); for example panel 8 is at 25 + 55·7 = 410, leaving a 5 px gap between
	''' boxes.
	''' </summary>
	Private Sub setSizesAndLocations
		Me.panel1.Location = New Point(5, 25)
		Me.panel1.Size = New Size(485, 50)
		Me.panel2.Location = New Point(5, 80)
		Me.panel2.Size = New Size(485, 50)
		Me.panel3.Location = New Point(5, 135)
		Me.panel3.Size = New Size(485, 50)
		Me.panel4.Location = New Point(5, 190)
		Me.panel4.Size = New Size(485, 50)
		Me.panel5.Location = New Point(5, 245)
		Me.panel5.Size = New Size(485, 50)
		Me.panel6.Location = New Point(5, 300)
		Me.panel6.Size = New Size(485, 50)
		Me.panel7.Location = New Point(5, 355)
		Me.panel7.Size = New Size(485, 50)
		Me.panel8.Location = New Point(5, 410)
		Me.panel8.Size = New Size(485, 50)
		' Every note box sits at the same spot inside its own panel, 85 wide from x = 150, so it
		' ends at 235.
		Me.textbox1.Size = New Size(85, 12)
		Me.textbox1.Location = New Point(150, 18)
		Me.textbox4.Size = New Size(85, 12)
		Me.textbox4.Location = New Point(150, 18)
		Me.textbox5.Size = New Size(85, 12)
		Me.textbox5.Location = New Point(150, 18)
		Me.textbox6.Size = New Size(85, 12)
		Me.textbox6.Location = New Point(150, 18)
		Me.textbox7.Size = New Size(85, 12)
		Me.textbox7.Location = New Point(150, 18)
		Me.textbox8.Size = New Size(85, 12)
		Me.textbox8.Location = New Point(150, 18)
		' Markers start at x = 240, 5 px right of the note box's end at 235.
		Me.label1.Size = New Size(85, 14)
		Me.label1.Location = New Point(240, 18)
		Me.label4.Size = New Size(85, 14)
		Me.label4.Location = New Point(240, 18)
		Me.label5.Size = New Size(85, 14)
		Me.label5.Location = New Point(240, 18)
		Me.label6.Size = New Size(85, 14)
		Me.label6.Location = New Point(240, 18)
		Me.label7.Size = New Size(85, 14)
		Me.label7.Location = New Point(240, 18)
		Me.label8.Size = New Size(85, 14)
		Me.label8.Location = New Point(240, 18)
		' "Nej" is placed on the left at x = 10 and "Ja" to its right at x = 110 in every panel,
		' the opposite of the declaration order.
		Me.radioButton11.Location = New Point(110, 15)
		Me.radioButton11.Size = New Size(100, 30)
		Me.radioButton12.Location = New Point(10, 15)
		Me.radioButton12.Size = New Size(100, 30)
		Me.radioButton21.Location = New Point(110, 15)
		Me.radioButton21.Size = New Size(100, 30)
		Me.radioButton22.Location = New Point(10, 15)
		Me.radioButton22.Size = New Size(100, 30)
		Me.radioButton31.Location = New Point(110, 15)
		Me.radioButton31.Size = New Size(100, 30) 
		Me.radioButton32.Location = New Point(10, 15)
		Me.radioButton32.Size = New Size(100, 30)
		Me.radioButton41.Location = New Point(110, 15)
		Me.radioButton41.Size = New Size(100, 30) 
		Me.radioButton42.Location = New Point(10, 15)
		Me.radioButton42.Size = New Size(100, 30)
		Me.radioButton51.Location = New Point(110, 15)
		Me.radioButton51.Size = New Size(100, 30) 
		Me.radioButton52.Location = New Point(10, 15)
		Me.radioButton52.Size = New Size(100, 30)
		Me.radioButton61.Location = New Point(110, 15)
		Me.radioButton61.Size = New Size(100, 30) 
		Me.radioButton62.Location = New Point(10, 15)
		Me.radioButton62.Size = New Size(100, 30)
		Me.radioButton71.Location = New Point(110, 15)
		Me.radioButton71.Size = New Size(100, 30) 
		Me.radioButton72.Location = New Point(10, 15)
		Me.radioButton72.Size = New Size(100, 30)
		Me.radioButton81.Location = New Point(110, 15)
		Me.radioButton81.Size = New Size(100, 30) 
		Me.radioButton82.Location = New Point(10, 15)
		Me.radioButton82.Size = New Size(100, 30)
	End Sub
	
	''' <summary>
	''' Restores the stored state into the controls. It maps each stored answer onto one radio
	''' button, then syncs note visibility, then fills the note boxes.
	''' </summary>
	Private Sub setAnswers
		' Slots 14 to 21 correspond in order to questions 1 to 8; the click handlers use the same
		' mapping.
		Dim answer As Integer = tempsit.getExpertData.getAfsAnswer(14)
		Dim answer2 As Integer = tempsit.getExpertData.getAfsAnswer(15)
		Dim answer3 As Integer = tempsit.getExpertData.getAfsAnswer(16)
		Dim answer4 As Integer = tempsit.getExpertData.getAfsAnswer(17)
		Dim answer5 As Integer = tempsit.getExpertData.getAfsAnswer(18)
		Dim answer6 As Integer = tempsit.getExpertData.getAfsAnswer(19)
		Dim answer7 As Integer = tempsit.getExpertData.getAfsAnswer(20)
		Dim answer8 As Integer = tempsit.getExpertData.getAfsAnswer(21)
		' Only 1 and 0 check a button. Any other stored value leaves both buttons of the question
		' unchecked, so the question looks unanswered.
		If answer = 1 Then
			radioButton11.Checked = True
		Else If answer = 0 Then
			radioButton12.Checked = True
		End If
		' Called right after the answer is applied so that a stored yes reveals the note box and
		' marker. Questions 2 and 3 have no such step.
		setQuestion1
		If answer2 = 1 Then
			radioButton21.Checked = True
		Else If answer2 = 0 Then
			radioButton22.Checked = True
		End If
		If answer3 = 1 Then
			radioButton31.Checked = True
		Else If answer3 = 0 Then
			radioButton32.Checked = True
		End If
		If answer4 = 1 Then
			radioButton41.Checked = True
		Else If answer4 = 0 Then
			radioButton42.Checked = True
		End If
		setQuestion4
		If answer5 = 1 Then
			radioButton51.Checked = True
		Else If answer5 = 0 Then
			radioButton52.Checked = True
		End If
		setQuestion5
		If answer6 = 1 Then
			radioButton61.Checked = True
		Else If answer6 = 0 Then
			radioButton62.Checked = True
		End If
		setQuestion6
		If answer7 = 1 Then
			radioButton71.Checked = True
		Else If answer7 = 0 Then
			radioButton72.Checked = True
		End If
		setQuestion7
		If answer8 = 1 Then
			radioButton81.Checked = True
		Else If answer8 = 0 Then
			radioButton82.Checked = True
		End If
		setQuestion8
		' Runs after the visibility calls, so notes load into their boxes even when the boxes stay
		' hidden. Assigning non-empty text raises `TextChanged`, and its handler writes the same
		' text straight back to the expert data.
		Me.textbox1.Text = tempsit.getExpertData.getQuestion1Text
		Me.textbox4.Text = tempsit.getExpertData.getQuestion4Text
		Me.textbox5.Text = tempsit.getExpertData.getQuestion5Text
		Me.textbox6.Text = tempsit.getExpertData.getQuestion6Text
		Me.textbox7.Text = tempsit.getExpertData.getQuestion7Text
		Me.textbox8.Text = tempsit.getExpertData.getQuestion8Text
	End Sub
	
	' Question 1 functions
	Private Sub radioButton11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton11.Click
		' Bound to `Click`, not `CheckedChanged`, so the handler runs only on user clicks and not
		' when code sets `Checked`. An auto-check radio button is already checked when `Click`
		' fires, so the test passes on a normal click.
		If radioButton11.Checked Then
			tempsit.getExpertData.setAfsAnswer(14, 1)
		End If
		' Marked answered even if the store above were skipped. `updateColors` relies on this
		' flag, not on the stored value.
		tempsit.getExpertData.afsQuestionAnswered(14)
		' Recolours all eight panels, not just this one, since `updateColors` has no per-question
		' form.
		updateColors
		' Toggles the note box. Clicking "Nej" hides the box but leaves its text in the expert
		' data.
		setQuestion1
	End Sub
	
	''' <summary>
	''' Same as the "Ja" handler but stores 0. It still calls `setQuestion1` so the note box and
	''' marker hide when the answer turns to no.
	''' </summary>
	Private Sub radioButton12_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton12.Click
		If radioButton12.Checked Then
			tempsit.getExpertData.setAfsAnswer(14, 0)
		End If
		tempsit.getExpertData.afsQuestionAnswered(14)		
		updateColors
		setQuestion1
	End Sub
	
	' Question 2 functions
	Private Sub radioButton21_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton21.Click
		' Question 2 has no note, so its handlers only store the answer and recolour.
		If radioButton21.Checked Then
			tempsit.getExpertData.setAfsAnswer(15, 1)
		End If
		tempsit.getExpertData.afsQuestionAnswered(15)
		updateColors
	End Sub
	
	''' <summary>
	''' Stores 0 in slot 15; like its pair it has no visibility step.
	''' </summary>
	Private Sub radioButton22_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton22.Click
		If radioButton22.Checked Then
			tempsit.getExpertData.setAfsAnswer(15, 0)
		End If
		tempsit.getExpertData.afsQuestionAnswered(15)
		updateColors
	End Sub
	
	' Question 3 functions
	Private Sub radioButton31_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton31.Click
		' Question 3 follows the same pattern as question 2, using slot 16.
		If radioButton31.Checked Then
			tempsit.getExpertData.setAfsAnswer(16, 1)
		End If
		tempsit.getExpertData.afsQuestionAnswered(16)
		updateColors
	End Sub
	
	Private Sub radioButton32_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton32.Click
		If radioButton32.Checked Then
			tempsit.getExpertData.setAfsAnswer(16, 0)
		End If
		tempsit.getExpertData.afsQuestionAnswered(16)
		updateColors
	End Sub
	
	' Question 4 functions
	Private Sub radioButton41_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton41.Click
		' Questions 4 to 8 follow the question 1 pattern, each with its own slot (17 to 21) and
		' its own `setQuestion` call.
		If radioButton41.Checked Then
			tempsit.getExpertData.setAfsAnswer(17, 1)
		End If
		tempsit.getExpertData.afsQuestionAnswered(17)
		updateColors
		setQuestion4
	End Sub
	
	Private Sub radioButton42_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton42.Click
		If radioButton42.Checked Then
			tempsit.getExpertData.setAfsAnswer(17, 0)
		End If
		tempsit.getExpertData.afsQuestionAnswered(17)
		updateColors
		setQuestion4
	End Sub
	
	' Question 5 functions
	Private Sub radioButton51_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton51.Click
		If radioButton51.Checked Then
			tempsit.getExpertData.setAfsAnswer(18, 1)
		End If
		tempsit.getExpertData.afsQuestionAnswered(18)
		updateColors
		setQuestion5
	End Sub
	
	Private Sub radioButton52_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton52.Click
		If radioButton52.Checked Then
			tempsit.getExpertData.setAfsAnswer(18, 0)
		End If
		tempsit.getExpertData.afsQuestionAnswered(18)
		updateColors
		setQuestion5
	End Sub
	
	' Question 6 functions
	Private Sub radioButton61_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton61.Click
		If radioButton61.Checked Then
			tempsit.getExpertData.setAfsAnswer(19, 1)
		End If
		tempsit.getExpertData.afsQuestionAnswered(19)
		updateColors
		setQuestion6
	End Sub
	
	Private Sub radioButton62_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton62.Click
		If radioButton62.Checked Then
			tempsit.getExpertData.setAfsAnswer(19, 0)
		End If
		tempsit.getExpertData.afsQuestionAnswered(19)
		updateColors
		setQuestion6
	End Sub
	
	'Question 7 functions
	Private Sub radioButton71_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton71.Click
		If radioButton71.Checked Then
			tempsit.getExpertData.setAfsAnswer(20, 1)
		End If
		tempsit.getExpertData.afsQuestionAnswered(20)
		updateColors
		setQuestion7
	End Sub
	
	Private Sub radioButton72_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton72.Click
		If radioButton72.Checked Then
			tempsit.getExpertData.setAfsAnswer(20, 0)
		End If
		tempsit.getExpertData.afsQuestionAnswered(20)
		updateColors
		setQuestion7
	End Sub
	
	'Question 8 functions
	Private Sub radioButton81_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton81.Click
		If radioButton81.Checked Then
			tempsit.getExpertData.setAfsAnswer(21, 1)
		End If
		tempsit.getExpertData.afsQuestionAnswered(21)
		updateColors
		setQuestion8
	End Sub
	
	Private Sub radioButton82_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton82.Click
		If radioButton82.Checked Then
			tempsit.getExpertData.setAfsAnswer(21, 0)
		End If
		tempsit.getExpertData.afsQuestionAnswered(21)
		updateColors
		setQuestion8
	End Sub

	''' <summary>
	''' Decides visibility from the "Ja" button's `Checked` state alone, so an unanswered question
	''' and a "Nej" answer both hide the note. The appended comma makes the label read as leading
	''' into the note box beside it.
	''' </summary>
	Private Sub setQuestion1
		If radioButton11.Checked Then
			Me.textbox1.Visible = True
			Me.label1.Visible = True
			Me.radiobutton11.Text = "Ja,"
		Else
			Me.textbox1.Visible = False
			Me.label1.Visible = False	
			Me.radiobutton11.Text = "Ja"
		End If
	End Sub
	
	''' <summary>
	''' Same rule as `setQuestion1`, applied to question 4's note box, marker and "Ja" label.
	''' </summary>
	Private Sub setQuestion4
		If radioButton41.Checked Then
			Me.textbox4.Visible = True
			Me.label4.Visible = True
			radiobutton41.Text = "Ja,"
		Else
			Me.textbox4.Visible = False
			Me.label4.Visible = False
			radiobutton41.Text = "Ja"
		End If
	End Sub

	Private Sub setQuestion5
		If radioButton51.Checked Then
			Me.textbox5.Visible = True
			Me.label5.Visible = True
			radiobutton51.Text = "Ja,"
		Else
			Me.textbox5.Visible = False
			Me.label5.Visible = False
			radiobutton51.Text = "Ja"
		End If
	End Sub
	
	Private Sub setQuestion6
		If radioButton61.Checked Then
			Me.textbox6.Visible = True
			Me.label6.Visible = True
			radiobutton61.Text = "Ja,"
		Else
			Me.textbox6.Visible = False
			Me.label6.Visible = False
			radiobutton61.Text = "Ja"
		End If
	End Sub
	
	Private Sub setQuestion7
		If radioButton71.Checked Then
			Me.textbox7.Visible = True
			Me.label7.Visible = True
			radiobutton71.Text = "Ja,"
		Else
			Me.textbox7.Visible = False
			Me.label7.Visible = False
			radiobutton71.Text = "Ja"
		End If
	End Sub
	
	''' <summary>
	''' Shows the marker before the text box, unlike the others; the end state is the same.
	''' </summary>
	Private Sub setQuestion8
		If radioButton81.Checked Then
			Me.label8.Visible = True
			Me.textbox8.Visible = True
			radiobutton81.Text = "Ja,"
		Else
			Me.textbox8.Visible = False
			Me.label8.Visible = False
			radiobutton81.Text = "Ja"
		End If
	End Sub
	
	''' <summary>
	''' Writes through on every keystroke, so the expert data always holds the current note without
	''' a separate save step.
	''' </summary>
	Private Sub textbox1_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles textbox1.TextChanged
		tempsit.getExpertData.setQuestion1Text(Me.textbox1.Text)
	End Sub
	
	Private Sub textbox4_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles textbox4.TextChanged
		tempsit.getExpertData.setQuestion4Text(Me.textbox4.Text)
	End Sub

	Private Sub textbox5_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles textbox5.TextChanged
		tempsit.getExpertData.setQuestion5Text(Me.textbox5.Text)
	End Sub
	
	Private Sub textbox6_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles textbox6.TextChanged
		tempsit.getExpertData.setQuestion6Text(Me.textbox6.Text)
	End Sub
	
	Private Sub textbox7_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles textbox7.TextChanged
		tempsit.getExpertData.setQuestion7Text(Me.textbox7.Text)
	End Sub
	
	Private Sub textbox8_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles textbox8.TextChanged
		tempsit.getExpertData.setQuestion8Text(Me.textbox8.Text)
	End Sub
	
	''' <summary>
	''' Only ever sets purple and never restores the original colour. Once any answered flag is set,
	''' its panel stays purple for the life of this page.
	''' </summary>
	Private Sub updateColors
		' Slots 14 to 21 are checked in order against panels 1 to 8, the same mapping used by
		' `setAnswers` and the handlers.
		If tempsit.getExpertData.isAfsQuestionAnswered(14) Then
			Me.panel1.ForeColor = Color.Purple
		End If
		If tempsit.getExpertData.isAfsQuestionAnswered(15) Then
			Me.panel2.ForeColor = Color.Purple
		End If
		If tempsit.getExpertData.isAfsQuestionAnswered(16) Then
			Me.panel3.ForeColor = Color.Purple
		End If
		If tempsit.getExpertData.isAfsQuestionAnswered(17) Then
			Me.panel4.ForeColor = Color.Purple
		End If
		If tempsit.getExpertData.isAfsQuestionAnswered(18) Then
			Me.panel5.ForeColor = Color.Purple
		End If
		If tempsit.getExpertData.isAfsQuestionAnswered(19) Then
			Me.panel6.ForeColor = Color.Purple
		End If
		If tempsit.getExpertData.isAfsQuestionAnswered(20) Then
			Me.panel7.ForeColor = Color.Purple
		End If	
		If tempsit.getExpertData.isAfsQuestionAnswered(21) Then
			Me.panel8.ForeColor = Color.Purple
		End If
	End Sub
	
	''' <summary>
	''' Returns True when no shown note box is empty. For example, question 4 answered "Ja" with an
	''' empty note gives False, while the same empty note under "Nej" is hidden and ignored.
	''' </summary>
	Public Function getIsOk As Boolean
		Dim isOk As Boolean = True
		' `And` here is not short-circuiting, so both sides are always evaluated. The comparison
		' to "" catches only a truly empty box; text of just spaces counts as filled.
		If Me.textbox1.Visible And Me.textbox1.Text = "" Then
			isOk = False
		End If
		If Me.textbox4.Visible And Me.textbox4.Text = "" Then
			isOk = False
		End If
		If Me.textbox5.Visible And Me.textbox5.Text = "" Then
			isOk = False
		End If
		If Me.textbox6.Visible And Me.textbox6.Text = "" Then
			isOk = False
		End If
		If Me.textbox7.Visible And Me.textbox7.Text = "" Then
			isOk = False
		End If
		If Me.textbox8.Visible And Me.textbox8.Text = "" Then
			isOk = False
		End If
		Return isOk
	End Function		
#End Region
	
End Class
