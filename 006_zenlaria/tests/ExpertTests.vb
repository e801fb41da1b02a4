''' <summary>
''' The QEC and AFS assessments as a user runs them from the open view of the demo analysis, then
''' the scoring and colour rules their score and conclusion pages show.
''' </summary>
Public Class ExpertTests

    ''' <summary>
    ''' Selects the mode from the menu, then presses the matching button of the open view. The
    ''' expert panel is read back from the same Panel1 slot the open view held, so callers need
    ''' Panel1's first control to be an OpenPanel, as it is right after Ui.start.
    ''' </summary>
    Private Function openExpert(ByVal form As GartedorForm, ByVal qec As Boolean) As ExpertPanel
        ' Taken before the clicks, because the button press replaces Panel1's first control, which
        ' is read again afterwards as the ExpertPanel.
        Dim open = CType(form.Panel1.Controls(0), OpenPanel)
        If qec Then
            form.menuQEC.PerformClick()
            open.qecButton.PerformClick()
        Else
            form.menuAFS.PerformClick()
            open.afsButton.PerformClick()
        End If
        Return CType(form.Panel1.Controls(0), ExpertPanel)
    End Function

    ' The texts a page shows, one a line; a yellow or red dot is written before its row's text.
    Private Function shown(ByVal c As Control) As String
        Dim s As String = ""
        ' Depth first: a control's colour marker and text come before those of its children. A red
        ' label with text X gives "(röd)X" and a line feed. A coloured control without text adds
        ' only its marker, which then sits before the next text found.
        For Each child As Control In c.Controls
            If child.BackColor = Color.Yellow Then s &= "(gul)"
            If child.BackColor = Color.Red Then s &= "(röd)"
            ' Each text ends in vbLf, so assertions can match several consecutive rows joined by
            ' vbLf.
            If child.Text <> "" Then s &= child.Text & vbLf
            s &= shown(child)
        Next
        Return s
    End Function

    Private Sub clickPicture(ByVal page As ExpertTabPage)
        ' OnClick is protected on Control, so it is invoked by reflection to raise the picture
        ' box's Click as a mouse click would; a PictureBox has no PerformClick.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(page.pictureBox, New Object() {EventArgs.Empty})
    End Sub

    Private Function current() As PhysicalSituation
        ' The cast needs the current situation to be physical; otherwise CType throws
        ' InvalidCastException.
        Return CType(SituationManager.getInstance.getSituation, PhysicalSituation)
    End Function

    <Fact>
    Public Sub qecAnswersUpdateTheScoreAndOkStoresThem()
        Dim form = Ui.start()
        Dim expert = openExpert(form, True)
        Dim back = CType(expert.tabControl.TabPages(0), BackPanelQEC)
        ' After these clicks and the neck page's below, the assertions expect QEC answer slots 0
        ' and 7 both to be 2 once OK stores them.
        back.radiobutton13.PerformClick()
        back.radiobutton23.PerformClick()
        Assert.Equal(Color.Purple, back.radiobutton23.ForeColor)
        CType(expert.tabControl.TabPages(3), NeckPanelQEC).radiobutton13.PerformClick()
        ' The score page is selected and read before OK, then matched against the scores stored
        ' after OK, so page and data must agree.
        expert.tabControl.SelectedIndex = 4
        Dim scores As String = shown(expert.tabControl.TabPages(4))
        expert.okButton.PerformClick()
        Assert.Equal(2, current.getExpertData.getQecAnswer(0))
        Assert.Equal(2, current.getExpertData.getQecAnswer(7))
        ' The trailing " (" pins the whole number to its band, so a stored 2 cannot match a shown
        ' 26.
        Assert.Contains("Rygg: " & current.getExpertData.getBackScore & " (", scores)
        Assert.Contains("Nacke: " & current.getExpertData.getNeckScore & " (", scores)
        form.Close()
    End Sub

    <Fact>
    Public Sub qecCancelLeavesTheSituation()
        Dim form = Ui.start()
        ' Answers and comment are concatenated into one snapshot, so Cancel must leave both
        ' unchanged.
        Dim before As String = current.getExpertData.getQecAnswersAsString & current.getCommentAsString
        Dim expert = openExpert(form, True)
        CType(expert.tabControl.TabPages(0), BackPanelQEC).radiobutton13.PerformClick()
        expert.cancelButton.PerformClick()
        Assert.Equal(before, current.getExpertData.getQecAnswersAsString & current.getCommentAsString)
        form.Close()
    End Sub

    <Fact>
    Public Sub qecAddsTheExtraQuestionsToThePhysicalSituation()
        Dim form = Ui.start()
        form.menuQEC.PerformClick()
        ' Opens the physical situation panel; in QEC mode it must hold the extended panel.
        Ui.click(form.toolbarLeft, 2)
        Dim physical = CType(form.Panel1.Controls(0), PhysicalSituationPanel)
        Assert.True(physical.Controls.Contains(physical.extendedPanel))
        ' Sets Checked directly rather than clicking; the assertion expects extended answer slot 0
        ' to become 1.
        physical.extendedPanel.radiobutton12.Checked = True
        physical.okButton.PerformClick()
        Assert.Equal(1, current.getExpertData.getExtendedAnswer(0))
        form.Close()
    End Sub

    <Fact>
    Public Sub qecModeIsRememberedAtTheNextStart()
        Dim form = Ui.start()
        form.menuQEC.PerformClick()
        form.Close()
        ' Built without Ui.start, so the checked QEC menu can only come from what the earlier form
        ' kept when it closed.
        Dim again As New GartedorForm()
        Assert.True(again.menuQEC.Checked)
        again.Close()
    End Sub

    <Fact>
    Public Sub afsSituationAssessmentEndsInItsConclusion()
        Dim form = Ui.start()
        Dim expert = openExpert(form, False)
        Dim lift = CType(expert.tabControl.TabPages(0), LiftPanel)
        ' As traced in the lift colour test below, slot 2 at 3 turns red only when slot 1 is 1, so
        ' these two clicks give the red row and a stored 3 in slot 2.
        lift.radiobutton12.PerformClick()
        lift.radiobutton24.PerformClick()
        expert.tabControl.SelectedIndex = 5
        Assert.Contains("(röd)Inom trekvarts armavstånd och bördans vikt på 15-25 kg.", shown(expert.tabControl.TabPages(5)))
        expert.okButton.PerformClick()
        Assert.Equal(3, current.getExpertData.getAfsAnswer(2))
        form.Close()
    End Sub

    <Fact>
    Public Sub afsOkWaitsForTheAggravatingFactorsExplanation()
        Dim form = Ui.start()
        Dim expert = openExpert(form, False)
        expert.tabControl.SelectedIndex = 4
        Dim factors = CType(expert.tabControl.TabPages(4), MakingWorsePanel)
        ' After this choice the page is not complete until its explanation box has text; OK then
        ' stores that text as the situation's question 1 text.
        factors.radiobutton11.PerformClick()
        Assert.False(factors.getIsOk)
        factors.textbox1.Text = "över axelhöjd"
        Assert.True(factors.getIsOk)
        expert.okButton.PerformClick()
        Assert.Equal("över axelhöjd", current.getExpertData.getQuestion1Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub afsWholeShiftLegsEndInTheShiftConclusion()
        Dim form = Ui.start()
        Dim expert = openExpert(form, False)
        ' Index 1 of tabControlTemp brings up the whole-shift pages of tabControl2.
        expert.tabControlTemp.SelectedIndex = 1
        CType(expert.tabControl2.TabPages(0), ObligatedQuestionsPanel).radiobutton12.PerformClick()
        expert.tabControl2.SelectedIndex = 4
        Dim legs = CType(expert.tabControl2.TabPages(4), LegPanelAFS)
        legs.radiobutton13.PerformClick()
        ' Only a visible check box with exactly this text is ticked, so a hidden box with the same
        ' text is left alone.
        For Each box As Control In legs.Controls(2).Controls
            If TypeOf box Is CheckBox And box.Text = "-inget stöd för fötterna" And box.Visible Then CType(box, CheckBox).Checked = True
        Next
        expert.tabControl2.SelectedIndex = 7
        Dim summary As String = shown(expert.tabControl2.TabPages(7))
        Assert.Contains("Ben" & vbLf & "(röd)Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:" & vbLf & "-Inget stöd för fötterna.", summary)
        ' Whole-shift answers live on the analysis info, not the situation, and slot 38 holds 1
        ' here without OK being pressed.
        Assert.Equal(1, SituationsAndInfoManager.getInstance.getInfo.getAfsAnswer(38))
        form.Close()
    End Sub

    <Fact>
    Public Sub afsHelpWindowsOpenFromThePages()
        Dim form = Ui.start()
        Dim expert = openExpert(form, False)
        clickPicture(CType(expert.tabControl.TabPages(0), ExpertTabPage))
        clickPicture(CType(expert.tabControl2.TabPages(4), ExpertTabPage))
        Dim helps As New ArrayList
        Dim titles As String = ""
        ' Matching windows are gathered first and closed afterwards, because closing a form while
        ' enumerating OpenForms would change the collection being enumerated.
        For Each help As Form In Application.OpenForms
            If TypeOf help Is AFSHelp5 Then helps.Add(help)
        Next
        For Each help As AFSHelp5 In helps
            titles &= help.GroupBox1.Text & vbLf
            help.Button1.PerformClick()
        Next
        Assert.Contains("Modell för bedömning av lyft", titles)
        Assert.Contains("Modell för bedömning av arbetsställningar", titles)
        form.Close()
    End Sub

    <Fact>
    Public Sub savedAnalysisKeepsItsQecAndAfsAnswers()
        Dim form = Ui.start()
        Dim expert = openExpert(form, False)
        CType(expert.tabControl.TabPages(0), LiftPanel).radiobutton33.PerformClick()
        expert.tabControlTemp.SelectedIndex = 1
        CType(expert.tabControl2.TabPages(1), NeckPanelAFS).radiobutton12.PerformClick()
        expert.okButton.PerformClick()
        ' Set directly after OK in AFS mode, so the saved file has to carry QEC answers alongside
        ' AFS ones.
        current.getExpertData.setQecAnswer(7, 2)
        Dim file As String = Path.Combine(Path.GetTempPath, "expert-test.vid")
        SituationsAndInfoManager.getInstance.getInfo.setFileName(file)
        DiscManager.getInstance.getDiscController.saveInfo()
        form.Close()
        DiscManager.getInstance.getDiscController.openInfo(file)
        ' After openInfo the current situation is moved to the loaded first one, since current()
        ' reads SituationManager.
        SituationManager.getInstance.firstSituation()
        Assert.Equal(2, current.getExpertData.getAfsAnswer(3))
        Assert.Equal(2, current.getExpertData.getQecAnswer(7))
        Assert.Equal(1, SituationsAndInfoManager.getInstance.getInfo.getAfsAnswer(0))
    End Sub

    ' Scores as ExpertData sums them, in the printout's bands: the worked examples of ExpertData
    ' give back 26 (high), shoulder/arm 32 (high), hand 28 (moderate) and neck 12 (high).
    <Fact>
    Public Sub scorePageShowsEachScoreInItsBand()
        Dim sit As New PhysicalSituation
        Dim data = sit.getExpertData
        ' Only these seven answers are set; every other answer keeps the value a new
        ' PhysicalSituation starts with.
        data.setQecAnswer(0, 1)
        data.setQecAnswer(3, 1)
        data.setQecAnswer(5, 1)
        data.setQecAnswer(6, 2)
        data.setQecAnswer(7, 2)
        data.setExtendedAnswer(0, 2)
        data.setExtendedAnswer(1, 1)
        Dim page As String = shown(New QecScorePanel(sit))
        Assert.Contains("Rygg: 26 (hög)", page)
        Assert.Contains("Skuldra/arm: 32 (hög)", page)
        Assert.Contains("Hand/handled: 28 (moderat)", page)
        Assert.Contains("Nacke: 12 (hög)", page)
    End Sub

    ' The same weight is yellow within forearm distance and red at three-quarter arm distance.
    <Fact>
    Public Sub liftColourDependsOnTheDistance()
        Dim sit As New PhysicalSituation
        ' Trace: slot 2 at 3 alone gives the yellow forearm row, slot 1 at 1 turns it red, and
        ' slot 2 back to 0 removes the lift entry although slot 1 is still 1.
        sit.getExpertData.setAfsAnswer(2, 3)
        Assert.Contains("(gul)Inom underarmsavstånd och bördans vikt på 15-25 kg.", shown(New ConclusionPanel(sit)))
        sit.getExpertData.setAfsAnswer(1, 1)
        Assert.Contains("(röd)Inom trekvarts armavstånd och bördans vikt på 15-25 kg.", shown(New ConclusionPanel(sit)))
        sit.getExpertData.setAfsAnswer(2, 0)
        Assert.DoesNotContain("Lyft", shown(New ConclusionPanel(sit)))
    End Sub

    ' A back rated periodvis lists its four items only: slot 37 is already the legs' first item.
    <Fact>
    Public Sub shiftConclusionKeepsEachBodyPartToItsOwnItems()
        Dim form = Ui.start()
        Dim info = SituationsAndInfoManager.getInstance.getInfo
        ' Slots 0 to 50 are cleared so the demo's whole-shift answers cannot leak into the rows
        ' checked.
        For i = 0 To 50
            info.setAfsAnswer(i, 0)
        Next
        ' A fresh PhysicalSituation is passed each time and the page still changes with the info's
        ' slots, so this page reads the whole-shift answers from the analysis info.
        Assert.Contains("Inga anmärkningar", shown(New ConclusionPanel2(New PhysicalSituation)))
        info.setAfsAnswer(4, 1)
        info.setAfsAnswer(1, 1)
        info.setAfsAnswer(33, 1)
        info.setAfsAnswer(37, 1)
        Dim page As String = shown(New ConclusionPanel2(New PhysicalSituation))
        Assert.Contains("Rygg" & vbLf & "(gul)Något av nedanstående förekommer periodvis under arbetsskiftet:" & vbLf & "-Framåt/bakåtböjd utan rörelsefrihet." & vbLf, page)
        Assert.DoesNotContain("Stöd för ryggen saknas", page)
        Assert.DoesNotContain("Inga anmärkningar", page)
        form.Close()
    End Sub

End Class
