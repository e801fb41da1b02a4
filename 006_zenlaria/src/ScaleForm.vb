' Shows a dialog that asks for a pain level for one body part and records the answer. The
' constructor stores the part key, the situation object and the both-sides flag, builds the
' controls, then setText fills in the localized caption and button labels. Each numbered button
' passes its value to buttonClicked. That method adds a Bodypart to the situation and, when the
' flag is set, also adds the mirrored part on the other side with the same value before closing.
' Cancel closes without adding anything.
Option Strict Off
Option Explicit On
Public Class ScaleForm
	Private parentForm As GartedorForm
	Private bp, bodypartTitle As String
	Private isNew As Boolean
	Private tempSit As PhysicalSituation
	Private rightButton As Boolean
	''' <summary>
	''' Fields are assigned before InitializeComponent and setText because setText reads bp and
	''' rightButton. setText must also run after InitializeComponent, since it writes to buttons
	''' that only exist once the controls are built.
	''' </summary>
	Public Sub New(ByVal bp As String, ByVal form As GartedorForm, ByVal isNew As Boolean, ByRef tempSit As Situation, ByVal rightButton As Boolean)
		Me.parentForm = form
		Me.isNew = isNew
		Me.bp = bp
		Me.tempSit = tempSit
		Me.rightButton = rightButton
		
		InitializeComponent()
		
		setText()
	End Sub
	
	Private Sub setText()
		Dim leftText, rightText As String
		' When rightButton is True the side prefixes stay Nothing, and VB concatenates Nothing as
		' an empty string. The title then shows only the part name, matching buttonClicked, which
		' records both sides in that case.
		If rightButton = False Then
			leftText = Text_.left & " "
			rightText = Text_.right & " "
		End If
		
		
		' Keys are matched by exact string. Any key not listed here is shown unchanged as the
		' title. Example: "höger knä" with rightButton False gives Text_.right & " " & Text_.knee.
		If (bp = "nacke") Then
			bodypartTitle = Text_.neck
		ElseIf bp = "rygg" Then 
			bodypartTitle = Text_.back
		ElseIf bp = "vänster axel" Then 
			bodypartTitle = leftText & Text_.shoulder
		ElseIf bp = "höger axel" Then 
			bodypartTitle = rightText & Text_.shoulder
		ElseIf bp = "vänster armbåge" Then 
			bodypartTitle = leftText & Text_.elbow
		ElseIf bp = "höger armbåge" Then 
			bodypartTitle = rightText & Text_.elbow
		ElseIf bp = "vänster hand" Then 
			bodypartTitle = leftText & Text_.hand
		ElseIf bp = "höger hand" Then 
			bodypartTitle = rightText & Text_.hand
		ElseIf bp = "nedre rygg" Then 
			bodypartTitle = Text_.lowerBack
		ElseIf bp = "vänster höft" Then 
			bodypartTitle = leftText & Text_.hib
		ElseIf bp = "höger höft" Then 
			bodypartTitle = rightText & Text_.hib
		ElseIf bp = "vänster knä" Then 
			bodypartTitle = leftText & Text_.knee
		ElseIf bp = "höger knä" Then 
			bodypartTitle = rightText & Text_.knee
		ElseIf bp = "vänster fot" Then 
			bodypartTitle = leftText & Text_.foot
		ElseIf bp = "höger fot" Then 
			bodypartTitle = rightText & Text_.foot
		Else
			bodypartTitle = bp
		End If
		
		' The caption joins the pain-degree label and the part title with a space, so it names the
		' part being rated.
		Me.Text = Text_.degreeOfPain & " " & bodypartTitle
		' Each label starts with the value that its click handler passes to buttonClicked, so
		' changing a label's number without changing its handler makes the two disagree.
		Button0.Text = "0 " & Text_.nothingAtAll
		Button05.Text = "0,5 " & Text_.level05
		Button1.Text = "1 " & Text_.level1
		Button2.Text = "2 " & Text_.level2
		Button3.Text = "3 " & Text_.level3
		Button4.Text = "4 " & Text_.level4
		Button5.Text = "5 " & Text_.level5
		' Buttons 6, 8 and 9 show only their number, with no descriptive text appended.
		Button6.Text = "6"
		Button7.Text = "7 " & Text_.level7
		Button8.Text = "8"
		Button9.Text = "9"
		Button10.Text = "10 " & Text_.level10
		cancelButton.Text = Text_.cancel
	End Sub
	Private Sub Button0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button0.Click
		buttonClicked(0)
	End Sub
	
	Private Sub Button05_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button05.Click
		' pain is a Double so this half step can be recorded. The rest of the scale runs in whole
		' steps from 0 to 10.
		buttonClicked(0.5)
	End Sub
	
	Private Sub Button1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
		buttonClicked(1)
	End Sub
	
	Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
		buttonClicked(2)
	End Sub
	
	Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
		buttonClicked(3)
	End Sub
	
	Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
		buttonClicked(4)
	End Sub
	
	Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
		buttonClicked(5)
	End Sub
	
	Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
		buttonClicked(6)
	End Sub
	
	Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
		buttonClicked(7)
	End Sub
	
	Private Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click
		buttonClicked(8)
	End Sub
	
	Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
		buttonClicked(9)
	End Sub
	
	Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click
		buttonClicked(10)
	End Sub
	
	Private Sub buttonClicked(ByVal pain As Double)
		' The part is always recorded under the raw key bp, never under the localized title.
		Dim painPart As Bodypart = New Bodypart(bp, pain)
		tempSit.addBodypart(painPart)
		' For paired parts, a second Bodypart is added under the opposite side's key with the same
		' pain. Example: "vänster knä" at 4 also adds "höger knä" at 4. Neck, back and lower back
		' have no pair, so only one part is added for them.
		If rightButton Then
			If bp = "vänster axel" Then
				Dim otherPart As Bodypart = New Bodypart("höger axel", pain)
				tempSit.addBodypart(otherPart)
			ElseIf bp = "höger axel" Then 
				Dim otherPart As Bodypart = New Bodypart("vänster axel", pain)
				tempSit.addBodypart(otherPart)
			ElseIf bp = "vänster armbåge" Then 
				Dim otherPart As Bodypart = New Bodypart("höger armbåge", pain)
				tempSit.addBodypart(otherPart)
			ElseIf bp = "höger armbåge" Then 
				Dim otherPart As Bodypart = New Bodypart("vänster armbåge", pain)
				tempSit.addBodypart(otherPart)
			ElseIf bp = "vänster hand" Then 
				Dim otherPart As Bodypart = New Bodypart("höger hand", pain)
				tempSit.addBodypart(otherPart)
			ElseIf bp = "höger hand" Then 
				Dim otherPart As Bodypart = New Bodypart("vänster hand", pain)
				tempSit.addBodypart(otherPart)
			ElseIf bp = "vänster höft" Then 
				Dim otherPart As Bodypart = New Bodypart("höger höft", pain)
				tempSit.addBodypart(otherPart)
			ElseIf bp = "höger höft" Then 
				Dim otherPart As Bodypart = New Bodypart("vänster höft", pain)
				tempSit.addBodypart(otherPart)
			ElseIf bp = "vänster knä" Then 
				Dim otherPart As Bodypart = New Bodypart("höger knä", pain)
				tempSit.addBodypart(otherPart)
			ElseIf bp = "höger knä" Then 
				Dim otherPart As Bodypart = New Bodypart("vänster knä", pain)
				tempSit.addBodypart(otherPart)
			ElseIf bp = "vänster fot" Then 
				Dim otherPart As Bodypart = New Bodypart("höger fot", pain)
				tempSit.addBodypart(otherPart)
			ElseIf bp = "höger fot" Then 
				Dim otherPart As Bodypart = New Bodypart("vänster fot", pain)
				tempSit.addBodypart(otherPart)
			End If
		End If
        ' The dialog closes right after the parts are added, so one click records one rating. The
        ' caller reads the result from the shared situation object.
        Me.Close()
	End Sub
	
	Private Sub cancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cancelButton.Click
        ' Closing here adds no Bodypart, so the situation is left unchanged.
        Me.Close()
	End Sub
	
End Class
