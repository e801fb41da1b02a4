''' <summary>
''' Builds a fixed-layout panel that shows one situation read from the SituationManager singleton:
''' its image, name, frequency, body regions, an editable comment and four extended-question
''' answers. The constructor creates the controls, then calls setText to fill their texts and
''' setSizesAndLocations to place them in a single column of rows. Displayed values come from the
''' manager's current situation, while edits to the comment box are written through TextChanged to
''' the Situation passed to the constructor. setExtendedVisible hides or shows the four answer rows
''' and enlarges the comment box when they are hidden.
''' </summary>
Public Class ExpertSituationPanel

    Inherits System.Windows.Forms.Panel


    Dim pictureBox As PictureBox
    Dim situationLeft As Label
    Dim situationRight As Label
    Dim frequencyLeft As Label
    Dim frequencyRight As Label
    Dim regionsLeft As Label
    Dim regionsRight As Label
    Dim commentLeft As Label
    Friend WithEvents commentRight As TextBox
    Dim xQuestion1 As Label
    Dim xQuestion2 As Label
    Dim xQuestion3 As Label
    Dim xQuestion4 As Label
    ''' <summary>
    ''' Receives the comment box's lines on every text change; assigned once in the constructor and
    ''' never read for display.
    ''' </summary>
    Dim tempsit As Situation

    Public Sub New(ByRef tempsit As Situation)

        Me.tempsit = tempsit
        Me.BackColor = System.Drawing.SystemColors.ControlLight

        pictureBox = New PictureBox()
        pictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        pictureBox.Image = SituationManager.getInstance().getSituation().getImage()

        Me.Controls.Add(pictureBox)

        situationLeft = New Label()
        situationRight = New Label()
        situationLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        situationRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        situationRight.Text = SituationManager.getInstance().getSituation().getName()

        Me.Controls.Add(situationLeft)
        Me.Controls.Add(situationRight)


        frequencyLeft = New Label()
        frequencyRight = New Label()
        frequencyLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        frequencyRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Controls.Add(frequencyLeft)
        Me.Controls.Add(frequencyRight)

        regionsLeft = New Label()
        regionsRight = New Label()
        regionsLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        regionsRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Controls.Add(regionsLeft)
        Me.Controls.Add(regionsRight)

        commentLeft = New Label()
        commentRight = New TextBox()
        commentLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        commentRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        commentRight.Multiline = True
        ' If substitutes an empty array when getComment returns Nothing, so Lines never gets a
        ' null value. Because the WithEvents field is already assigned, a non-empty comment raises
        ' TextChanged here, so commentright_TextChanged writes these lines to tempsit during
        ' construction.
        commentRight.Lines = If(SituationManager.getInstance().getSituation().getComment(), New String() {})

        ' This replaces the bold font set just above, so the comment box shows regular text unlike
        ' the other value fields.
        commentRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Controls.Add(commentLeft)
        Me.Controls.Add(commentRight)

        xQuestion1 = New Label()
        xQuestion2 = New Label()
        xQuestion3 = New Label()
        xQuestion4 = New Label()

        Me.Controls.Add(xQuestion1)
        Me.Controls.Add(xQuestion2)
        Me.Controls.Add(xQuestion3)
        Me.Controls.Add(xQuestion4)


        ' setText writes to every label and the question rows, so it must run after all of them
        ' are created; layout only sets positions and sizes.
        setText()
        setSizesAndLocations()


    End Sub

    ''' <summary>
    ''' Hiding grows the comment box from 130 to 230 high, so it spans y 360 to 590 and fills the
    ''' space the answer rows used. Passing True shows the rows again but leaves the box at 230.
    ''' </summary>
    Public Sub setExtendedVisible(ByVal visible As Boolean)
        xQuestion1.Visible = visible
        xQuestion2.Visible = visible
        xQuestion3.Visible = visible
        xQuestion4.Visible = visible

        If Not visible Then
            commentRight.Size = New System.Drawing.Size(180, 230)
        End If

    End Sub

    ''' <summary>
    ''' Fills the left captions from Text_, then reads every value fresh from SituationManager's
    ''' current situation. The CType casts require that situation to be a PhysicalSituation; any
    ''' other type raises InvalidCastException.
    ''' </summary>
    Public Sub setText()

        situationLeft.Text = Text_.workMoment
        frequencyLeft.Text = Text_.frequency
        regionsLeft.Text = Text_.bodyRegions
        commentLeft.Text = Text_.comment

        frequencyRight.Text = SituationManager.getInstance().getSituation().getFrequency().asString()


        xQuestion1.Text = Text_.extendedQ1report
        ' The stored answer picks a suffix appended to the question text; for example answer 2
        ' yields extendedQ1report followed by extendedA13report. A value outside 0 to 3 leaves the
        ' bare question.
        Dim answer As Integer = CType(SituationManager.getInstance().getSituation(), PhysicalSituation).getExpertData().getExtendedAnswer(0)

        If answer = 0 Then
            xQuestion1.Text = xQuestion1.Text & Text_.extendedA11report
        ElseIf answer = 1 Then
            xQuestion1.Text = xQuestion1.Text & Text_.extendedA12report
        ElseIf answer = 2 Then
            xQuestion1.Text = xQuestion1.Text & Text_.extendedA13report
        ElseIf answer = 3 Then
            xQuestion1.Text = xQuestion1.Text & Text_.extendedA14report
        End If

        xQuestion2.Text = Text_.extendedQ2report
        ' Questions 2 and 3 have three suffixes each, for answers 0 to 2.
        answer = CType(SituationManager.getInstance().getSituation(), PhysicalSituation).getExpertData().getExtendedAnswer(1)

        If answer = 0 Then
            xQuestion2.Text = xQuestion2.Text & Text_.extendedA21report
        ElseIf answer = 1 Then
            xQuestion2.Text = xQuestion2.Text & Text_.extendedA22report
        ElseIf answer = 2 Then
            xQuestion2.Text = xQuestion2.Text & Text_.extendedA23report
        End If

        xQuestion3.Text = Text_.extendedQ3report
        answer = CType(SituationManager.getInstance().getSituation(), PhysicalSituation).getExpertData().getExtendedAnswer(2)

        If answer = 0 Then
            xQuestion3.Text = xQuestion3.Text & Text_.extendedA31report
        ElseIf answer = 1 Then
            xQuestion3.Text = xQuestion3.Text & Text_.extendedA32report
        ElseIf answer = 2 Then
            xQuestion3.Text = xQuestion3.Text & Text_.extendedA33report
        End If

        xQuestion4.Text = Text_.extendedQ4report
        ' Question 4 has only answers 0 and 1; any other value shows the question alone.
        answer = CType(SituationManager.getInstance().getSituation(), PhysicalSituation).getExpertData().getExtendedAnswer(3)

        If answer = 0 Then
            xQuestion4.Text = xQuestion4.Text & Text_.extendedA41report
        ElseIf answer = 1 Then
            xQuestion4.Text = xQuestion4.Text & Text_.extendedA42report
        End If

        regionsRight.Text = CType(SituationManager.getInstance().getSituation(), PhysicalSituation).getBodypartsAsString()


    End Sub


    ''' <summary>
    ''' Captions sit at x 0 with width 90 and values start at x 90, in rows 30 pixels apart below
    ''' the 280 by 210 picture. Answer rows start at y 490, the bottom edge of the comment box (360
    ''' + 130).
    ''' </summary>
    Private Sub setSizesAndLocations()

        pictureBox.Location = New Point(0, 10)
        pictureBox.Size = New Size(280, 210)

        situationLeft.Location = New Point(0, 240)
        situationLeft.Size = New Size(90, 30)
        situationRight.Location = New Point(90, 240)
        situationRight.Size = New Size(170, 30)

        frequencyLeft.Location = New Point(0, 270)
        frequencyLeft.Size = New Size(90, 30)
        frequencyRight.Location = New Point(90, 270)
        frequencyRight.Size = New Size(170, 30)

        regionsLeft.Location = New Point(0, 300)
        regionsLeft.Size = New Size(90, 50)
        regionsRight.Location = New Point(90, 300)
        regionsRight.Size = New Size(170, 50)

        commentLeft.Location = New Point(0, 360)
        commentLeft.Size = New Size(90, 50)
        commentRight.Location = New Point(90, 360)
        commentRight.Size = New Size(180, 130)

        xQuestion1.Location = New Point(0, 490)
        xQuestion1.Size = New Size(280, 30)

        xQuestion2.Location = New Point(0, 520)
        xQuestion2.Size = New Size(280, 30)

        xQuestion3.Location = New Point(0, 550)
        xQuestion3.Size = New Size(280, 30)

        ' The fourth row starts at 585, five pixels below the 30-pixel step from 550.
        xQuestion4.Location = New Point(0, 585)
        xQuestion4.Size = New Size(280, 30)

    End Sub


    ''' <summary>
    ''' Each keystroke replaces the situation's whole comment with the box's current lines.
    ''' </summary>
    Private Sub commentright_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles commentRight.TextChanged
        tempsit.setComment(commentRight.Lines)
    End Sub


End Class
