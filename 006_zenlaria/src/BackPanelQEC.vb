''' <summary>
''' Shows two stored answers as radio-button choices in two group boxes and keeps them in step with
''' the QEC answers held in a PhysicalSituation's expert data. The constructor builds the controls
''' and fills captions through setText. It then lays them out, preselects buttons from the stored
''' answers in setAnswers, and colours answered groups in UpdateColors. Each button's Click handler
''' writes its fixed answer code for question 0 or 1 back to the expert data, marks that question
''' answered and recolours. The page keeps no answer of its own; every read and write goes through
''' tempsit.getExpertData().
''' </summary>
Public Class BackPanelQEC
       Inherits ExpertTabPage

       ''' <summary>
       ''' Situation whose expert data is the only store for the answers; the handlers and
       ''' UpdateColors fetch it again on every call rather than caching anything.
       ''' </summary>
       Private tempsit As PhysicalSituation
       ''' <summary>
       ''' WithEvents lets the Handles clauses on the Click handlers below bind to these fields. The
       ''' first digit gives the group: 1x buttons answer question 0 and sit in panel1, while 2x
       ''' buttons answer question 1 and sit in panel2.
       ''' </summary>
       Friend WithEvents radiobutton24 As System.Windows.Forms.RadioButton
       Friend WithEvents radiobutton23 As System.Windows.Forms.RadioButton
       Friend WithEvents radiobutton11 As System.Windows.Forms.RadioButton
       Friend WithEvents radiobutton12 As System.Windows.Forms.RadioButton
       Friend WithEvents radiobutton22 As System.Windows.Forms.RadioButton
       Friend WithEvents radiobutton13 As System.Windows.Forms.RadioButton
       Friend WithEvents radiobutton21 As System.Windows.Forms.RadioButton
       Friend WithEvents radiobutton25 As System.Windows.Forms.RadioButton
       Private label1 As System.Windows.Forms.Label
       Private label2 As System.Windows.Forms.Label
       ''' <summary>
       ''' Declared as a GroupBox despite the name; each box makes its radio buttons mutually
       ''' exclusive and its caption shows the question.
       ''' </summary>
       Private panel1 As System.Windows.Forms.GroupBox
       Private panel2 As System.Windows.Forms.GroupBox

       ''' <summary>
       ''' Controls are created and configured before they are added to their containers, so answers
       ''' are preselected while the buttons are still detached.
       ''' </summary>
       Public Sub New(ByRef tempsit As PhysicalSituation)

           Me.tempsit = tempsit

           Me.label1 = New Label
           Me.label2 = New Label
           Me.panel1 = New GroupBox
           Me.panel2 = New GroupBox
           Me.radiobutton11 = New RadioButton
           Me.radiobutton12 = New RadioButton
           Me.radiobutton13 = New RadioButton
           Me.radiobutton21 = New RadioButton
           Me.radiobutton22 = New RadioButton
           Me.radiobutton23 = New RadioButton
           Me.radiobutton24 = New RadioButton
           Me.radiobutton25 = New RadioButton

           ' The labels carry bold sub-headings; the buttons below use the same face and size in
           ' regular weight.
           label1.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
           label2.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))

           radiobutton11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           radiobutton12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           radiobutton13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           radiobutton21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           radiobutton22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           radiobutton23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           radiobutton24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
           radiobutton25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

           setText()
           setSizesAndLocations()
           ' Checked is set in code here, which raises no Click event. Loading stored answers
           ' therefore neither calls setQecAnswer nor marks any question answered.
           setAnswers()
           ' Reads the answered flags, so a group answered before this page was built opens
           ' already purple.
           UpdateColors()

           ' The labels live inside panel2, so their positions are relative to the group box. They
           ' split its five buttons into a top pair and a lower three.
           panel2.Controls.Add(label1)
           panel2.Controls.Add(label2)

           Me.Controls.Add(panel1)
           Me.Controls.Add(panel2)

           'The correct way is to add the RadioButtons to a GroupBox and not the Form itself
           panel1.Controls.Add(Me.radiobutton11)
           panel1.Controls.Add(Me.radiobutton12)
           panel1.Controls.Add(Me.radiobutton13)

           ' All five buttons share panel2, so they stay mutually exclusive even though two labels
           ' separate them visually; checking 23 clears 21 or 22.
           panel2.Controls.Add(Me.radiobutton21)
           panel2.Controls.Add(Me.radiobutton22)
           panel2.Controls.Add(Me.radiobutton23)
           panel2.Controls.Add(Me.radiobutton24)
           panel2.Controls.Add(Me.radiobutton25)

       End Sub

       ''' <summary>
       ''' Fixed pixel layout with child coordinates relative to their group box. Rows are 35 pixels
       ''' apart and buttons are 30 high, leaving a 5-pixel gap.
       ''' </summary>
       Private Sub setSizesAndLocations()
           Me.panel1.Location = New Point(5, 25)
           Me.panel1.Size = New Size(485, 125)

           ' panel2 starts at 185, which is 35 below panel1's bottom edge at 25 + 125 = 150.
           Me.panel2.Location = New Point(5, 185)
           Me.panel2.Size = New Size(485, 265)

           ' label1 at y 30 sits above radiobutton21 (55) and 22 (90). label2 at 135 sits above
           ' 23, 24 and 25 at 160, 195 and 230, and the last ends at 260 inside the 265-high box.
           Me.label1.Location = New Point(10, 30)
           Me.label1.Size = New Size(460, 30)

           Me.label2.Location = New Point(10, 135)
           Me.label2.Size = New Size(460, 30)

           Me.radiobutton11.Location = New Point(10, 20)
           Me.radiobutton11.Size = New Size(465, 30)

           Me.radiobutton12.Location = New Point(10, 55)
           Me.radiobutton12.Size = New Size(465, 30)

           Me.radiobutton13.Location = New Point(10, 90)
           Me.radiobutton13.Size = New Size(465, 30)

           ' 21 starts at 55 rather than 20 to leave room for label1 above it.
           Me.radiobutton21.Location = New Point(10, 55)
           Me.radiobutton21.Size = New Size(465, 30)

           Me.radiobutton22.Location = New Point(10, 90)
           Me.radiobutton22.Size = New Size(465, 30)

           Me.radiobutton23.Location = New Point(10, 160)
           Me.radiobutton23.Size = New Size(465, 30)

           Me.radiobutton24.Location = New Point(10, 195)
           Me.radiobutton24.Size = New Size(465, 30)

           Me.radiobutton25.Location = New Point(10, 230)
           Me.radiobutton25.Size = New Size(465, 30)

       End Sub

       ''' <summary>
       ''' Only assigns captions from Text_, so calling it again refreshes the wording without
       ''' touching layout, checked state or colours.
       ''' </summary>
       Public Overrides Sub setText()
           Me.Text = Text_.backHead
           Me.panel1.Text = Text_.backQ1
           ' panel2's caption and the two labels carry three question texts, but all five buttons
           ' below still answer the single stored question 1.
           Me.panel2.Text = Text_.backQ21
           Me.radiobutton11.Text = Text_.backA11
           Me.radiobutton12.Text = Text_.backA12
           Me.radiobutton13.Text = Text_.backA13
           Me.radiobutton21.Text = Text_.backA21
           Me.radiobutton22.Text = Text_.backA22
           ' Buttons 23 to 25 take the A31 to A33 texts, yet they store codes 2 to 4 for question
           ' 1.
           Me.radiobutton23.Text = Text_.backA31
           Me.radiobutton24.Text = Text_.backA32
           Me.radiobutton25.Text = Text_.backA33

           Me.label1.Text = Text_.backQ22
           Me.label2.Text = Text_.backQ23

       End Sub


       ''' <summary>
       ''' Reads the stored codes for questions 0 and 1 and checks the matching button. Codes run 0
       ''' to 2 for the first question and 0 to 4 for the second, in button order. For example,
       ''' answer2 = 3 checks radiobutton24, the middle button under label2.
       ''' </summary>
       Private Sub setAnswers()
           Dim answer1 As Int32 = tempsit.getExpertData().getQecAnswer(0)
           Dim answer2 As Int32 = tempsit.getExpertData().getQecAnswer(1)
           'This is poor design .
           'Other programme should NOT know about number codes which are internal to this class
           'if Whoever designed this class wanted to change "Black" to 0 , another programme
           'would need to know about this.
           'A better way is for the class to offer some introspection - theClass.isQuestionAnswered , theClass.isAnswerPurple etc.

           'on the other hand it could be argued that our introspection is just as bad because
           'if Whoever designed this class wanted to add an "other" entry to the enumeration, we would have to add an extra else if
           Select Case answer1
               Case 0
                   radiobutton11.Checked = True
               Case 1
                   radiobutton12.Checked = True
               Case 2
                   radiobutton13.Checked = True
               ' A code outside the handled range leaves every button in that group unchecked.
               Case Else
           End Select

           Select Case answer2
               Case 0
                   radiobutton21.Checked = True
               Case 1
                   radiobutton22.Checked = True
               Case 2
                   radiobutton23.Checked = True
               Case 3
                   radiobutton24.Checked = True
               Case 4
                   radiobutton25.Checked = True
               Case Else
           End Select
       End Sub

       ''' <summary>
       ''' Handles Click despite the name. The code this handler writes (0 for question 0) must
       ''' match the Case in setAnswers that checks the same button, or a reloaded answer lands on a
       ''' different button. The Checked test guards only the write; the answered flag is set on
       ''' every click.
       ''' </summary>
       Private Sub radiobutton11_CheckedChanged(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) Handles radiobutton11.Click

		If radiobutton11.Checked = True Then
			tempsit.getExpertData().setQecAnswer(0, 0)
		End If

           ' Marking answered is separate from storing the code, and UpdateColors depends on this
           ' flag, not on the code.
           tempsit.getExpertData().qecQuestionAnswered(0)
		UpdateColors()
	End Sub

       ''' <summary>
       ''' Same pattern, storing code 1 for question 0.
       ''' </summary>
       Private Sub radiobutton12_CheckedChanged(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) Handles radiobutton12.Click

           If radiobutton12.Checked = True Then
               tempsit.getExpertData().setQecAnswer(0, 1)
           End If

           tempsit.getExpertData().qecQuestionAnswered(0)
		UpdateColors()
	End Sub

       ''' <summary>
       ''' Same pattern, storing code 2, the last choice for question 0.
       ''' </summary>
       Private Sub radiobutton13_CheckedChanged(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) Handles radiobutton13.Click
           If radiobutton13.Checked = True Then
               tempsit.getExpertData().setQecAnswer(0, 2)
           End If
           tempsit.getExpertData().qecQuestionAnswered(0)
           UpdateColors()
       End Sub

       ''' <summary>
       ''' Buttons 21 to 25 store codes 0 to 4 of question 1, one fixed code per handler, each
       ''' mirrored by a Case in setAnswers.
       ''' </summary>
       Private Sub radiobutton21_CheckedChanged(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) Handles radiobutton21.Click

           If radiobutton21.Checked = True Then
               tempsit.getExpertData().setQecAnswer(1, 0)
           End If

           tempsit.getExpertData().qecQuestionAnswered(1)
           UpdateColors()
       End Sub

       Private Sub radiobutton22_CheckedChanged(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) Handles radiobutton22.Click
           If radiobutton22.Checked = True Then
               tempsit.getExpertData().setQecAnswer(1, 1)
           End If
           tempsit.getExpertData().qecQuestionAnswered(1)
           UpdateColors()
       End Sub

       Private Sub radiobutton23_CheckedChanged(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) Handles radiobutton23.Click
           If radiobutton23.Checked = True Then
               tempsit.getExpertData().setQecAnswer(1, 2)
           End If
           tempsit.getExpertData().qecQuestionAnswered(1)
           UpdateColors()
       End Sub

       Private Sub radiobutton24_CheckedChanged(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) Handles radiobutton24.Click
           If radiobutton24.Checked = True Then
               tempsit.getExpertData().setQecAnswer(1, 3)
           End If
           tempsit.getExpertData().qecQuestionAnswered(1)
           UpdateColors()
       End Sub

       ''' <summary>
       ''' Highest code, 4, for question 1; it matches Case 4 in setAnswers.
       ''' </summary>
       Private Sub radiobutton25_CheckedChanged(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) Handles radiobutton25.Click
           If radiobutton25.Checked = True Then
               tempsit.getExpertData().setQecAnswer(1, 4)
           End If
           tempsit.getExpertData().qecQuestionAnswered(1)
           UpdateColors()
       End Sub

       ''' <summary>
       ''' Only ever sets purple and never resets a colour, so once a question is flagged answered
       ''' its group stays purple for the life of the page. Children that set no ForeColor of their
       ''' own inherit it, so the caption, labels and button texts change together.
       ''' </summary>
       Private Sub UpdateColors()
           'Add some small amount of code to update the answer colors on the form, so the user can see which were answered
           If tempsit.getExpertData().isQecQuestionAnswered(0) Then
               panel1.ForeColor = Color.Purple
           End If
           ' Each group is tested on its own, so answering only question 1 colours only panel2.
           If tempsit.getExpertData().isQecQuestionAnswered(1) Then
               panel2.ForeColor = Color.Purple
           End If
       End Sub

   End Class
