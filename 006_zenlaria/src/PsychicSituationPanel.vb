' Editing panel for a psychic situation, built on the base situation panel. It fills the area
' right of x=520 with a questions panel and labels the both button for the physical counterpart.
' OK and both are enabled together whenever a work-moment name is entered.
Option Strict On
Imports System.Drawing
Imports System.Windows.Forms

Public Class PsychicSituationPanel
    Inherits SituationPanel

    Private questionsPanel As QuestionsPanel

    Public Sub New(ByVal isNew As Boolean, ByRef form As GartedorForm, ByVal pos As String, ByVal size As Drawing.Size, ByVal tempSit As Situation, ByVal isBoth As Boolean)
        MyBase.New(isNew, form, pos, size, tempSit, isBoth)

        questionsPanel = New QuestionsPanel(isNew, form, tempSit)

        setSizesAndLocations()

        Me.Controls.Add(questionsPanel)
        setText()
    End Sub

    Protected Overrides Sub setSizesAndLocations()
        MyBase.setSizesAndLocations()

        questionsPanel.Location = New Point(520, 0)
        ' The width is the panel width minus 520, so a 900 px panel gives a 380 px questions area.
        questionsPanel.Size = New Size(Me.Size.Width - 520, Me.Size.Height)
    End Sub

    Public Overrides Sub setText()
        MyBase.setText()
        Me.bothButton.Text = Text_.physicalAsWell

    End Sub

    Public Overrides Sub setSize(ByVal size As Size)
        MyBase.setSize(size)
        ' Only the width and height are refreshed here, because the location stays fixed at x=520.
        questionsPanel.Size = New Size(Me.Size.Width - 520, Me.Size.Height)
    End Sub

    Public Overrides Sub workMomentComboBoxTextChanged()
        If Me.workMomentComboBox.Text <> "" Then
            Me.okButton.Enabled = True
            Me.bothButton.Enabled = True

        Else
            Me.okButton.Enabled = False
            Me.bothButton.Enabled = False
        End If
        If isInit Then
            Me.tempSit.setName(Me.workMomentComboBox.Text)
        End If
    End Sub
End Class
