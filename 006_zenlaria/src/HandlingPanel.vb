''' <summary>
''' Tab page holding one group of three radio buttons for a single multiple-choice question. When
''' allSits is true the answer lives in the shared SituationAndFilmInfo under index 8; otherwise it
''' lives in the given situation's expert data under index 6. The constructor loads the stored
''' choice into the buttons, colours the group, lays it out and adds it to the page. Each button's
''' Click handler stores its choice, marks the question answered and recolours the group. Clicking
''' the inherited picture opens an AFSHelp5 help window.
''' </summary>
Public Class HandlingPanel
    Inherits ExpertTabPage

    Friend WithEvents radiobutton13 As System.Windows.Forms.RadioButton

    Dim panel1 As GroupBox
    Dim allSits As Boolean

    Friend WithEvents radiobutton12 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton11 As System.Windows.Forms.RadioButton

    Private info As SituationAndFilmInfo
    Dim tempsit As PhysicalSituation
    Public Sub New(ByRef tempsit As PhysicalSituation, ByVal allSits As Boolean)

        InitializeComponent()
        addPictureBox()
        addLinkLabel()

        Text = "Handlingsutrymme"
        Me.tempsit = tempsit
        panel1 = New GroupBox()
        Me.allSits = allSits
        info = SituationsAndInfoManager.getInstance().getInfo()
        panel1.Text = "Vilket alternativ passar bäst in gällande handlingsutrymmet?"

        radiobutton11 = New System.Windows.Forms.RadioButton
        radiobutton12 = New System.Windows.Forms.RadioButton
        radiobutton13 = New System.Windows.Forms.RadioButton

        radiobutton11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        radiobutton13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        radiobutton13.Text = "Arbetet är helt styrt av annat eller andra."
        radiobutton12.Text = "Arbetet är delvis styrt av annat eller andra. Begränsade möjligheter att påverka hur arbetsuppgiften utförs."
        radiobutton11.Text = "Goda möjligheter att anpassa arbetet efter sin egen förmåga. Inflytande över planering och uppläggning av arbetet."


        ' Setting Checked from code does not raise Click, so loading a stored answer here neither
        ' rewrites it nor marks the question answered.
        setAnswers()
        updateColors()
        setSizesAndLocations()

        Me.Controls.Add(panel1)

        panel1.Controls.Add(radiobutton11)
        panel1.Controls.Add(radiobutton12)
        panel1.Controls.Add(radiobutton13)

    End Sub


    Private Sub setSizesAndLocations()

        panel1.Location = New Point(5, 25)
        panel1.Size = New Size(485, 125)


        radiobutton11.Location = New Point(10, 20)
        radiobutton11.Size = New Size(465, 30)


        radiobutton12.Location = New Point(10, 55)
        radiobutton12.Size = New Size(465, 30)


        radiobutton13.Location = New Point(10, 90)
        radiobutton13.Size = New Size(465, 30)


    End Sub

    ''' <summary>
    ''' Stored values 0, 1 and 2 map to radiobutton11, 12 and 13; any other value leaves all three
    ''' unchecked.
    ''' </summary>
    Private Overloads Sub setAnswers()
        Dim tempint As Integer

        If allSits Then
            tempint = info.getAfsAnswer(8)
        Else
            tempint = tempsit.getExpertData().getAfsAnswer(6)
        End If


        If tempint = 0 Then
            radiobutton11.Checked = True
        ElseIf tempint = 1 Then
            radiobutton12.Checked = True
        ElseIf tempint = 2 Then
            radiobutton13.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Handles Click rather than CheckedChanged, so only user clicks store answers. An auto-check
    ''' radio button is already checked when Click fires, so value 0 is saved, and the question is
    ''' marked answered in either case.
    ''' </summary>
    Private Sub radiobutton11_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radiobutton11.Click

        If allSits Then
            If radiobutton11.Checked Then info.setAfsAnswer(8, 0)
            info.afsQuestionAnswered(8)
        Else
            'FÖR EN SITUATION!!
            If radiobutton11.Checked Then tempsit.getExpertData().setAfsAnswer(6, 0)
            tempsit.getExpertData().afsQuestionAnswered(6)

        End If

        updateColors()


    End Sub

    ''' <summary>
    ''' Same flow as radiobutton11's handler, storing value 1.
    ''' </summary>
    Private Sub radiobutton12_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radiobutton12.Click

        If allSits Then
            If radiobutton12.Checked Then info.setAfsAnswer(8, 1)
            info.afsQuestionAnswered(8)
        Else
            'FÖR EN SITUATION!!
            If radiobutton12.Checked Then tempsit.getExpertData().setAfsAnswer(6, 1)
            tempsit.getExpertData().afsQuestionAnswered(6)

        End If
        updateColors()

    End Sub

    ''' <summary>
    ''' Same flow as radiobutton11's handler, storing value 2.
    ''' </summary>
    Private Sub radiobutton13_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radiobutton13.Click

        If allSits Then
            If radiobutton13.Checked Then info.setAfsAnswer(8, 2)
            info.afsQuestionAnswered(8)
        Else
            'FÖR EN SITUATION!!
            If radiobutton13.Checked Then tempsit.getExpertData().setAfsAnswer(6, 2)
            tempsit.getExpertData().afsQuestionAnswered(6)

        End If
        updateColors()

    End Sub

    ''' <summary>
    ''' Only ever sets the group text to purple once the question is answered; no path here sets it
    ''' back. The constructor's call colours a previously answered question at load.
    ''' </summary>
    Private Sub updateColors()

        If allSits Then
            If info.isAfsQuestionAnswered(8) Then
                panel1.ForeColor = Color.Purple
            End If
        Else
            If tempsit.getExpertData().isAfsQuestionAnswered(6) Then
                panel1.ForeColor = Color.Purple
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each click creates and shows a new non-modal help window.
    ''' </summary>
    Private Sub pictureBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pictureBox.Click

        Dim helpForm As AFSHelp5 = New AFSHelp5()
        helpForm.Show()
    End Sub


End Class
