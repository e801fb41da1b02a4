''' <summary>
''' Drives the program as a user would and checks what the window shows. Each test opens the main
''' form through Ui.start, which first deletes the saved settings files. The tests then click menus,
''' panel buttons and toolbar buttons, and read back texts, the film position and the global
''' settings. Most tests close the form themselves, but the arrow-key test is closed by Ui.type. The
''' language test sets Swedish again because the choice is still there when a new form opens.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub startShowsTheDemoAnalysisAndTheNotice()
        Dim form = Ui.start()
        ' The demo analysis shows in the first control of Panel1.
        Dim panel = CType(form.Panel1.Controls(0), OpenPanel)
        Assert.Equal("Lyfta låda", panel.workMomentTextBox.Text)
        Assert.Equal("Anna Andersson", panel.subjectTextBox.Text)
        Assert.NotNull(panel.pictureBox.Image)
        ' The notice is a form owned by the main window, not a control on it.
        Assert.IsType(GetType(DemoPopUp), form.OwnedForms(0))
        form.Close()
    End Sub

    <Fact>
    Public Sub browsingMovesThroughTheSituations()
        Dim form = Ui.start()
        Dim panel = CType(form.Panel1.Controls(0), OpenPanel)
        panel.nextSitButton.PerformClick()
        Assert.Equal("Montering", panel.workMomentTextBox.Text)
        Assert.Contains("Varje dag", panel.answersTextBox.Text)
        panel.firstSitButton.PerformClick()
        Assert.Equal("Lyfta låda", panel.workMomentTextBox.Text)
        panel.lastSitButton.PerformClick()
        ' Stepping back from the last situation gives "Lyfta låda", the one before "Montering".
        panel.prevSitButton.PerformClick()
        Assert.Equal("Lyfta låda", panel.workMomentTextBox.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub filmButtonsMoveTheTimeLabel()
        Dim form = Ui.start()
        ' Toolbar button 0 on the left opens the film and makes the player visible.
        Ui.click(form.toolbarLeft, 0)
        Assert.True(form.VideoCap.Visible)
        Ui.click(form.toolbarDown, 2)
        Ui.wait(1300)
        Ui.click(form.toolbarDown, 3)
        Ui.wait(300)
        Assert.Equal("00:00:01", form.timeLabel.Text)
        Dim paused As Integer = form.VideoCap.PlayerGetPos()
        Ui.click(form.toolbarDown, 5)
        ' Button 5 moves the paused film forward by exactly 100 ms.
        Assert.Equal(paused + 100, form.VideoCap.PlayerGetPos())
        Ui.click(form.toolbarDown, 1)
        Ui.wait(1100)
        Ui.click(form.toolbarDown, 3)
        Assert.Equal(paused + 1100, form.VideoCap.PlayerGetPos())
        Ui.click(form.toolbarDown, 0)
        Ui.wait(600)
        Assert.True(form.VideoCap.PlayerGetPos() < form.VideoCap.PlayerGetLenMS())
        form.Close()
    End Sub

    ''' <summary>The film stands opened at its start; the arrow keys typed on it step it.</summary>
    <Fact>
    Public Sub arrowKeysOnTheFilmStepIt()
        Dim form = Ui.start()
        Ui.click(form.toolbarLeft, 0)
        form.VideoCap.Focus()
        ' Ten net steps (12 right, 2 left) reach 1000 ms, so each step is 100 ms. Ui.type closes
        ' the form when it ends.
        Ui.type(form, "{RIGHT 12}{LEFT 2}")
        Assert.Equal(1000, form.VideoCap.PlayerGetPos())
        Assert.Equal("00:00:01", form.timeLabel.Text)
    End Sub

    <Fact>
    Public Sub fromCameraConnectsTheCamera()
        Dim form = Ui.start()
        form.menuStart.PerformClick()
        Assert.True(form.VideoCap.Connected)
        Ui.click(form.toolbarDown, 2)
        Ui.wait(1200)
        Assert.Equal("00:00:01", form.timeLabel.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub languageRelabelsTheWindowAndIsRemembered()
        Dim form = Ui.start()
        form.menuEnglish.PerformClick()
        Assert.Equal("File", form.menuFile.Text)
        form.Close()
        Dim again As New GartedorForm()
        Assert.True(again.menuEnglish.Checked)
        Assert.Equal("File", again.menuFile.Text)
        again.Close()
        ' The English choice would carry over into later forms, so Swedish is set again.
        Text_.swedish()
    End Sub

    <Fact>
    Public Sub settingsToggleFollowingQuestionsAndComments()
        Dim form = Ui.start()
        form.menuFollowing.PerformClick()
        Assert.False(GlobalData.allowFollowing)
        ' A second click turns the setting back on, as it was after Ui.start.
        form.menuFollowing.PerformClick()
        Assert.True(GlobalData.allowFollowing)
        form.menuComments.PerformClick()
        Assert.True(SituationsAndInfoManager.getInstance().getInfo().getCommentHint())
        Assert.True(DiscManager.getInstance().getDiscController().getcommHeadersFile())
        form.Close()
    End Sub

    <Fact>
    Public Sub aboutOpens()
        Dim about As New About()
        about.Show()
        Assert.Equal(Text_.about, about.Text)
        about.Close()
    End Sub

End Class
