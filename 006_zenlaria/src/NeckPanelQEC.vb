''' <summary>
''' Shows one three-choice question as a group of radio buttons and stores the choice as QEC
''' question 7 in the expert data of the PhysicalSituation given to the constructor. The constructor
''' builds the controls, loads the labels from Text_, restores any stored answer, colors the group
''' and lays it out before adding it to the page. Each button's Click handler writes answer 0, 1 or
''' 2, marks question 7 answered and recolors the group.
''' </summary>
Public Class NeckPanelQEC
    Inherits ExpertTabPage

    Friend WithEvents radiobutton13 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton11 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton12 As System.Windows.Forms.RadioButton

    Private panel1 As GroupBox

    ''' <summary>
    ''' Every read and write of question 7 goes through this situation's expert data.
    ''' </summary>
    Dim tempsit As PhysicalSituation

    Public Sub New(ByRef tempsit As PhysicalSituation)
        Me.tempsit = tempsit

        Me.panel1 = New GroupBox
        Me.radiobutton11 = New RadioButton
        Me.radiobutton12 = New RadioButton
        Me.radiobutton13 = New RadioButton

        radiobutton11.Font = New Font("Microsoft Sans Serif", 8.25, Nothing, GraphicsUnit.Point, CType(0, Byte))
        radiobutton12.Font = New Font("Microsoft Sans Serif", 8.25, Nothing, GraphicsUnit.Point, CType(0, Byte))
        radiobutton13.Font = New Font("Microsoft Sans Serif", 8.25, Nothing, GraphicsUnit.Point, CType(0, Byte))

        ' Setting Checked inside setAnswers does not raise Click, so restoring a saved answer does
        ' not store it again or mark the question answered.
        setText()
        setAnswers()
        updateColors()
        setSizesAndLocations()

        Me.Controls.Add(panel1)
        panel1.Controls.Add(radiobutton11)
        panel1.Controls.Add(radiobutton12)
        panel1.Controls.Add(radiobutton13)
    End Sub

    Public Overrides Sub setText()
        Me.Text = Text_.neckHead
        panel1.Text = Text_.neckQ1
        radiobutton11.Text = Text_.neckA11
        radiobutton12.Text = Text_.neckA12
        radiobutton13.Text = Text_.neckA13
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
    ''' A stored 0 checks the first button, 1 the second and 2 the third. Any other value leaves all
    ''' three unchecked.
    ''' </summary>
    Private Sub setAnswers()
        Dim answer As Integer = tempsit.getExpertData.getQecAnswer(7)
        If answer = 0 Then
            radiobutton11.Checked = True
        ElseIf answer = 1 Then
            radiobutton12.Checked = True
        ElseIf answer = 2 Then
            radiobutton13.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Despite its name, this handler is bound to Click, so it runs only on user clicks. The
    ''' question is marked answered even when Checked is false.
    ''' </summary>
    Private Sub radiobutton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton11.Click
        If radiobutton11.Checked = True Then
            tempsit.getExpertData.setQecAnswer(7, 0)
        End If
        tempsit.getExpertData.qecQuestionAnswered(7)
        updateColors()
    End Sub

    Private Sub radiobutton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton12.Click
        If radiobutton12.Checked = True Then
            tempsit.getExpertData.setQecAnswer(7, 1)
        End If
        tempsit.getExpertData.qecQuestionAnswered(7)
        updateColors()
    End Sub

    Private Sub radiobutton13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton13.Click
        If radiobutton13.Checked = True Then
            tempsit.getExpertData.setQecAnswer(7, 2)
        End If
        tempsit.getExpertData.qecQuestionAnswered(7)
        updateColors()
    End Sub

    ''' <summary>
    ''' This only ever turns the group purple and nothing resets the color, so an answered question
    ''' stays marked.
    ''' </summary>
    Private Sub updateColors()
        If tempsit.getExpertData.isQecQuestionAnswered(7) Then
            panel1.ForeColor = Color.Purple
        End If
    End Sub
End Class
