' Builds an expert tab page that asks two multiple-choice questions, each shown as a group box
' with three radio buttons, and keeps them in step with the QEC answers held in the
' PhysicalSituation's expert data. The constructor creates the controls, fills the captions,
' restores stored answers, colors answered groups and lays everything out before adding it to the
' page. Group one maps to QEC question 3 and group two to question 4, and a button's position
' within its group is the answer value 0, 1 or 2. Each click writes that value back, marks the
' question answered and recolors the groups.
Option Strict On
Imports System.Windows.Forms
Imports System.Drawing
Public Class ShoulderArmPanelQEC
    Inherits ExpertTabPage

    ''' <summary>
    ''' Shared situation whose expert data is read at construction and written on every click; the
    ''' page holds no answers of its own.
    ''' </summary>
    Private tempsit As PhysicalSituation

    ''' <summary>
    ''' Each group box is its own radio-button container, so a choice in one question never unchecks
    ''' a choice in the other.
    ''' </summary>
    Private panel1, panel2 As GroupBox
    Friend WithEvents radiobutton11 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton13 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton12 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton21 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton23 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton22 As System.Windows.Forms.RadioButton

    Public Sub New(ByVal tempsit As PhysicalSituation)
        Me.tempsit = tempsit

        'create the groupboxes
        panel1 = New GroupBox
        panel2 = New GroupBox
        'create the radiobuttons and set font sizes
        radiobutton11 = New RadioButton
        radiobutton12 = New RadioButton
        radiobutton13 = New RadioButton
        radiobutton21 = New RadioButton
        radiobutton22 = New RadioButton
        radiobutton23 = New RadioButton
        Me.radiobutton11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0)
        Me.radiobutton12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0)
        Me.radiobutton13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0)
        Me.radiobutton21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0)
        Me.radiobutton22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0)
        Me.radiobutton23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0)

        'actions to do
        setText()
        ' Runs before the controls are added and before any click can occur, so the page shows
        ' stored answers when it is first displayed.
        setAnswers()
        updateColors()
        setSizesAndLocations()

        ' Add the groupboxes to the tab page.
        Me.Controls.Add(panel1)
        Me.Controls.Add(panel2)

        'Add the radiobuttons to the first groupbox
        panel1.Controls.Add(radiobutton11)
        panel1.Controls.Add(radiobutton12)
        panel1.Controls.Add(radiobutton13)

        'Add the radiobuttons to the second groupbox
        panel2.Controls.Add(radiobutton21)
        panel2.Controls.Add(radiobutton22)
        panel2.Controls.Add(radiobutton23)

    End Sub

    ''' <summary>
    ''' Re-reads every caption from Text_ on each call, so calling it again refreshes all labels;
    ''' the group boxes carry the questions and the buttons carry the answer choices.
    ''' </summary>
    Public Overrides Sub setText()
        Me.Text = Text_.shoulderHead
        panel1.Text = Text_.shoulderQ1
        panel2.Text = Text_.shoulderQ2

        radiobutton11.Text = Text_.shoulderA11
        radiobutton12.Text = Text_.shoulderA12
        radiobutton13.Text = Text_.shoulderA13

        radiobutton21.Text = Text_.shoulderA21
        radiobutton22.Text = Text_.shoulderA22
        radiobutton23.Text = Text_.shoulderA23

    End Sub

    ''' <summary>
    ''' Fixed pixel layout: groups sit at y 25 and 185, each 125 tall, leaving a 35-pixel gap;
    ''' buttons are 35 apart at y 20, 55 and 90, so the third ends at 120, inside the 125 height.
    ''' </summary>
    Private Sub setSizesAndLocations()
        panel1.Location = New Point(5, 25)
        panel1.Size = New Size(485, 125)
        panel2.Location = New Point(5, 185)
        panel2.Size = New Size(485, 125)
        radiobutton11.Location = New Point(10, 20)
        radiobutton11.Size = New Size(465, 30)
        radiobutton12.Location = New Point(10, 55)
        radiobutton12.Size = New Size(465, 30)
        radiobutton13.Location = New Point(10, 90)
        radiobutton13.Size = New Size(465, 30)
        radiobutton21.Location = New Point(10, 20)
        radiobutton21.Size = New Size(465, 30)
        radiobutton22.Location = New Point(10, 55)
        radiobutton22.Size = New Size(465, 30)
        radiobutton23.Location = New Point(10, 90)
        radiobutton23.Size = New Size(465, 30)
    End Sub

    ''' <summary>
    ''' A stored answer outside 0 to 2 leaves all three buttons of that group unchecked; for
    ''' example, ans3 = 1 checks radiobutton12 only.
    ''' </summary>
    Private Sub setAnswers()
        Dim ans3, ans4 As Integer
        ans3 = tempsit.getExpertData.getQecAnswer(3)
        ans4 = tempsit.getExpertData.getQecAnswer(4)

        If ans3 = 0 Then
            radiobutton11.Checked = True
        ElseIf ans3 = 1 Then
            radiobutton12.Checked = True
        ElseIf ans3 = 2 Then
            radiobutton13.Checked = True
        End If

        If ans4 = 0 Then
            radiobutton21.Checked = True
        ElseIf ans4 = 1 Then
            radiobutton22.Checked = True
        ElseIf ans4 = 2 Then
            radiobutton23.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Wired to Click rather than CheckedChanged, so setting Checked in setAnswers does not write
    ''' answers back or mark questions answered. The constants i and j are the QEC question and the
    ''' answer; the other five handlers differ only in these pairs.
    ''' </summary>
    Private Sub radiobutton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton11.Click
        Const i As Integer = 3
        Const j As Integer = 0
        If radiobutton11.Checked = True Then
            tempsit.getExpertData().setQecAnswer(i, j)
        End If
        ' Marks the question answered even when the Checked test above fails, so any click on the
        ' button counts as an answer.
        tempsit.getExpertData.qecQuestionAnswered(i)
        updateColors()
    End Sub
    Private Sub radiobutton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton12.Click
        Const i As Integer = 3
        Const j As Integer = 1
        If radiobutton12.Checked = True Then
            tempsit.getExpertData().setQecAnswer(i, j)
        End If
        tempsit.getExpertData.qecQuestionAnswered(i)
        updateColors()
    End Sub
    Private Sub radiobutton13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton13.Click
        Const i As Integer = 3
        Const j As Integer = 2
        If radiobutton13.Checked = True Then
            tempsit.getExpertData().setQecAnswer(i, j)
        End If
        tempsit.getExpertData.qecQuestionAnswered(i)
        updateColors()
    End Sub
    ''' <summary>
    ''' Second group: question 4, answer 0, with the same steps as the question 3 handlers.
    ''' </summary>
    Private Sub radiobutton21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton21.Click
        Const i As Integer = 4
        Const j As Integer = 0
        If radiobutton21.Checked = True Then
            tempsit.getExpertData().setQecAnswer(i, j)
        End If
        tempsit.getExpertData().qecQuestionAnswered(i)
        updateColors()
    End Sub
    Private Sub radiobutton22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton22.Click
        Const i As Integer = 4
        Const j As Integer = 1
        If radiobutton22.Checked = True Then
            tempsit.getExpertData().setQecAnswer(i, j)
        End If
        tempsit.getExpertData().qecQuestionAnswered(i)
        updateColors()
    End Sub
    Private Sub radiobutton23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton23.Click
        Const i As Integer = 4
        Const j As Integer = 2
        If radiobutton23.Checked = True Then
            tempsit.getExpertData().setQecAnswer(i, j)
        End If
        tempsit.getExpertData().qecQuestionAnswered(i)
        updateColors()
    End Sub

    ''' <summary>
    ''' Only ever sets purple, and nothing here resets the color, so a group stays purple once its
    ''' question has been answered.
    ''' </summary>
    Private Sub updateColors()
        If tempsit.getExpertData.isQecQuestionAnswered(3) Then
            panel1.ForeColor = Color.Purple
        End If
        If tempsit.getExpertData.isQecQuestionAnswered(4) Then
            panel2.ForeColor = Color.Purple
        End If
    End Sub

End Class
