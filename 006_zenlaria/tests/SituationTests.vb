''' <summary>
''' Round trips an analysis through save and open, and drives the main window to create, edit,
''' delete and save situations, checking what lands in the shared analysis info. Every test works
''' through the process-wide SituationsAndInfoManager, SituationManager, DiscManager and GlobalData
''' singletons. Tests therefore either call resetInfo or start the demo through Ui.start, and
''' restore the language when they change it. filmSeqOfAllBytes writes seq.avi and reads it back the
''' way a recorded sequence is read. answer arms a timer that presses a button in a dialog, and it
''' must be called before the call that opens that dialog, because the dialog blocks until a button
''' is pressed.
''' </summary>
Public Class SituationTests

    ' A seq.avi of every byte value, read by getFilmSeq as record() does.
    Private Function filmSeqOfAllBytes() As String
        ' Every value from 0 to 255 is written, so the comparison through code page 1252 shows
        ' whether any byte is lost in the string round trip.
        Dim bytes(255) As Byte
        For i As Integer = 0 To 255
            bytes(i) = CByte(i)
        Next
        File.WriteAllBytes("seq.avi", bytes)
        ' getFilmSeq reads seq.avi from the working directory, the same file the byte comparisons
        ' read.
        Return DiscManager.getInstance.getDiscController.getFilmSeq()
    End Function

    <Fact>
    Public Sub SavedAnalysisOpensWithWhatWasSaved()
        ' English is set because the frequency text is expected as "3/week"; resetInfo starts from
        ' an empty analysis.
        Text_.english()
        SituationsAndInfoManager.getInstance.resetInfo()
        Dim info As SituationAndFilmInfo = SituationsAndInfoManager.getInstance.getInfo
        info.setMovieinfo("Anna", "Store", New Date(2024, 3, 5), "41", "Picking", "short")
        Dim phys As New PhysicalSituation
        phys.setName("Lift")
        phys.setPosition("00:01:02")
        phys.setFrequency(New Frequency("3", "week"))
        phys.setComment(New String() {"one", "two"})
        ' A single red pixel in an 8 by 6 bitmap checks that the image content, not only its size,
        ' survives saving.
        Dim img As New Bitmap(8, 6)
        img.SetPixel(2, 3, Color.Red)
        phys.setImage(img)
        phys.addBodypart(New Bodypart(Bodypart.NECK, 10))
        ' A pain of 0.5 checks that fractional values are kept, not rounded to whole numbers.
        phys.addBodypart(New Bodypart(Bodypart.LOWER_BACK, 0.5))
        phys.setFilmSeq(filmSeqOfAllBytes())
        info.addSit(phys)
        Dim psy As New PsychologicalSituation
        psy.setName("Call")
        psy.setPosition("00:02:00")
        psy.setImage(New Bitmap(8, 6))
        psy.setAnswer(2)
        psy.setAnswer(5)
        ' An empty comment array must come back empty, as the Assert.Empty below requires.
        psy.setComment(New String() {})
        info.addSit(psy)
        info.setConclusion(New String() {"first", "second"})
        info.setFileName(Path.GetFullPath("saved.vid"))
        DiscManager.getInstance.getDiscController.saveInfo()

        ' The info is reset before opening, so every value asserted below must come from the file
        ' rather than from objects still in memory.
        SituationsAndInfoManager.getInstance.resetInfo()
        DiscManager.getInstance.getDiscController.openInfo("saved.vid")

        ' Re-read because resetInfo replaced the info object; the old variable still points at the
        ' one that was saved.
        info = SituationsAndInfoManager.getInstance.getInfo
        Assert.Equal("Anna", info.getMovieInfo.getPerson)
        Assert.Equal(New Date(2024, 3, 5), info.getMovieInfo.getDate)
        Dim p As PhysicalSituation = info.getSits(0)
        Assert.Equal("Lift", p.getName)
        Assert.Equal("3/week", p.getFrequency.asString)
        Assert.Equal(New String() {"one", "two"}, p.getComment)
        Assert.Equal(Bodypart.NECK, p.getBodypartAt(0))
        Assert.Equal(10.0, p.getBodypartPainAt(0))
        Assert.Equal(0.5, p.getBodypartPainAt(1))
        Assert.Equal(New String() {"first", "second"}, info.getConclusion)
        Assert.Equal(Color.Red.ToArgb, CType(p.getImage, Bitmap).GetPixel(2, 3).ToArgb)
        Assert.Equal(File.ReadAllBytes("seq.avi"), System.Text.Encoding.GetEncoding(1252).GetBytes(p.getFilmSeq))
        Dim q As PsychologicalSituation = info.getSits(1)
        ' Compared as an Object array, so the answers must come back as boxed integers in their
        ' original order.
        Assert.Equal(New Object() {2, 5}, q.getAnswers.ToArray)
        Assert.Empty(q.getComment)
        Assert.False(q.hasFilmSeq)
    End Sub

    <Fact>
    Public Sub NewPhysicalSituationFromTheFilmKeepsItsSequence()
        Dim form = Ui.start()
        Dim info As SituationAndFilmInfo = SituationsAndInfoManager.getInstance.getInfo
        Dim before As Integer = info.getNumberOfSits
        Ui.click(form.toolbarLeft, 0)
        ' With this menu item checked, the new situation takes the film sequence, which must equal
        ' the bytes of seq.avi in the working directory when it is checked.
        form.menuSaveFilmSeq.Checked = True
        Ui.click(form.toolbarLeft, 2)
        Dim panel = CType(form.Panel1.Controls(0), PhysicalSituationPanel)
        panel.workMomentComboBox.Text = "Packing"
        panel.okButton.PerformClick()
        ' The new situation is appended, so it sits at the old count's index.
        Assert.Equal(before + 1, info.getNumberOfSits)
        Dim added As Situation = info.getSits(before)
        Assert.Equal("Packing", added.getName)
        Assert.Equal(File.ReadAllBytes("seq.avi"), System.Text.Encoding.GetEncoding(1252).GetBytes(added.getFilmSeq))
        Assert.True(form.VideoCap.Visible)
        form.Close()
    End Sub

    ' The panel shows the situation it edits, but writes to tempSit only what the user changes.
    <Fact>
    Public Sub SituationPanelWritesFrequencyOnlyWhenEdited()
        Text_.english()
        SituationsAndInfoManager.getInstance.resetInfo()
        Dim sit As New PhysicalSituation
        sit.setImage(New Bitmap(8, 6))
        ' Trace: the panel opens on 3/week and leaves it alone; after only the number box is set
        ' to 5, the frequency reads 5/hour, so the unit written with an edit is the panel's, not
        ' the situation's week.
        sit.setFrequency(New Frequency("3", Text_.week))
        SituationManager.getInstance.setSituation(sit)
        Dim panel As New PhysicalSituationPanel(False, Nothing, "", New Size(840, 612), sit, False, False, True)
        Assert.Equal("3/week", sit.getFrequency.asString)

        panel.Controls.Find("numberOfTimesComboBox", True)(0).Text = "5"
        Assert.Equal("5/hour", sit.getFrequency.asString)
    End Sub

    <Fact>
    Public Sub BodypartsPanelShowsTheRatedPartsOnly()
        Text_.english()
        Dim sit As New PhysicalSituation
        sit.addBodypart(New Bodypart(Bodypart.LEFT_KNEE, 10))
        Dim panel As New BodypartsPanel(Nothing, False, sit)
        Dim knee As Label = panel.Controls.Find("leftKneeLabel", True)(0)
        ' A rated part shows its pain value, here 10, in a label 32 wide; the unrated neck label
        ' stays empty.
        Assert.Equal("10", knee.Text)
        Assert.Equal(32, knee.Width)
        Assert.Equal("", panel.Controls.Find("neckLabel", True)(0).Text)
    End Sub

    ' Deleting moves to the following situation and renumbers those after it.
    <Fact>
    Public Sub DeletingASituationMovesToTheNextOne()
        SituationsAndInfoManager.getInstance.resetInfo()
        Dim info As SituationAndFilmInfo = SituationsAndInfoManager.getInstance.getInfo
        For Each name As String In New String() {"a", "b", "c"}
            ' Each pass makes a new situation, names it and stores it, and its position grows with
            ' the situation count, so the three positions stay in ascending order.
            SituationManager.getInstance.makeSituation(True)
            SituationManager.getInstance.getSituation.setName(name)
            SituationManager.getInstance.getSituation.setPosition("00:00:0" & info.getNumberOfSits)
            SituationManager.getInstance.setSituation(SituationManager.getInstance.getSituation, True)
        Next
        SituationManager.getInstance.setSituation(info.firstSituation)
        SituationManager.getInstance.nextSituation()

        ' Trace: b, the middle one, is deleted, so c becomes current with index 2; deleting c, now
        ' the last, leaves a as current because nothing follows.
        SituationManager.getInstance.deleteSituation()
        Assert.Equal("c", SituationManager.getInstance.getSituation.getName)
        Assert.Equal(2, SituationManager.getInstance.getSituation.getSituationIndex)
        SituationManager.getInstance.deleteSituation()
        Assert.Equal("a", SituationManager.getInstance.getSituation.getName)
    End Sub

    <Fact>
    Public Sub NewAnalysisGetsTheLastSavedMovieInfo()
        Dim form = Ui.start()
        ' Stores the demo's movie info; the new analysis opened next must start with that place
        ' filled in, with no situations, and marked unsaved.
        DiscManager.getInstance.getDiscController.saveMovieInfo()
        Ui.click(form.toolbarUp, 0)
        Dim panel = CType(form.Panel1.Controls(0), MovieDialogPanel)
        Assert.Equal(0, SituationsAndInfoManager.getInstance.getInfo.getNumberOfSits)
        panel.okButton.PerformClick()
        Assert.Equal("Verkstaden", SituationsAndInfoManager.getInstance.getInfo.getMovieInfo.getPlace)
        Assert.Equal("Verkstaden", panel.placeBox.Text)
        Assert.False(GlobalData.isSaved)
        form.Close()
    End Sub

    ' Presses the button with this text in the message box the next call shows, or in the window
    ' with the given title (forms left hidden by earlier tests, such as the printing progress with
    ' its Cancel, are passed by).
    Private Sub answer(ByVal text As String, Optional ByVal title As String = Nothing)
        ' Every 200 ms the open forms are scanned for a visible button with this text among the
        ' form's direct controls. The first match stops the timer before being pressed, so each
        ' call answers exactly one dialog. Ticks still arrive while a modal dialog runs its own
        ' message loop.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   ' With a title given, forms with other titles are passed by, so
                                   ' a message box open at the same time is left to another armed
                                   ' answer.
                                   If title IsNot Nothing AndAlso f.Text <> title Then Continue For
                                   For Each c As Control In f.Controls
                                       If TypeOf c Is Button AndAlso c.Visible AndAlso c.Text = text Then t.Stop() : CType(c, Button).PerformClick() : Return
                                   Next
                               Next
                           End Sub
        t.Start()
    End Sub

    <Fact>
    Public Sub PhysicalSituationAlsoPsychosocialMakesItsTwin()
        Dim form = Ui.start()
        Dim info As SituationAndFilmInfo = SituationsAndInfoManager.getInstance.getInfo
        Dim before As Integer = info.getNumberOfSits
        Ui.click(form.toolbarLeft, 0)
        Ui.click(form.toolbarDown, 10)
        Dim phys = CType(form.Panel1.Controls(0), PhysicalSituationPanel)
        phys.workMomentComboBox.Text = "Packing"
        ' This button leads on to a psychosocial panel; its OK stores the physical situation and a
        ' psychosocial twin with the same name and position at the next two indexes.
        phys.bothButton.PerformClick()
        CType(form.Panel1.Controls(0), PsychicSituationPanel).okButton.PerformClick()
        Dim a As Situation = info.getSits(before), b As Situation = info.getSits(before + 1)
        Assert.True(a.isPhysical)
        Assert.False(b.isPhysical)
        Assert.Equal("Packing", b.getName)
        Assert.Equal(a.getPosition, b.getPosition)
        Assert.True(form.VideoCap.Visible)
        form.Close()
    End Sub

    <Fact>
    Public Sub AfsSituationFromTheFilmKeepsItsAssessment()
        Dim form = Ui.start()
        Dim info As SituationAndFilmInfo = SituationsAndInfoManager.getInstance.getInfo
        form.menuAFS.PerformClick()
        Ui.click(form.toolbarLeft, 0)
        Ui.click(form.toolbarDown, 16)
        Dim phys = CType(form.Panel1.Controls(0), PhysicalSituationPanel)
        phys.workMomentComboBox.Text = "Packing"
        ' In AFS mode the both button is disabled, and the AFS button opens the expert panel. Its
        ' OK returns to the physical panel, whose own OK appends the situation with the assessment
        ' set on the lift page.
        Assert.False(phys.bothButton.Enabled)
        phys.afsButton.PerformClick()
        Dim expert = CType(form.Panel1.Controls(0), ExpertPanel)
        Dim lift = CType(expert.tabControl.TabPages(0), LiftPanel)
        lift.radiobutton12.PerformClick()
        lift.radiobutton24.PerformClick()
        expert.okButton.PerformClick()
        CType(form.Panel1.Controls(0), PhysicalSituationPanel).okButton.PerformClick()
        Dim added As PhysicalSituation = info.getSits(info.getNumberOfSits - 1)
        Assert.Equal("Packing", added.getName)
        Assert.Equal(3, added.getExpertData.getAfsAnswer(2))
        form.menuAFS.PerformClick()
        form.Close()
    End Sub

    <Fact>
    Public Sub PsychosocialSituationAsksTheQuestionsOfTheLanguage()
        Dim form = Ui.start()
        form.menuEnglish.PerformClick()
        Ui.click(form.toolbarLeft, 0)
        Ui.click(form.toolbarDown, 11)
        Dim psy = CType(form.Panel1.Controls(0), PsychicSituationPanel)
        ' The questions panel is taken as the psychosocial panel's last control.
        Dim q = CType(psy.Controls(psy.Controls.Count - 1), QuestionsPanel)
        Dim tooHigh = CType(q.Controls("altBox0"), CheckBox)
        Assert.Equal("Too high", tooHigh.Text)
        tooHigh.Checked = True
        Dim nowAndThen = CType(q.Controls("folAlt1alt0"), CheckBox)
        Assert.Equal("Now and then during the week", nowAndThen.Text)
        For Each c As Control In q.Controls
            ' Any control with this question text must start below the follow-up alternative, so
            ' the follow-up rows push the next question down.
            If c.Text = "Do you get support from colleagues and managers?" Then Assert.True(c.Top >= nowAndThen.Bottom)
        Next
        nowAndThen.Checked = True
        psy.workMomentComboBox.Text = "Call"
        psy.okButton.PerformClick()
        Dim added As PsychologicalSituation = SituationManager.getInstance.getSituation
        ' One main alternative and one follow-up alternative are ticked, and they are stored as 0
        ' and 101.
        Assert.Equal(New Object() {0, 101}, added.getAnswers.ToArray)
        form.Close()
        ' Swedish is restored because the language is process-wide state shared with later tests.
        Text_.swedish()
    End Sub

    ''' <summary>
    ''' A questionnaire of the analysis's own, beside its file, with more than ten alternatives and a
    ''' note under a follow-up alternative.
    ''' </summary>
    <Fact>
    Public Sub OwnQuestionnaireWithElevenAlternativesAndFollowUpNotes()
        Dim lines As New ArrayList From {"Which?"}
        ' Eleven alternatives, A0 to A10, each indented one space under the question, followed by
        ' deeper-indented follow-up lines; the file is written as UTF-16.
        For i As Integer = 0 To 10
            lines.Add(" A" & i)
        Next
        lines.AddRange(New String() {"   How often?", "    Daily", "     every shift"})
        File.WriteAllLines("own.txt", CType(lines.ToArray(GetType(String)), String()), System.Text.Encoding.Unicode)
        Dim form = Ui.start()
        ' The file name places the analysis next to own.txt, which is the questionnaire these
        ' assertions expect to be shown.
        SituationsAndInfoManager.getInstance.getInfo.setFileName(Path.GetFullPath("own.vid"))
        Ui.click(form.toolbarLeft, 0)
        Ui.click(form.toolbarDown, 11)
        Dim psy = CType(form.Panel1.Controls(0), PsychicSituationPanel)
        Dim q = CType(psy.Controls(psy.Controls.Count - 1), QuestionsPanel)
        CType(q.Controls("altBox10"), CheckBox).Checked = True
        Dim daily = CType(q.Controls("folAlt0alt10"), CheckBox)
        Assert.True(daily.Visible)
        Dim note As Control = Nothing
        For Each c As Control In q.Controls
            If c.Text = "(every shift)" Then note = c
        Next
        Assert.True(note IsNot Nothing AndAlso note.Visible AndAlso note.Top >= daily.Bottom)
        ' The alternative after altBox10 must start below the note, so the follow-up block under
        ' the last file alternative pushes later rows down.
        Assert.True(q.Controls("altBox11").Top > note.Top)
        daily.Checked = True
        CType(q.Controls("altBox11"), CheckBox).Checked = True
        psy.workMomentComboBox.Text = "Call"
        psy.okButton.PerformClick()
        ' Ticking altBox10, its follow-up and altBox11 is stored as 10, 200 and 11, in that order.
        Assert.Equal(New Object() {10, 200, 11}, CType(SituationManager.getInstance.getSituation, PsychologicalSituation).getAnswers.ToArray)
        form.editSituation()
        ' editSituation rebuilds the panel, so the questions panel is looked up again and must
        ' show the stored answers ticked.
        q = CType(form.Panel1.Controls(0).Controls(form.Panel1.Controls(0).Controls.Count - 1), QuestionsPanel)
        Assert.True(CType(q.Controls("folAlt0alt10"), CheckBox).Checked And CType(q.Controls("altBox11"), CheckBox).Checked)
        form.Close()
    End Sub

    <Fact>
    Public Sub EditAndDeleteFromTheOpenView()
        Dim form = Ui.start()
        Dim info As SituationAndFilmInfo = SituationsAndInfoManager.getInstance.getInfo
        Ui.click(form.toolbarUp, 9)
        Dim panel = CType(form.Panel1.Controls(0), PhysicalSituationPanel)
        panel.workMomentComboBox.Text = "Renamed"
        panel.okButton.PerformClick()
        Assert.Equal("Renamed", CType(form.Panel1.Controls(0), OpenPanel).workMomentTextBox.Text)
        DiscManager.getInstance.getDiscController.saveCurrentImage("current.jpg")
        Assert.Equal(SituationManager.getInstance.getSituation.getImage.Size, Image.FromFile("current.jpg").Size)
        ' Armed before the delete button, whose confirmation waits until Yes is pressed.
        answer("Yes")
        Ui.click(form.toolbarUp, 10)
        Assert.Equal(1, info.getNumberOfSits)
        ' After the delete, one situation remains, and the open view shows the demo's other
        ' situation.
        Assert.Equal("Montering", CType(form.Panel1.Controls(0), OpenPanel).workMomentTextBox.Text)
        Assert.False(GlobalData.isSaved)
        form.Close()
    End Sub

    <Fact>
    Public Sub SaveThenOpenThroughTheForm()
        Dim form = Ui.start()
        Dim info As SituationAndFilmInfo = SituationsAndInfoManager.getInstance.getInfo
        info.setFileName(Path.GetFullPath("form.vid"))
        CType(form.Panel1.Controls(0), OpenPanel).subjectTextBox.Text = "Bertil"
        Ui.click(form.toolbarUp, 2)
        Assert.True(GlobalData.isSaved)
        Assert.Equal("Bertil", DiscManager.getInstance.getDiscController.openMovieInfo.getPerson)
        SituationsAndInfoManager.getInstance.resetInfo()
        ' The parameter-type array picks the open overload that takes a single String, invoked by
        ' reflection on the form.
        GetType(GartedorForm).GetMethod("open", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, New Type() {GetType(String)}, Nothing).Invoke(form, New Object() {"form.vid"})
        Assert.Equal("Bertil", CType(form.Panel1.Controls(0), OpenPanel).subjectTextBox.Text)
        Assert.Equal(2, SituationsAndInfoManager.getInstance.getInfo.getNumberOfSits)
        form.Close()
    End Sub

    <Fact>
    Public Sub QuitAsksToSaveFirst()
        Dim form = Ui.start()
        ' The form is marked unsaved so that Quit prompts to save.
        form.isSaved(False)
        answer("Cancel")
        form.menuQuit.PerformClick()
        Assert.False(form.IsDisposed)
        ' With no file name, answering Yes leads to a save dialog titled saveGartedorFile, and
        ' Cancel there stops the quit.
        SituationsAndInfoManager.getInstance.getInfo.setFileName("")
        ' Both answers are armed before a single quit; the titled one waits for the save dialog
        ' and passes over the message box.
        answer("Yes")
        answer("Cancel", Text_.saveGartedorFile)
        form.menuQuit.PerformClick()
        Assert.False(form.IsDisposed)
        ' No skips saving, so this quit goes through and disposes the form.
        answer("No")
        form.menuQuit.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

End Class
