''' <summary>
''' Whole-shift tab page for the legs, built like BackPanelAFS on the shared info. Answer 2 holds
''' the chosen option (0 top, 1 periodvis, 2 väsentlig tid). Slots 37 to 40 hold the ticks of the
''' väsentlig-tid items and 41 to 44 those of the periodvis items, as 1 or 0. Answer 4 (standing
''' or sitting) picks the wording.
''' </summary>
Public Class LegPanelAFS
    Inherits ExpertTabPage

    Friend WithEvents radiobutton11 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton12 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton13 As System.Windows.Forms.RadioButton
    ' Items 0 to 3 sit under radiobutton13 (slots 37 to 40), items 4 to 7 under radiobutton12
    ' (slots 41 to 44). Each checkbox lies on its label; only one of the pair is visible.
    Private labels(7) As Label
    Private checkboxes(7) As CheckBox
    Private label31, label32 As Label
    Private panel1 As System.Windows.Forms.GroupBox
    Private tempsit As PhysicalSituation

    Public Sub New(ByRef tempsit As PhysicalSituation)
        MyBase.New()
        InitializeComponent()
        addPictureBox()
        addLinkLabel()

        Me.Text = "Ben"
        Me.tempsit = tempsit

        panel1 = New System.Windows.Forms.GroupBox
        panel1.Location = New Point(5, 25)
        panel1.Size = New Size(485, 340)
        Me.Controls.Add(panel1)

        radiobutton11 = place(New RadioButton, 20, 465, 30)
        radiobutton12 = place(New RadioButton, 100, 465, 30)
        radiobutton13 = place(New RadioButton, 220, 465, 30)
        label31 = place(New Label, 50, 440, 20)
        label32 = place(New Label, 70, 440, 20)
        Dim i, y As Integer
        For i = 0 To 7
            If i < 4 Then
                y = 250 + i * 20
            Else
                y = 130 + (i - 4) * 20
            End If
            labels(i) = place(New Label, y, 440, 20)
            checkboxes(i) = place(New CheckBox, y, 440, 20)
            checkboxes(i).Tag = 37 + i
            AddHandler checkboxes(i).CheckedChanged, AddressOf checkbox_CheckedChanged
        Next

        ' setText fills the checkbox texts before the visibility switch, which keeps a checkbox
        ' with empty text hidden.
        setText()
        For i = 0 To 7
            If SituationsAndInfoManager.getInstance.getInfo.getAfsAnswer(37 + i) = 1 Then
                checkboxes(i).Checked = True
            End If
        Next
        updateColors()
    End Sub

    Private Function place(ByVal c As Control, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer) As Control
        c.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        If TypeOf c Is RadioButton Then
            c.Location = New Point(10, y)
        Else
            c.Location = New Point(40, y)
        End If
        c.Size = New Size(width, height)
        panel1.Controls.Add(c)
        Return c
    End Function

    Public Overrides Sub setText()
        Dim info As SituationAndFilmInfo = SituationsAndInfoManager.getInstance.getInfo
        Dim items() As String

        panel1.Text = "Vilket alternativ stämmer bäst in på arbetsställningen?"
        radiobutton13.Text = "Något av nedanstående förekommer under en väsentlig tid:"
        radiobutton12.Text = "Något av nedanstående förekommer periodvis under arbetsskiftet:"
        radiobutton11.Text = "Nedanstående gäller för en väsentlig del av arbetsskiftet:"

        ' Standing has two items, so the last two rows stay empty and their checkboxes hidden.
        If info.getAfsAnswer(4) = 0 Then
            items = New String() {"-otillräcklig plats för ben och fötter", "-ben- eller fotmanövrerat pedalarbete", "", ""}
            label31.Text = "-tillräcklig plats för ben och fötter"
            label32.Text = "-möjlighet att växla till sittande"
        Else
            items = New String() {"-otillräcklig plats för benen", "-inget stöd för fötterna", "-kraftigt inskränkt rörelsefrihet", "-benmanövrerat pedalarbete"}
            label31.Text = "-tillräcklig plats för benen"
            label32.Text = "-stöd för fötterna"
        End If
        Dim i As Integer
        For i = 0 To 7
            labels(i).Text = items(i Mod 4)
            checkboxes(i).Text = items(i Mod 4)
        Next

        ' Setting Checked from code raises no Click, so this stores nothing. A value other than 0,
        ' 1 or 2 checks no option.
        Dim answer As Integer = info.getAfsAnswer(2)
        If answer = 0 Then
            radiobutton11.Checked = True
        ElseIf answer = 1 Then
            radiobutton12.Checked = True
        ElseIf answer = 2 Then
            radiobutton13.Checked = True
        End If
        If answer >= 0 And answer <= 2 Then checkBoxesAndLablesVisible(3 - answer)
    End Sub

    ''' <summary>
    ''' Bound to Click, so only a user's choice stores answer 2 (0, 1 or 2 for radiobutton11, 12 or
    ''' 13) and marks it answered.
    ''' </summary>
    Private Sub radiobutton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles radiobutton11.Click, radiobutton12.Click, radiobutton13.Click
        Dim answer As Integer = Array.IndexOf(New RadioButton() {radiobutton11, radiobutton12, radiobutton13}, sender)
        If CType(sender, RadioButton).Checked Then
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(2, answer)
            checkBoxesAndLablesVisible(3 - answer)
        End If
        SituationsAndInfoManager.getInstance.getInfo.afsQuestionAnswered(2)
        updateColors()
    End Sub

    Private Sub checkbox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim box As CheckBox = CType(sender, CheckBox)
        If box.Checked Then
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(box.Tag, 1)
        Else
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(box.Tag, 0)
        End If
    End Sub

    ''' <summary>
    ''' Group 1 (items 0 to 3) or 2 (items 4 to 7) shows checkboxes instead of labels; 3 shows only
    ''' labels. Ticks of a hidden group stay stored.
    ''' </summary>
    Private Sub checkBoxesAndLablesVisible(ByVal group As Integer)
        Dim i As Integer
        For i = 0 To 7
            Dim tickable As Boolean = (i \ 4 + 1 = group)
            labels(i).Visible = Not tickable
            checkboxes(i).Visible = tickable And checkboxes(i).Text <> ""
        Next
    End Sub

    Private Sub updateColors()
        If SituationsAndInfoManager.getInstance.getInfo.isAfsQuestionAnswered(2) Then
            panel1.ForeColor = Color.Purple
        End If
    End Sub

    Private Sub pictureBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pictureBox.Click
        Dim help As New AFSHelp1
        help.Show()
    End Sub
End Class
