' Shows a tab page with two multiple-choice questions, one with two answers and one with three,
' and keeps it in step with the expert data of the PhysicalSituation passed in. The constructor
' builds the group boxes and radio buttons, fills their labels from Text_, restores any stored
' answers, colours the answered groups, and then lays out and attaches the controls. Each click
' handler writes the chosen index into answer slot 5 or 6, marks that slot answered and recolours
' the groups.
Option Strict Off
Option Explicit On 

Imports System.Windows.Forms

Public Class HandPanelQEC
	Inherits ExpertTabPage
    Friend WithEvents radiobutton21 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton22 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton23 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton11 As System.Windows.Forms.RadioButton
    Friend WithEvents radiobutton12 As System.Windows.Forms.RadioButton
    Private panel1 As System.Windows.Forms.GroupBox
    Private panel2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Situation whose expert data holds answer slots 5 and 6; every read and write on this page
    ''' goes through it.
    ''' </summary>
    Private tempsit As PhysicalSituation
    ''' <summary>
    ''' The field is assigned before setAnswers and updateColors run, because both read tempsit;
    ''' buttons get their Checked state before they are added to their groups.
    ''' </summary>
    Public Sub New(ByRef tempsit As PhysicalSituation)
        MyBase.New()
        Me.tempsit = tempsit

        Me.panel1 = New System.Windows.Forms.GroupBox
        Me.panel2 = New System.Windows.Forms.GroupBox
        Me.radiobutton11 = New System.Windows.Forms.RadioButton
        Me.radiobutton12 = New System.Windows.Forms.RadioButton
        Me.radiobutton21 = New System.Windows.Forms.RadioButton
        Me.radiobutton22 = New System.Windows.Forms.RadioButton
        Me.radiobutton23 = New System.Windows.Forms.RadioButton

        Me.radiobutton11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radiobutton12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radiobutton21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radiobutton22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radiobutton23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))


        Me.setText()
        Me.setAnswers()
        Me.updateColors()
        Me.setSizesAndLocations()

        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.panel2)
        Me.panel1.Controls.Add(Me.radiobutton11)
        Me.panel1.Controls.Add(Me.radiobutton12)
        Me.panel2.Controls.Add(Me.radiobutton21)
        Me.panel2.Controls.Add(Me.radiobutton22)
        Me.panel2.Controls.Add(Me.radiobutton23)

    End Sub

    ''' <summary>
    ''' Fixed pixel layout. Each button is 30 high on a 35 step, so panel2's third button at y 90
    ''' ends at 120, inside the group's height of 125. Panel1's second button ends at 85, inside 90.
    ''' </summary>
    Private Sub setSizesAndLocations()
        Me.panel1.Location = New System.Drawing.Point(5, 25)
        Me.panel1.Size = New System.Drawing.Size(485, 90)
        Me.panel2.Location = New System.Drawing.Point(5, 185)
        Me.panel2.Size = New System.Drawing.Size(485, 125)

        Me.radiobutton11.Location = New System.Drawing.Point(10, 20)
        Me.radiobutton11.Size = New System.Drawing.Size(465, 30)
        Me.radiobutton12.Location = New System.Drawing.Point(10, 55)
        Me.radiobutton12.Size = New System.Drawing.Size(465, 30)

        Me.radiobutton21.Location = New System.Drawing.Point(10, 20)
        Me.radiobutton21.Size = New System.Drawing.Size(465, 30)
        Me.radiobutton22.Location = New System.Drawing.Point(10, 55)
        Me.radiobutton22.Size = New System.Drawing.Size(465, 30)
        Me.radiobutton23.Location = New System.Drawing.Point(10, 90)
        Me.radiobutton23.Size = New System.Drawing.Size(465, 30)

    End Sub

    ''' <summary>
    ''' Fills the tab caption, both group titles and all five answer labels from Text_.
    ''' </summary>
    Public Overrides Sub setText()
        Me.Text = Text_.handHead
        Me.panel1.Text = Text_.handQ1
        Me.panel2.Text = Text_.handQ2

        Me.radiobutton11.Text = Text_.handA11
        Me.radiobutton12.Text = Text_.handA12
        Me.radiobutton21.Text = Text_.handA21
        Me.radiobutton22.Text = Text_.handA22
        Me.radiobutton23.Text = Text_.handA23


    End Sub

    ''' <summary>
    ''' Maps stored indices to buttons: slot 5 accepts 0 or 1, and slot 6 accepts 0, 1 or 2. Any
    ''' other stored value leaves every button in that group unchecked.
    ''' </summary>
    Private Sub setAnswers()
        Dim answer1 As Integer = Me.tempsit.getExpertData.getQecAnswer(5)
        Dim answer2 As Integer = Me.tempsit.getExpertData.getQecAnswer(6)

        If (answer1 = 0) Then
            Me.radiobutton11.Checked = True
        ElseIf (answer1 = 1) Then
            Me.radiobutton12.Checked = True
        End If

        If (answer2 = 0) Then
            Me.radiobutton21.Checked = True
        ElseIf (answer2 = 1) Then
            Me.radiobutton22.Checked = True
        ElseIf (answer2 = 2) Then
            Me.radiobutton23.Checked = True
        End If
    End Sub


    ''' <summary>
    ''' Bound to Click rather than CheckedChanged. With the default AutoCheck the click has already
    ''' checked the button, so index 0 is stored before the slot is marked answered and the colours
    ''' are refreshed.
    ''' </summary>
    Private Sub radiobutton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton11.Click
        If Me.radiobutton11.Checked Then
            Me.tempsit.getExpertData.setQecAnswer(5, 0)
        End If
        Me.tempsit.getExpertData.qecQuestionAnswered(5)
        Me.updateColors()
    End Sub

    ''' <summary>
    ''' Same pattern as the handler above, storing index 1 in slot 5.
    ''' </summary>
    Private Sub radiobutton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton12.Click
        If Me.radiobutton12.Checked Then
            Me.tempsit.getExpertData.setQecAnswer(5, 1)
        End If
        Me.tempsit.getExpertData.qecQuestionAnswered(5)
        Me.updateColors()
    End Sub

    ''' <summary>
    ''' The three slot-6 handlers store indices 0, 1 and 2 for buttons 21, 22 and 23. This one
    ''' stores 0.
    ''' </summary>
    Private Sub radiobutton21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton21.Click
        If Me.radiobutton21.Checked Then
            Me.tempsit.getExpertData.setQecAnswer(6, 0)
        End If
        Me.tempsit.getExpertData.qecQuestionAnswered(6)
        Me.updateColors()
    End Sub

    Private Sub radiobutton22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton22.Click
        If Me.radiobutton22.Checked Then
            Me.tempsit.getExpertData.setQecAnswer(6, 1)
        End If
        Me.tempsit.getExpertData.qecQuestionAnswered(6)
        Me.updateColors()
    End Sub

    Private Sub radiobutton23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radiobutton23.Click
        If Me.radiobutton23.Checked Then
            Me.tempsit.getExpertData.setQecAnswer(6, 2)
        End If
        Me.tempsit.getExpertData.qecQuestionAnswered(6)
        Me.updateColors()
    End Sub

    ''' <summary>
    ''' Turns a group's title purple once its slot reports answered. Nothing here sets the colour
    ''' back, so an unanswered group keeps its default colour.
    ''' </summary>
    Private Sub updateColors()
        If (Me.tempsit.getExpertData.isQecQuestionAnswered(5)) Then
            Me.panel1.ForeColor = System.Drawing.Color.Purple
        End If
        If (Me.tempsit.getExpertData.isQecQuestionAnswered(6)) Then
            Me.panel2.ForeColor = System.Drawing.Color.Purple
        End If
    End Sub

End Class
