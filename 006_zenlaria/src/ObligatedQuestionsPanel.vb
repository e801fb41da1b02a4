' Asks a two-choice working-posture question and stores the answer as AFS question 4. The answer
' goes in the shared info object reached through the SituationsAndInfoManager singleton, not in
' the situation passed to the constructor. The constructor builds the controls with fixed text,
' restores any stored answer, colors the group and lays it out. Each button's Click handler writes
' answer 0 or 1, marks question 4 answered and recolors the group.
Partial Public Class ObligatedQuestionsPanel
    Inherits ExpertTabPage

    Friend WithEvents radiobutton11 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton12 As System.Windows.Forms.RadioButton
    Private panel1 As GroupBox

    Dim tempsit As PhysicalSituation

    Public Sub New(ByRef tempsit As PhysicalSituation)
        InitializeComponent()
        addLinkLabel()

        Me.Text = "Stående/sittande"
        Me.tempsit = tempsit

        Me.panel1 = New GroupBox
        panel1.Text = "Vilken arbetsställning används största delen av arbetsskiftet?"
        Me.radiobutton11 = New System.Windows.Forms.RadioButton
        Me.radiobutton12 = New System.Windows.Forms.RadioButton

        Me.radiobutton11.Font = New Font("Microsoft Sans Serif", 8.25, Nothing, GraphicsUnit.Point, CType(0, Byte))
        Me.radiobutton12.Font = New Font("Microsoft Sans Serif", 8.25, Nothing, GraphicsUnit.Point, CType(0, Byte))

        radiobutton11.Text = "Stående, gående"
        radiobutton12.Text = "Sittande"

        ' Setting Checked here does not raise Click, so restoring an answer does not mark the
        ' question answered.
        setAnswers()
        updateColors()
        setSizesAndLocations()

        Me.Controls.Add(panel1)
        panel1.Controls.Add(radiobutton11)
        panel1.Controls.Add(radiobutton12)
    End Sub

    Private Sub setSizesAndLocations()
        panel1.Location = New Point(5, 25)
        panel1.Size = New Size(485, 90)
        radiobutton11.Location = New Point(10, 20)
        radiobutton11.Size = New Size(465, 30)
        radiobutton12.Location = New Point(10, 55)
        radiobutton12.Size = New Size(465, 30)
    End Sub

    ''' <summary>
    ''' A stored 0 checks the first button and 1 the second. Any other value leaves both unchecked.
    ''' </summary>
    Private Sub setAnswers()
        Dim answer As Integer = SituationsAndInfoManager.getInstance.getInfo.getAfsAnswer(4)
        If answer = 0 Then
            radiobutton11.Checked = True
        ElseIf answer = 1 Then
            radiobutton12.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' This runs on Click only, so the Checked value set in setAnswers never triggers a store.
    ''' </summary>
    Private Sub radiobutton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton11.Click
        If radiobutton11.Checked = True Then
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(4, 0)
        End If
        SituationsAndInfoManager.getInstance.getInfo.afsQuestionAnswered(4)
        updateColors()
    End Sub

    Private Sub radiobutton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton12.Click
        If radiobutton12.Checked = True Then
            SituationsAndInfoManager.getInstance.getInfo.setAfsAnswer(4, 1)
        End If
        SituationsAndInfoManager.getInstance.getInfo.afsQuestionAnswered(4)
        updateColors()
    End Sub

    ''' <summary>
    ''' The group turns purple once question 4 is answered and is never reset to its former color.
    ''' </summary>
    Private Sub updateColors()
        If SituationsAndInfoManager.getInstance.getInfo.isAfsQuestionAnswered(4) Then
            panel1.ForeColor = Color.Purple
        End If
    End Sub
End Class
