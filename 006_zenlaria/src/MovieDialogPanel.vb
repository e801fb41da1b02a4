' Shows a panel of text boxes and a date picker for a recording's subject, age, type of work,
' place, date and background, and keeps them in step with the shared MovieInfo held by
' SituationsAndInfoManager. The constructor builds the controls, places them, labels them and sets
' isInit. After that, each edit writes its value into the shared MovieInfo and calls
' isSaved(False) on the owning form. updatePanel pushes the shared values into the controls. The
' OK button copies work, place, date and comment from the MovieInfo returned by the disc
' controller.
Partial Public Class MovieDialogPanel

    Private form As GartedorForm
    Private fromCamera As Boolean
    Private avifile As String
    ''' <summary>
    ''' Stays False until the constructor has finished setting up, so the guarded change handlers
    ''' ignore events raised during initialization.
    ''' </summary>
    Private isInit As Boolean
    Public Sub New(ByVal form As GartedorForm)
        Me.form = form
        fromCamera = True
        Me.InitializeComponent()
        ' dateTimePicker_ValueChanged is skipped while isInit is False, so the picker's starting
        ' value is copied into the shared MovieInfo here directly.
        SituationsAndInfoManager.getInstance().getInfo().getMovieInfo().setDate(Me.dateTimePicker.Value)
        Me.setSizesAndLocations()
        Me.setText()
        SituationsAndInfoManager.getInstance().getInfo().getMovieInfo().setDate(Me.dateTimePicker.Value)
        ' From this point, edits in the guarded controls reach the shared MovieInfo.
        isInit = True
        ' The OK button is enabled only if the disc controller returns a recording when the panel
        ' is built; this is not checked again later.
        Dim recording As MovieInfo = DiscManager.getInstance().getDiscController().openMovieInfo()
        If recording Is Nothing Then okButton.Enabled = False
    End Sub

    ''' <summary>
    ''' This handler has no isInit check, so it marks the form unsaved and stores the person on
    ''' every text change.
    ''' </summary>
    Private Sub personBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles personBox.TextChanged
        Me.form.isSaved(False)
        SituationsAndInfoManager.getInstance().getInfo().getMovieInfo().setPerson(personBox.Text)
    End Sub
    ''' <summary>
    ''' Labels sit at x=10 and inputs at x=128, one row every 24 pixels from y=24; the date row, for
    ''' example, is the fifth at y=120. The comment box is 60 high, and the button sits below it at
    ''' y=220.
    ''' </summary>
    Private Sub setSizesAndLocations()
        Me.okButton.Location = New System.Drawing.Point(128, 220)
        Me.okButton.Size = New System.Drawing.Size(90, 25)

        Me.personLabel.Location = New System.Drawing.Point(10, 24)
        Me.personLabel.Size = New System.Drawing.Size(100, 20)
        Me.ageLabel.Location = New System.Drawing.Point(10, 48)
        Me.ageLabel.Size = New System.Drawing.Size(100, 20)

        Me.workLabel.Location = New System.Drawing.Point(10, 72)
        Me.workLabel.Size = New System.Drawing.Size(100, 20)
        Me.placeLabel.Location = New System.Drawing.Point(10, 96)
        Me.placeLabel.Size = New System.Drawing.Size(100, 20)
        Me.dateLabel.Location = New System.Drawing.Point(10, 120)
        Me.dateLabel.Size = New System.Drawing.Size(100, 20)
        Me.commentLabel.Location = New System.Drawing.Point(10, 144)
        Me.commentLabel.Size = New System.Drawing.Size(100, 20)

        Me.personBox.Location = New System.Drawing.Point(128, 24)
        Me.personBox.Size = New System.Drawing.Size(180, 20)
        Me.agebox.Location = New System.Drawing.Point(128, 48)
        Me.agebox.Size = New System.Drawing.Size(180, 20)

        Me.workBox.Location = New System.Drawing.Point(128, 72)
        Me.workBox.Size = New System.Drawing.Size(180, 20)
        Me.placeBox.Location = New System.Drawing.Point(128, 96)
        Me.placeBox.Size = New System.Drawing.Size(180, 20)
        Me.dateTimePicker.Location = New System.Drawing.Point(128, 120)
        Me.dateTimePicker.Size = New System.Drawing.Size(180, 20)
        Me.commentBox.Location = New System.Drawing.Point(128, 144)
        Me.commentBox.Size = New System.Drawing.Size(180, 60)
    End Sub
    ''' <summary>
    ''' This method is public, so the labels can be rebuilt from Text_ after construction; each
    ''' label gets a trailing colon.
    ''' </summary>
    Public Sub setText()
        Me.personLabel.Text = Text_.subject + ":"
        Me.ageLabel.Text = Text_.age + ":"

        Me.workLabel.Text = Text_.typeOfWork + ":"
        Me.placeLabel.Text = Text_.placeOfWork + ":"
        Me.dateLabel.Text = Text_.date_ + ":"
        Me.commentLabel.Text = Text_.background + ":"

        Me.okButton.Text = Text_.get_
    End Sub

    ''' <summary>
    ''' Returns without changing anything if the disc controller gives no recording. Person and age
    ''' are left as they are.
    ''' </summary>
    Private Sub okButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles okButton.Click

        Dim recording As MovieInfo = DiscManager.getInstance().getDiscController().openMovieInfo()
        If recording Is Nothing Then
            Return
        End If
        ' Each assignment that changes a control's value raises that control's handler, which
        ' stores the value in the shared MovieInfo and marks the form unsaved.
        workBox.Text = recording.getWork()
        placeBox.Text = recording.getPlace()
        dateTimePicker.Value = recording.getDate()
        commentBox.Text = recording.getComment()
    End Sub

    Private Sub placeBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles placeBox.TextChanged
        If isInit Then
            Me.form.isSaved(False)
            SituationsAndInfoManager.getInstance().getInfo().getMovieInfo().setPlace(placeBox.Text)
        End If
    End Sub

    Private Sub commentBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles commentBox.TextChanged
        If isInit Then
            Me.form.isSaved(False)
            SituationsAndInfoManager.getInstance().getInfo().getMovieInfo().setComment(commentBox.Text)
        End If
    End Sub

    Private Sub workBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles workBox.TextChanged
        If isInit Then
            Me.form.isSaved(False)
            SituationsAndInfoManager.getInstance().getInfo().getMovieInfo().setWork(workBox.Text)
        End If
    End Sub

    Private Sub dateBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If isInit Then
            SituationsAndInfoManager.getInstance().getInfo().getMovieInfo().setDate(dateTimePicker.Value)
        End If
    End Sub

    ''' <summary>
    ''' Unsaved state and the stored date follow the picker's value, not typed text.
    ''' </summary>
    Private Sub dateTimePicker_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dateTimePicker.ValueChanged
        If isInit Then
            Me.form.isSaved(False)
            SituationsAndInfoManager.getInstance().getInfo().getMovieInfo().setDate(dateTimePicker.Value)
        End If
    End Sub

    Private Sub agebox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles agebox.TextChanged
        If isInit Then
            Me.form.isSaved(False)
            SituationsAndInfoManager.getInstance().getInfo().getMovieInfo().setAge(agebox.Text)
        End If
    End Sub

    ''' <summary>
    ''' A value written here that differs from the control's current one raises its change handler,
    ''' which writes the same value back and calls isSaved(False).
    ''' </summary>
    Public Sub updatePanel()
        personBox.Text = SituationsAndInfoManager.getInstance().getInfo().getMovieInfo().getPerson()
        agebox.Text = SituationsAndInfoManager.getInstance().getInfo().getMovieInfo().getAge()
        workBox.Text = SituationsAndInfoManager.getInstance().getInfo().getMovieInfo().getWork()
        commentBox.Text = SituationsAndInfoManager.getInstance().getInfo().getMovieInfo().getComment()
        placeBox.Text = SituationsAndInfoManager.getInstance().getInfo().getMovieInfo().getPlace()
        dateTimePicker.Value = SituationsAndInfoManager.getInstance().getInfo().getMovieInfo().getDate()
    End Sub

End Class
