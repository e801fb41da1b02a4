' Shows the current situation held by SituationManager (image, work task, comment and frequency)
' and edits a separate Situation, tempSit, as the user changes the inputs. Change handlers copy
' frequency and comment into tempSit only while isInit is True, so values that the code sets
' itself during setup are not written back. OK and the both button hand tempSit to
' SituationManager and notify the form. Cancel leaves tempSit unused and, for new or both panels,
' makes the pointer situation from SituationsAndInfoManager current again. Subclasses can override
' layout, texts, size and the work-task text hook.
Imports System.IO
Partial Public MustInherit Class SituationPanel

   ''' <summary>
   ''' Gate for the TextChanged handlers: False while the constructor or setText fill the inputs,
   ''' True once filling is done.
   ''' </summary>
   Protected isInit As Boolean = False

   Protected form As GartedorForm
   Protected pos As String
   Protected isNew As Boolean
   Protected both As Boolean
   ''' <summary>
   ''' Working copy that receives the edits; the displayed values come from SituationManager's
   ''' current situation, not from this object.
   ''' </summary>
   Protected tempSit As Situation

   Public Sub New(ByVal isNew As Boolean, ByRef form As GartedorForm, ByVal pos As String, ByVal size As Size, ByVal tempSit As Situation, ByVal isBoth As Boolean)

       Me.form = form
       Me.isNew = isNew
       both = isBoth
       Me.pos = pos
       Me.tempSit = tempSit
       InitializeComponent()
       Me.BackColor = SystemColors.ControlLight
       ' Every displayed value is read from the current situation, so that situation must already
       ' be set before this panel is built.
       Dim img As Image = SituationManager.getInstance().getSituation().getImage()
       pictureBox.Image = img
       Me.Size = size

       Me.Controls.Add(pictureBox)
       workMomentComboBox.Text = CStr(SituationManager.getInstance().getSituation().getName())
       ' Mono's Lines setter does not take Nothing, which a situation without comment holds.
       commentTextBox.Lines() = If(SituationManager.getInstance().getSituation().getComment(), New String() {})

       ' Adds the stored count and unit to the lists when they are not among the preset items, so
       ' the Text assignments below can show them.
       If Not numberOfTimesComboBox.Items.Contains(SituationManager.getInstance.getSituation.getNumberOfTimes) Then
           numberOfTimesComboBox.Items.Add(SituationManager.getInstance.getSituation.getNumberOfTimes)
       End If
       If Not timeUnitComboBox.Items.Contains(SituationManager.getInstance.getSituation.getTimeUnit) Then
           timeUnitComboBox.Items.Add(SituationManager.getInstance.getSituation.getTimeUnit)
       End If

       numberOfTimesComboBox.Text = SituationManager.getInstance.getSituation.getNumberOfTimes
       timeUnitComboBox.Text = SituationManager.getInstance().getSituation().getTimeUnit
       isInit = True
       Me.Controls.Add(pictureBox)
       Me.Controls.Add(cancelButton)
       Me.Controls.Add(okButton)
       Me.Controls.Add(bothButton)
       Me.Controls.Add(workMomentComboBox)
       Me.Controls.Add(numberOfTimesComboBox)
       Me.Controls.Add(timeUnitComboBox)
       Me.Controls.Add(commentTextBox)
       Me.Controls.Add(workMomentLabel)
       Me.Controls.Add(frequencyLabel)
       Me.Controls.Add(commentLabel)
       Me.Controls.Add(slashLabel)
       Me.Controls.Add(Me.saveImageButton)
       Me.saveImageButton.Show()
       Me.saveImageButton.BringToFront()

   End Sub


   ''' <summary>
   ''' Fixed pixel layout. Inputs start at x 235 and end at x 510, the picture's right edge (10 +
   ''' 500); for example 235 + 275 = 510, and the frequency row runs 235 to 345, slash 360 to 380,
   ''' unit 400 to 510.
   ''' </summary>
   Protected Overridable Sub setSizesAndLocations()

       'Bilden
       pictureBox.Location = New Point(10, 10)
       pictureBox.Size = New Size(500, 375)
       'Rubriken Arbetsmoment
       workMomentLabel.Location = New Point(10, 405)
       workMomentLabel.Size = New Size(180, 20)
       'Rubriken Hur ofta sker detta
       frequencyLabel.Location = New Point(10, 435)
       frequencyLabel.Size = New Size(180, 30)
       'Rubriken Kommentar
       commentLabel.Location = New Point(10, 475)
       commentLabel.Size = New Size(180, 20)
       'Fältet för presentation av och inmatning av arbetsmomentet
       workMomentComboBox.Location = New Point(235, 405)
       workMomentComboBox.Size = New Size(275, 20)
       'Fältet för inmatning av frekvens
       numberOfTimesComboBox.Location = New Point(235, 435)
       numberOfTimesComboBox.Size = New Size(110, 20)
       'Fältet för val av frekvens-enhet
       timeUnitComboBox.Location = New Point(400, 435)
       timeUnitComboBox.Size = New Size(110, 20)
       'Fältet för kommentarer
       commentTextBox.Location = New Point(235, 465)
       commentTextBox.Size = New Size(275, 72)
       'Knappen Avbryt
       cancelButton.Location = New Point(310, 560)
       cancelButton.Size = New Size(70, 25)
       'Knappen Ok
       okButton.Location = New Point(140, 560)
       okButton.Size = New Size(70, 25)
       'Knappen för både fysisk och psykosocial bedömning
       bothButton.Location = New Point(225, 560)
       bothButton.Size = New Size(70, 25)
       'The slash that separates the number of times from the time unit
       slashLabel.Location = New Point(360, 432)
       slashLabel.Size = New Size(20, 23)

       ' At 485,360 with size 20 the button ends at 505,380, inside the picture's lower right
       ' corner (which ends at 510,385).
       Me.saveImageButton.Location = New Point(485, 360)
       Me.saveImageButton.Size = New Size(20, 20)
   End Sub

   Public Overridable Sub setText()
       ' Cleared so the frequency defaults set below do not reach tempSit.
       isInit = False
       workMomentLabel.Text = Text_.workMoment & ":"
       frequencyLabel.Text = Text_.HowOftenDoesThisSituationOccur & "?"
       commentLabel.Text = Text_.comment & ":"
       workMomentComboBox.Items.Clear()
       readSituationsToDropList()
       ' Overwrites the count and unit the constructor showed with 0 per hour, whichever runs last
       ' wins.
       numberOfTimesComboBox.Text = "0"
       timeUnitComboBox.Text = Text_.hour
       cancelButton.Text = Text_.cancel
       okButton.Text = Text_.ok
       ' The label offers the other kind of assessment: a physical situation offers psychosocial,
       ' any other offers physical.
       If SituationManager.getInstance.getSituation.isPhysical Then
           bothButton.Text = Text_.psychosocialAsWell
       Else
           bothButton.Text = Text_.physicalAsWell
       End If
       slashLabel.Text = "/"
       isInit = True
   End Sub

   Public Overridable Sub setSize(ByVal size As Size)
       Me.Size = size

   End Sub

   Private Sub readSituationsToDropList()
       Dim sitArray As New ArrayList
       ' The file is read as UTF-16 with one work task per line. Lines equal to "GARTEDOR" are
       ' skipped. Other lines are kept in file order, duplicates included.
       Dim fs As Stream = File.OpenRead(GlobalData.latestSituations)
       Dim sr As New StreamReader(fs, System.Text.Encoding.Unicode)
       Dim situation As String
       While sr.Peek <> -1
           situation = sr.ReadLine()
           If Not situation = "GARTEDOR" Then
               sitArray.Add(situation)
           End If
       End While
       fs.Close()
       sr.Close()
       Dim i As Integer
       ' Entries are added one by one in file order, after the list was cleared in setText.
       For i = 0 To sitArray.Count - 1
           Me.workMomentComboBox.Items.AddRange(New Object() {sitArray(i)})
       Next
   End Sub


   Private Sub okButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okButton.Click
       ' Saves tempSit; the second argument is True for a new situation or a both panel.
       SituationManager.getInstance().setSituation(Me.tempSit, isNew Or both)
       form.setEnabled(True)
       form.isSaved(False)
       ' Only when editing an existing situation in both mode is the info list sorted and its
       ' pointer situation made current.
       If both And Not isNew Then
           SituationsAndInfoManager.getInstance.getInfo.sort()
           Dim newSit As Situation = SituationsAndInfoManager.getInstance.getInfo.setPointer()
           SituationManager.getInstance.setSituation(newSit)

       End If
       form.situationEdited(isNew)
   End Sub

   Private Sub cancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelButton.Click
       ' The edited tempSit is dropped; for new or both panels the pointer situation becomes
       ' current again.
       If isNew Or both Then
           Dim situations As SituationAndFilmInfo = SituationsAndInfoManager.getInstance().getInfo()
           Dim newSit As Situation = situations.setPointer()
           SituationManager.getInstance.setSituation(newSit)
       End If

       ' Returns to the film only for a new situation once the film is initiated; otherwise the
       ' form gets situationEdited(False).
       If GlobalData.isFilmInitiated And isNew Then

           form.backToFilm()

       Else

           form.situationEdited(False)
       End If
   End Sub

   Private Sub bothButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bothButton.Click

       ' Same store as OK, then the form is told whether tempSit is physical so it can go on with
       ' the other kind.
       SituationManager.getInstance().setSituation(Me.tempSit, isNew Or both)
       form.situationEditedPhysAndPsy(isNew, Me.tempSit.isPhysical)

   End Sub

   Private Sub workMomentComboBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles workMomentComboBox.Leave
       ' The typed work task is passed to the disc controller whenever focus leaves the box.
       DiscManager.getInstance.getDiscController.updateSituationFile(workMomentComboBox.Text)
   End Sub

   Private Sub workMomentComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles workMomentComboBox.TextChanged
       workMomentComboBoxTextChanged()
   End Sub

   ''' <summary>
   ''' Empty hook for subclasses; it runs on every text change, including those made during setup,
   ''' since isInit is not checked here.
   ''' </summary>
   Public Overridable Sub workMomentComboBoxTextChanged()


   End Sub


   Private Sub numberOfTimesComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numberOfTimesComboBox.TextChanged
       If isInit Then
           ' Both frequency handlers build a new Frequency from the text of both boxes, so
           ' changing either one replaces the whole pair.
           tempSit.setFrequency(New Frequency(numberOfTimesComboBox.Text, timeUnitComboBox.Text))
       End If
   End Sub

   Private Sub timeUnitComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timeUnitComboBox.TextChanged
       If isInit Then
           tempSit.setFrequency(New Frequency(numberOfTimesComboBox.Text, timeUnitComboBox.Text))
       End If
   End Sub

   Private Sub commentTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commentTextBox.TextChanged
       If isInit Then
           ' The comment is stored as the text box's line array.
           tempSit.setComment(commentTextBox.Lines)
       End If

   End Sub


   Public Function getIsNew() As Boolean
       Return Me.isNew
   End Function

   Public Function isBoth() As Boolean
       Return Me.both
   End Function

   Public Sub disenablePhysAndPsyButton()
       ' The comment box and the OK and cancel buttons stay enabled, so only the comment can still
       ' change.
       Me.bothButton.Enabled = False
       Me.workMomentComboBox.Enabled = False
       Me.numberOfTimesComboBox.Enabled = False
       Me.timeUnitComboBox.Enabled = False


   End Sub

   Private Sub saveImageButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveImageButton.Click
       ' Saving is left to the form, which decides what the current image is.
       Me.form.saveCurrentImage()
   End Sub

End Class
