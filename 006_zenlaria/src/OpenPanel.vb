''' <summary>
''' Shows the current situation and its film information on a Windows Forms panel, lets the user
''' step between situations, and writes the user's edits back to the shared SituationsAndInfoManager
''' and SituationManager singletons. The constructor sets texts and pixel layout, adds every control
''' to the panel or its two tab pages, fills them through updateScreen, and only then sets isInit.
''' Each navigation button moves the SituationManager cursor and then calls updateScreen, which
''' rereads everything from the singletons. The TextChanged handlers act only once isInit is True:
''' they mark the owning form unsaved and copy the new value into the model. Editing, expert-mode,
''' image-saving and menu actions are handed to the owning GartedorForm.
''' </summary>
Public Class OpenPanel
    Inherits System.Windows.Forms.Panel

    ''' <summary>
    ''' Owning form, kept for the unsaved flag, the delete-film-sequence menu item, and the edit,
    ''' mode and save-image actions.
    ''' </summary>
    Private form As GartedorForm
    ''' <summary>
    ''' Stays False while the constructor fills the boxes, so the change handlers ignore that
    ''' filling and neither mark the form unsaved nor write back.
    ''' </summary>
    Private isInit As Boolean
    ''' <summary>
    ''' One tooltip each for the first, next, last, previous, QEC and edit buttons, all set in
    ''' setText; the remaining buttons get none.
    ''' </summary>
    Private tt1 As New System.Windows.Forms.ToolTip, tt2 As New System.Windows.Forms.ToolTip, tt3 As New System.Windows.Forms.ToolTip, tt4 As New System.Windows.Forms.ToolTip, tt5 As New System.Windows.Forms.ToolTip, tt6 As New System.Windows.Forms.ToolTip

    ''' <summary>
    ''' The caller's size is applied after setSizesAndLocations, so it replaces the fixed 790 x 610
    ''' set there.
    ''' </summary>
    Public Sub New(ByRef form As GartedorForm, ByVal size As Size)
        Me.form = form

        InitializeComponent()
        Me.BackColor = SystemColors.ControlLight
        editSitButton.BackColor = SystemColors.Window
        qecButton.BackColor = SystemColors.Window
        afsButton.BackColor = SystemColors.Window
        firstSitButton.BackColor = SystemColors.Window
        nextSitButton.BackColor = SystemColors.Window
        prevSitButton.BackColor = SystemColors.Window
        lastSitButton.BackColor = SystemColors.Window

        ' setText and setSizesAndLocations both read the current situation, so the singletons must
        ' already hold data when the panel is built.
        setText()
        setSizesAndLocations()
        Me.Size = size


        'Lägger till alla komponenter
        Me.Controls.Add(Me.tabcontrol1)
        ' Film info and conclusion sit on the two tab pages; the situation fields below are placed
        ' directly on the panel.
        Me.tabcontrol1.Controls.Add(Me.TabPage1)
        Me.tabcontrol1.Controls.Add(Me.TabPage2)
        Me.Controls.Add(Me.situationNoLabel)

        Me.TabPage1.Controls.Add(Me.subjectLabel)
        Me.TabPage1.Controls.Add(Me.ageLabel)
        Me.TabPage1.Controls.Add(Me.workLabel)
        Me.TabPage1.Controls.Add(Me.placeLabel)
        Me.TabPage1.Controls.Add(Me.dateLabel)
        Me.TabPage1.Controls.Add(Me.commentLabel1)

        Me.Controls.Add(Me.positionLabel)
        Me.Controls.Add(Me.workMomentLabel)
        Me.Controls.Add(Me.frequencyLabel)
        Me.Controls.Add(Me.regionsLabel)
        Me.Controls.Add(Me.commentLabel2)
        Me.Controls.Add(Me.physOrPsyLabel)

        Me.TabPage1.Controls.Add(Me.subjectTextBox)
        Me.TabPage1.Controls.Add(Me.ageTextBox)
        Me.TabPage1.Controls.Add(Me.workTextBox)
        Me.TabPage1.Controls.Add(Me.placeTextBox)
        Me.TabPage1.Controls.Add(Me.DateTimePicker1)
        Me.TabPage1.Controls.Add(Me.commentTextBox1)
        Me.TabPage2.Controls.Add(Me.conclusionTextBox)

        Me.Controls.Add(Me.positionTextBox)
        Me.Controls.Add(Me.workMomentTextBox)
        Me.Controls.Add(Me.numberOfTimesTextBox)
        Me.Controls.Add(Me.answersTextBox)
        Me.Controls.Add(Me.commentTextBox2)
        Me.Controls.Add(Me.pictureBox)
        Me.Controls.Add(Me.firstSitButton)
        Me.Controls.Add(Me.prevSitButton)
        Me.Controls.Add(Me.nextSitButton)
        Me.Controls.Add(Me.lastSitButton)
        Me.Controls.Add(Me.editSitButton)
        Me.Controls.Add(Me.playSeqButton)
        Me.Controls.Add(Me.saveImageButton)
        Me.Controls.Add(Me.qecButton)
        Me.Controls.Add(Me.afsButton)
        ' Must come before isInit = True, or filling the boxes would count as user edits and push
        ' the loaded values back into the model.
        updateScreen()
        isInit = True
    End Sub

    ''' <summary>
    ''' Redraws the panel from the model: picks the expert button, loads the film info and
    ''' conclusion, then loads either the situation fields or blanks with the logo, and finally
    ''' fixes which of the picture box and the two small buttons lie on top.
    ''' </summary>
    Public Sub updateScreen()
        ' QEC takes precedence when both modes are set, and neither button is shown for a
        ' psychosocial situation. Both sit at (480, 400), just right of the edit button.
        If GlobalData.qec And SituationManager.getInstance.getSituation.isPhysical Then
            qecButton.Visible = True
            afsButton.Visible = False
            qecButton.Location = New Point(480, 400)
            qecButton.Size = New System.Drawing.Size(26, 25)

        ElseIf GlobalData.afs And SituationManager.getInstance.getSituation.isPhysical Then
            qecButton.Visible = False
            afsButton.Visible = True
            afsButton.Location = New Point(480, 400)
            afsButton.Size = New System.Drawing.Size(26, 25)
        Else
            afsButton.Visible = False
            qecButton.Visible = False
        End If

        subjectTextBox.Text = SituationsAndInfoManager.getInstance.getInfo.getMovieInfo.getPerson
        ageTextBox.Text = SituationsAndInfoManager.getInstance.getInfo.getMovieInfo.getAge
        workTextBox.Text = SituationsAndInfoManager.getInstance.getInfo.getMovieInfo.getWork
        placeTextBox.Text = SituationsAndInfoManager.getInstance.getInfo.getMovieInfo.getPlace
        DateTimePicker1.Value = SituationsAndInfoManager.getInstance.getInfo.getMovieInfo.getDate
        commentTextBox1.Text = SituationsAndInfoManager.getInstance.getInfo.getMovieInfo.getComment
        ' The conclusion is kept as an array of lines, matching what conclusionTextBox_TextChanged
        ' stores.
        conclusionTextBox.Lines = SituationsAndInfoManager.getInstance.getInfo.getConclusion

        If SituationsAndInfoManager.getInstance.getInfo.hasSituation Then
            ' Shows the current index and then the total, so index 3 of 7 situations gives
            ' Text_.situationNo followed by "3 (7)".
            situationNoLabel.Text = Text_.situationNo & " " & SituationManager.getInstance.getSituation.getSituationIndex & " (" & SituationsAndInfoManager.getInstance.getInfo.getNumberOfSits & ")"
            If SituationManager.getInstance.getSituation.isPhysical Then
                physOrPsyLabel.Text = "(" & Text_.physical & ")"
            Else
                physOrPsyLabel.Text = "(" + Text_.psychosocial + ")"
            End If
            positionTextBox.Text = SituationManager.getInstance.getSituation.getPosition
            workMomentTextBox.Text = SituationManager.getInstance.getSituation.getName
            ' Count and unit are joined with a slash, so 5 times per stored unit reads "5 / " plus
            ' that unit.
            numberOfTimesTextBox.Text = SituationManager.getInstance.getSituation.getNumberOfTimes & " / " & SituationManager.getInstance.getSituation.getTimeUnit
            If SituationManager.getInstance.getSituation.isPhysical Then
                regionsLabel.Text = Text_.bodyRegions & ":"
                ' Physical situations list their body parts; the cast is only reached when
                ' isPhysical is True.
                answersTextBox.Lines = CType(SituationManager.getInstance.getSituation, PhysicalSituation).getBodypartsAsArray
            Else
                regionsLabel.Text = Text_.answers & ":"
                answersTextBox.Lines = getAnswers()
            End If
            ' A missing comment becomes an empty array, which clears the box instead of keeping
            ' the previous situation's text.
            commentTextBox2.Lines = If(SituationManager.getInstance.getSituation.getComment, New String() {})
            pictureBox.Image = SituationManager.getInstance.getSituation.getImage
            ' The delete-sequence menu item is enabled only while the current situation has a film
            ' sequence.
            If SituationManager.getInstance.getSituation.hasFilmSeq Then
                form.menuDeleteFilmSeq.Enabled = True
            Else
                form.menuDeleteFilmSeq.Enabled = False
            End If
        Else
            situationNoLabel.Text = Text_.noSituation
            positionTextBox.Text = ""
            workMomentTextBox.Text = ""
            numberOfTimesTextBox.Text = ""
            answersTextBox.Text = ""
            commentTextBox2.Text = ""
            ' With no situation the picture shows the logo metafile, loaded again from
            ' GlobalData.vidarlogo on each redraw.
            Dim pic As New System.Drawing.Imaging.Metafile(GlobalData.vidarlogo)
            pictureBox.Image = pic
        End If
        ' The play button lies inside the picture box area, so bringing the picture box to the
        ' front covers it when there is no sequence.
        If SituationManager.getInstance.getSituation.hasFilmSeq Then
            playSeqButton.Show()
            playSeqButton.BringToFront()
        Else
            pictureBox.BringToFront()
        End If
        ' Brought to the front after the picture box, so the save button stays visible in both
        ' cases.
        saveImageButton.Show()
        saveImageButton.BringToFront()
    End Sub

    ''' <summary>
    ''' Builds the lines of the question text to show for a psychological situation, keeping only
    ''' the lines whose index appears in the situation's answers, ranked by the level from
    ''' GlobalData.getNumberOf_. Level-1 lines are numbered 0, 1, 2 ... by answerIndex. Level-4
    ''' lines under a level-1 line are coded as 100 + parent * 10 + position: under the third
    ''' level-1 line (parent 2) the second level-4 line has code 121.
    ''' </summary>
    Private Function getAnswers() As String()
        Dim index As Integer
        Dim answers As ArrayList = CType(SituationManager.getInstance.getSituation(), PsychologicalSituation).getAnswers()
        Dim returnList As New ArrayList
        Dim underIndex As Integer = 0, answerIndex As Integer
        Dim textFileName As String
        Dim line As String
        Dim returnVector As String()
        'Create textFileName
        If SituationsAndInfoManager.getInstance.getInfo.getFileName <> "" Then
            ' Swaps the last three characters of the loaded file name for "txt", so "study.abc"
            ' becomes "study.txt"; names shorter than three characters make Substring throw.
            textFileName = SituationsAndInfoManager.getInstance.getInfo.getFileName
            textFileName = textFileName.Substring(0, textFileName.Length - 3)
            textFileName += "txt"
            If Not System.IO.File.Exists(textFileName) Then
                ' Fallback: GlobalData.textFile minus its last four characters plus "Q.txt", so
                ' "questions.txt" becomes "questionsQ.txt".
                textFileName = GlobalData.textFile.Substring(0, GlobalData.textFile.Length - 4) & "Q.txt"
            End If
        Else
            textFileName = GlobalData.textFile.Substring(0, GlobalData.textFile.Length - 4) & "Q.txt"
        End If
        'Läser in textfilen och lägger till alla svar som finns i loggfilen 
        Dim myFile As System.IO.Stream = System.IO.File.OpenRead(textFileName)
        ' The text file is read as UTF-16 (Encoding.Unicode).
        Dim myreader As New System.IO.StreamReader(myFile, System.Text.Encoding.Unicode)
        While myreader.Peek <> -1
            line = myreader.ReadLine
            ' Level-0 lines are always shown, whatever was answered. Level-2 lines, level-3 lines
            ' without GlobalData.allowFollowing, and levels above 4 are never shown.
            If GlobalData.getNumberOf_(line) = 0 Then
                returnList.Add(line)
            ElseIf GlobalData.getNumberOf_(line) = 1 Then
                ' answerIndex starts at 0, so the first level-1 line is answer 0.
                If answers.Contains(answerIndex) Then
                    returnList.Add(line)
                End If
                answerIndex += 1
                ' Each level-1 line starts a new group, so the position of its level-4 lines
                ' restarts at 0.
                underIndex = 0
            ElseIf GlobalData.getNumberOf_(line) = 3 And GlobalData.allowFollowing Then
                ' answerIndex has already been advanced past the parent, so answerIndex - 1 is the
                ' level-1 line this follows.
                If answers.Contains(answerIndex - 1) Then 'Om denna är vald, visa!
                    returnList.Add(line)
                End If
            ElseIf GlobalData.getNumberOf_(line) = 4 Then
                If answers.Contains(100 + (answerIndex - 1) * 10 + underIndex) Then
                    returnList.Add(line)
                End If
                ' Counts every level-4 line, shown or not, so the codes stay aligned with the
                ' file's order.
                underIndex += 1
            End If
        End While
        myreader.Close()
        ' After the loop answerIndex equals the number of level-1 lines, and that extra index
        ' stands for the situation's own free alternative, added with a leading space.
        If answers.Contains(answerIndex) Then
            returnList.Add(" " + CType(SituationManager.getInstance.getSituation(), PsychologicalSituation).getAnythingAlternative)
        End If

        ' An empty list gives ReDim(-1), which is a zero-length array, so the answers box is
        ' simply cleared.
        ReDim returnVector(returnList.Count - 1)
        For index = 0 To returnList.Count - 1
            returnVector(index) = CType(returnList.Item(index), String)
        Next
        Return returnVector
    End Function

    ''' <summary>
    ''' Fixed pixel layout: a 500 x 375 picture in the top left, a navigation row at y = 400 below
    ''' it, a right-hand column of situation fields at x = 540, and the tab control along the
    ''' bottom.
    ''' </summary>
    Private Sub setSizesAndLocations()
        Me.Size = New System.Drawing.Size(790, 610)
        pictureBox.Location = New System.Drawing.Point(10, 10)
        pictureBox.Size = New System.Drawing.Size(500, 375)
        tabcontrol1.Location = New System.Drawing.Point(20, 470)
        tabcontrol1.Size = New System.Drawing.Size(780, 135)
        situationNoLabel.Location = New System.Drawing.Point(189, 405)
        situationNoLabel.Size = New System.Drawing.Size(140, 20)
        subjectLabel.Location = New System.Drawing.Point(25, 10)
        subjectLabel.Size = New System.Drawing.Size(220, 20)
        ageLabel.Location = New System.Drawing.Point(25, 55)
        ageLabel.Size = New System.Drawing.Size(60, 20)
        workLabel.Location = New System.Drawing.Point(280, 10)
        workLabel.Size = New System.Drawing.Size(220, 20)
        placeLabel.Location = New System.Drawing.Point(280, 55)
        placeLabel.Size = New System.Drawing.Size(220, 20)
        dateLabel.Location = New System.Drawing.Point(105, 55)
        dateLabel.Size = New System.Drawing.Size(135, 20)
        commentLabel1.Location = New System.Drawing.Point(535, 10)
        commentLabel1.Size = New System.Drawing.Size(220, 20)
        positionLabel.Location = New System.Drawing.Point(540, 10)
        positionLabel.Size = New System.Drawing.Size(230, 20)
        workMomentLabel.Location = New System.Drawing.Point(540, 55)
        workMomentLabel.Size = New System.Drawing.Size(230, 20)
        frequencyLabel.Location = New System.Drawing.Point(540, 100)
        frequencyLabel.Size = New System.Drawing.Size(230, 20)
        regionsLabel.Location = New System.Drawing.Point(540, 145)
        regionsLabel.Size = New System.Drawing.Size(230, 20)
        commentLabel2.Location = New System.Drawing.Point(540, 280)
        commentLabel2.Size = New System.Drawing.Size(230, 20)
        physOrPsyLabel.Location = New System.Drawing.Point(189, 430)
        physOrPsyLabel.Size = New System.Drawing.Size(140, 20)
        subjectTextBox.Location = New System.Drawing.Point(25, 30)
        subjectTextBox.Size = New System.Drawing.Size(220, 20)
        ageTextBox.Location = New System.Drawing.Point(25, 75)
        ageTextBox.Size = New System.Drawing.Size(65, 20)
        workTextBox.Location = New System.Drawing.Point(280, 30)
        workTextBox.Size = New System.Drawing.Size(220, 20)
        placeTextBox.Location = New System.Drawing.Point(280, 75)
        placeTextBox.Size = New System.Drawing.Size(220, 20)
        DateTimePicker1.Location = New System.Drawing.Point(110, 75)
        DateTimePicker1.Size = New System.Drawing.Size(135, 20)
        commentTextBox1.Location = New System.Drawing.Point(535, 30)
        commentTextBox1.Size = New System.Drawing.Size(220, 65)
        conclusionTextBox.Location = New System.Drawing.Point(10, 10)
        conclusionTextBox.Size = New System.Drawing.Size(750, 90)
        positionTextBox.Location = New System.Drawing.Point(540, 30)
        positionTextBox.Size = New System.Drawing.Size(255, 20)
        workMomentTextBox.Location = New System.Drawing.Point(540, 75)
        workMomentTextBox.Size = New System.Drawing.Size(255, 20)
        numberOfTimesTextBox.Location = New System.Drawing.Point(540, 120)
        numberOfTimesTextBox.Size = New System.Drawing.Size(255, 20)
        answersTextBox.Location = New System.Drawing.Point(540, 165)
        answersTextBox.Size = New System.Drawing.Size(255, 110)
        commentTextBox2.Location = New System.Drawing.Point(540, 300)
        commentTextBox2.Size = New System.Drawing.Size(255, 86)
        firstSitButton.Location = New System.Drawing.Point(122, 400)
        firstSitButton.Size = New System.Drawing.Size(26, 25)
        prevSitButton.Location = New System.Drawing.Point(157, 400)
        prevSitButton.Size = New System.Drawing.Size(26, 25)
        nextSitButton.Location = New System.Drawing.Point(337, 400)
        nextSitButton.Size = New System.Drawing.Size(26, 25)
        lastSitButton.Location = New System.Drawing.Point(372, 400)
        lastSitButton.Size = New System.Drawing.Size(26, 25)
        editSitButton.Location = New System.Drawing.Point(445, 400)
        editSitButton.Size = New System.Drawing.Size(26, 25)
        ' Same choice as in updateScreen; only placement is set here, and visibility is left to
        ' updateScreen.
        If GlobalData.qec And SituationManager.getInstance.getSituation.isPhysical Then
            qecButton.Location = New Point(480, 400)
            qecButton.Size = New System.Drawing.Size(26, 25)
        ElseIf GlobalData.afs And SituationManager.getInstance.getSituation.isPhysical Then
            afsButton.Location = New Point(480, 400)
            afsButton.Size = New System.Drawing.Size(26, 25)
        End If
        ' Both small buttons sit in the bottom-right corner of the picture box (which spans x 10
        ' to 510, y 10 to 385), so their visibility depends on z-order.
        playSeqButton.Location = New Point(455, 360)
        playSeqButton.Size = New System.Drawing.Size(20, 20)
        playSeqButton.Show()
        playSeqButton.BringToFront()
        saveImageButton.Location = New Point(485, 360)
        saveImageButton.Size = New System.Drawing.Size(20, 20)
        saveImageButton.Show()
        saveImageButton.BringToFront()
    End Sub

    ''' <summary>
    ''' Applies every caption and tooltip from Text_. It is public, so callers can run it again
    ''' after construction. regionsLabel always gets the body-regions caption here, and updateScreen
    ''' switches it to the answers caption for psychological situations.
    ''' </summary>
    Public Sub setText()
        TabPage1.Text = Text_.filminfo
        TabPage2.Text = Text_.conclusion

        If SituationsAndInfoManager.getInstance.getInfo.hasSituation Then
            situationNoLabel.Text = Text_.situationNo & " " & SituationManager.getInstance.getSituation.getSituationIndex & " (" & SituationsAndInfoManager.getInstance.getInfo.getNumberOfSits & ")"
        Else
            situationNoLabel.Text = Text_.noSituation
        End If
        subjectLabel.Text = Text_.subject & ":"
        ageLabel.Text = Text_.age & ":"
        workLabel.Text = Text_.typeOfWork & ":"
        placeLabel.Text = Text_.placeOfWork & ":"
        dateLabel.Text = Text_.date_ & ":"
        commentLabel1.Text = Text_.background & ":"
        positionLabel.Text = Text_.positionOnTape & ":"
        workMomentLabel.Text = Text_.workMoment & ":"
        frequencyLabel.Text = Text_.frequency & ":"
        regionsLabel.Text = Text_.bodyRegions & ":"
        commentLabel2.Text = Text_.comment & ":"

        tt1.SetToolTip(Me.firstSitButton, Text_.firstSit)
        tt2.SetToolTip(Me.nextSitButton, Text_.nextSit)
        tt3.SetToolTip(Me.lastSitButton, Text_.lastSit)
        tt4.SetToolTip(Me.prevSitButton, Text_.prevSit)
        tt5.SetToolTip(Me.qecButton, Text_.expertButton)
        tt6.SetToolTip(Me.editSitButton, Text_.edit)
    End Sub

    ''' <summary>
    ''' Each navigation handler moves the shared cursor first and then redraws, since updateScreen
    ''' reads whatever situation is current.
    ''' </summary>
    Private Sub firstSitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles firstSitButton.Click
        SituationManager.getInstance.firstSituation()
        updateScreen()
    End Sub

    Private Sub prevSitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prevSitButton.Click
        SituationManager.getInstance.previousSituation()
        updateScreen()
    End Sub

    Private Sub nextSitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextSitButton.Click
        SituationManager.getInstance.nextSituation()
        updateScreen()
    End Sub

    Private Sub lastSitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lastSitButton.Click
        SituationManager.getInstance.lastSituation()
        updateScreen()
    End Sub

    ''' <summary>
    ''' Resizes the panel only; child positions stay as set in setSizesAndLocations.
    ''' </summary>
    Public Sub setSize(ByVal size As Size)
        Me.Size = size
    End Sub

    ''' <summary>
    ''' Each field handler follows the same rule: after construction, flag the form unsaved, then
    ''' copy the value into the film info.
    ''' </summary>
    Private Sub subjectTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subjectTextBox.TextChanged
        If isInit Then
            form.isSaved(False)
            SituationsAndInfoManager.getInstance.getInfo.getMovieInfo.setPerson(subjectTextBox.Text)
        End If
    End Sub

    Private Sub workTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles workTextBox.TextChanged
        If isInit Then
            form.isSaved(False)
            SituationsAndInfoManager.getInstance.getInfo.getMovieInfo.setWork(workTextBox.Text)
        End If
    End Sub

    Private Sub placeTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles placeTextBox.TextChanged
        If isInit Then
            form.isSaved(False)
            SituationsAndInfoManager.getInstance.getInfo.getMovieInfo.setPlace(placeTextBox.Text)
        End If
    End Sub

    Private Sub commentTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commentTextBox1.TextChanged
        If isInit Then
            form.isSaved(False)
            SituationsAndInfoManager.getInstance.getInfo.getMovieInfo.setComment(commentTextBox1.Text)
        End If
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        If isInit Then
            form.isSaved(False)
            SituationsAndInfoManager.getInstance.getInfo.getMovieInfo.setDate(DateTimePicker1.Value)
        End If
    End Sub

    Private Sub ageTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ageTextBox.TextChanged
        If isInit Then
            form.isSaved(False)
            ' Age is stored as typed text; nothing here checks that it is numeric.
            SituationsAndInfoManager.getInstance.getInfo.getMovieInfo.setAge(ageTextBox.Text)
        End If
    End Sub

    Private Sub editSitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editSitButton.Click
        ' Editing is done by the owning form; this panel shows the result only after a later
        ' updateScreen.
        form.editSituation()
    End Sub

    Private Sub playSeqButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playSeqButton.Click
        ' Writes the stored sequence to temp.avi in the working directory and then opens a Seq
        ' window, which opens even when the sequence is empty.
        Dim file As String = SituationManager.getInstance.getSituation.getFilmSeq
        If file.Length > 0 Then
            ' Deleted first because FileMode.CreateNew throws if the file already exists.
            If System.IO.File.Exists("temp.avi") Then
                System.IO.File.Delete("temp.avi")
            End If
            Dim fs As New System.IO.FileStream("temp.avi", IO.FileMode.CreateNew, IO.FileAccess.Write, IO.FileShare.None)
            ' Code page 1252 turns the stored sequence text back into its bytes, as getFilmSeq read
            ' them. WriteLine also appends a line break after the stored sequence text.
            Dim sw As New IO.StreamWriter(fs, System.Text.Encoding.GetEncoding(1252))
            sw.WriteLine(file)
            sw.Flush()
            sw.Close()
            fs.Close()
            sw.Close()
        End If
        Dim seq As New Seq
        ' The window is placed over the picture box: PointToScreen turns the panel-relative
        ' location into screen coordinates.
        seq.Location = Me.PointToScreen(Me.pictureBox.Location)
        seq.Show()
    End Sub

    ''' <summary>
    ''' Removes the sequence from the current situation, hides the play button and disables the menu
    ''' item. No redraw follows, so the z-order stays as updateScreen left it.
    ''' </summary>
    Public Sub deleteSequence()
        SituationManager.getInstance.getSituation.deleteFilmSeq()
        Me.playSeqButton.Hide()
        form.menuDeleteFilmSeq.Enabled = False
    End Sub

    Private Sub qecButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qecButton.Click
        ' Mode switching is handled by the owning form.
        form.setQecMode()
    End Sub

    Private Sub afsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles afsButton.Click
        form.setAfsMode(False, True)
    End Sub


    ''' <summary>
    ''' Mode 1 shows the QEC button, mode 2 shows the AFS button, and any other value hides both.
    ''' Unlike updateScreen, this ignores whether the situation is physical.
    ''' </summary>
    Public Sub setexpertMode(ByVal mode As Integer)
        If mode = 1 Then
            qecButton.Location = New Point(480, 400)
            qecButton.Size = New System.Drawing.Size(26, 25)
            qecButton.Visible = True
            afsButton.Visible = False
        ElseIf mode = 2 Then
            afsButton.Location = New Point(480, 400)
            afsButton.Size = New System.Drawing.Size(26, 25)
            afsButton.Visible = True
            qecButton.Visible = False
        Else
            qecButton.Visible = False
            afsButton.Visible = False
        End If
    End Sub

    Private Sub conclusionTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles conclusionTextBox.TextChanged
        If isInit Then
            form.isSaved(False)
            ' Stored as an array of lines, matching how updateScreen loads conclusionTextBox.
            SituationsAndInfoManager.getInstance.getInfo.setConclusion(conclusionTextBox.Lines)
        End If
    End Sub

    Private Sub saveImageButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveImageButton.Click
        ' The owning form saves the current image.
        form.saveCurrentImage()
    End Sub
End Class
