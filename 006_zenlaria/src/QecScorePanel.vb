''' <summary>
''' Last QEC tab: the back, shoulder/arm, hand and neck scores of the situation's ExpertData, each
''' with its exposure level in the bands the printout uses. ExpertPanel calls setText when the tab
''' is selected, so the scores follow the answers given on the other tabs.
''' </summary>
Public Class QecScorePanel
    Inherits ExpertTabPage

    Private panel1 As GroupBox
    Private scoreLabels(4) As Label
    Dim tempsit As PhysicalSituation

    Public Sub New(ByRef tempsit As PhysicalSituation)
        Me.tempsit = tempsit

        Me.panel1 = New GroupBox
        panel1.Location = New Point(5, 25)
        panel1.Size = New Size(485, 190)
        Dim i As Integer
        ' Rows 0 to 3 hold the four scores, row 4 the note on how they are calculated.
        For i = 0 To 4
            scoreLabels(i) = New Label
            scoreLabels(i).Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            scoreLabels(i).Location = New Point(10, 25 + i * 30)
            scoreLabels(i).Size = New Size(465, 25)
            panel1.Controls.Add(scoreLabels(i))
        Next

        setText()

        Me.Controls.Add(panel1)
    End Sub

    Public Overrides Sub setText()
        Dim data As ExpertData = tempsit.getExpertData
        Me.Text = Text_.qecScore1
        panel1.Text = Text_.qecScore2
        scoreLabels(0).Text = Text_.backHead & ": " & scoreText(data.getBackScore, 16, 23, 28)
        scoreLabels(1).Text = Text_.shoulderHead & ": " & scoreText(data.getShoulderArmScore, 21, 31, 41)
        scoreLabels(2).Text = Text_.handHead & ": " & scoreText(data.getHandScore, 21, 31, 41)
        scoreLabels(3).Text = Text_.neckHead & ": " & scoreText(data.getNeckScore, 7, 11, 15)
        scoreLabels(4).Text = Text_.qecScore3
    End Sub

    ''' <summary>
    ''' The score and its level: below moderate it is low, below high moderate, below veryHigh
    ''' high, and from veryHigh up very high. For example the back's 22 gives "22 (moderat)".
    ''' </summary>
    Private Function scoreText(ByVal score As Integer, ByVal moderate As Integer, ByVal high As Integer, ByVal veryHigh As Integer) As String
        Dim levelText As String
        If score < moderate Then
            levelText = Text_.qeclevel1
        ElseIf score < high Then
            levelText = Text_.qeclevel2
        ElseIf score < veryHigh Then
            levelText = Text_.qeclevel3
        Else
            levelText = Text_.qeclevel4
        End If
        Return score.ToString & " (" & levelText & ")"
    End Function
End Class
