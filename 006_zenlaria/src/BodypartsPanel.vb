Partial Public Class BodypartsPanel

    ' In this class is the panel that deals with the pictures of the body.

    Private form As GartedorForm
    Private scaleForm As ScaleForm
    'we need to know our size
    Private l1w, l2w, l3w, l4w, l5w As Integer
    ''' <summary>
    ''' These are label widths in pixels. updatePanel changes them from the starting 12 according to
    ''' the pain value.
    ''' </summary>
    Private l6w, l7w, l8w, l9w, l10w As Integer
    Private l11w, l12w, l13w, l14w, l15w As Integer

    'and this is where we are located on the picture
    Private l1x, l1y, l2x, l2y, l3x, l3y, l4x, l4y, l5x, l5y As Double
    ''' <summary>
    ''' Each pair is a label centre given as a fraction, from 0 to 1, of the picture box width and
    ''' height.
    ''' </summary>
    Private l6x, l6y, l7x, l7y, l8x, l8y, l9x, l9y, l10x, l10y As Double
    Private l11x, l11y, l12x, l12y, l13x, l13y, l14x, l14y, l15x, l15y As Double

    Private isNew As Boolean
    Private tempSit As PhysicalSituation
    Private infoLabel As Label

    'the constructor accept a form, a boolean that tell us if this is a new
    'situation or if it is catched during a search, and the situation
    Public Sub New(ByRef form As GartedorForm, ByVal isNew As Boolean, ByRef tempsit As Situation)
        Me.form = form
        Me.isNew = isNew
        'we set the tempsit to make our bodypartPanel point to the right situation
        Me.tempSit = tempsit
        'the x and y are relative so they work for all form sizes and bodyparts sizes
        l1x = 0.48
        l1y = 0.13
        l2x = 0.28
        l2y = 0.22
        l3x = 0.68
        l3y = 0.22
        l4x = 0.48
        l4y = 0.29
        l5x = 0.22
        l5y = 0.35
        l6x = 0.74
        l6y = 0.35
        l7x = 0.08
        l7y = 0.49
        l8x = 0.88
        l8y = 0.49
        l9x = 0.48
        l9y = 0.45
        l10x = 0.38
        l10y = 0.56
        l11x = 0.58
        l11y = 0.56
        l12x = 0.4
        l12y = 0.71
        l13x = 0.56
        l13y = 0.71
        l14x = 0.42
        l14y = 0.9
        l15x = 0.55
        l15y = 0.9

        'and this is our sizes
        l1w = 12
        l2w = 12
        l3w = 12
        l4w = 12
        l5w = 12
        l6w = 12
        l7w = 12
        l8w = 12
        l9w = 12
        l10w = 12
        l11w = 12
        l12w = 12
        l13w = 12
        l14w = 12
        l15w = 12

        InitializeComponent()
        ' Sizes and locations are set once here for the starting widths. updatePanel sets them
        ' again for every rated part.
        Me.setSizesAndLocations()

        ' Labels added after the picture would be hidden under it. updatePanel brings each label
        ' it shows to the front.
        Me.Controls.Add(Me.pictureBox)
        Me.Controls.Add(Me.neckLabel)
        Me.Controls.Add(Me.leftShoulderLabel)
        Me.Controls.Add(Me.rightShoulderLabel)
        Me.Controls.Add(Me.backLabel)
        Me.Controls.Add(Me.leftElbowLabel)
        Me.Controls.Add(Me.rightElbowLabel)
        Me.Controls.Add(Me.leftHandLabel)
        Me.Controls.Add(Me.rightHandLabel)
        Me.Controls.Add(Me.lowerBackLabel)
        Me.Controls.Add(Me.leftHipLabel)
        Me.Controls.Add(Me.rightHipLabel)
        Me.Controls.Add(Me.leftKneeLabel)
        Me.Controls.Add(Me.rightKneeLabel)
        Me.Controls.Add(Me.leftFootLabel)
        Me.Controls.Add(Me.rightFootLabel)
        Me.Controls.Add(infoLabel)

        'we check if there are bodyparts already chosen and if so we update the situation
        updatePanel()
    End Sub

    Public Sub setText()
        infoLabel.Text = Text_.bodyPictureInfo
    End Sub

    Public Sub setSizesAndLocations()
        'this method resize the pharts to fit the current form
        pictureBox.Size = New Size((Me.Size.Height - 36) * 260 / 575, (Me.Size.Height - 36))
        ' This centres the picture in a 260 px wide slot that starts 25 px from the left. A 130 px
        ' wide picture lands at x = 25 + 65 = 90.
        pictureBox.Location = New Point(25 + (260 - pictureBox.Size.Width) / 2, 25)
        ' The info label spans the panel width minus 10 px at the top, above the picture, which
        ' starts at y 25.
        infoLabel.Size = New Size(Me.Width - 10, 15)
        infoLabel.Location = New Point(0, 10)

        Dim startx As Integer = Me.pictureBox.Location.X
        Dim starty As Integer = Me.pictureBox.Location.Y
        Dim pictureBoxWidth As Integer = Me.pictureBox.Size.Width
        Dim pictureBoxHeight As Integer = Me.pictureBox.Size.Height
        Dim labelHeight As Integer = 18
        Dim l1xc, l2xc, l3xc, l4xc, l5xc, l6xc, l7xc, l8xc, l9xc, l10xc, l11xc, l12xc, l13xc, l14xc, l15xc As Integer
        ' Each label is centred on its fractional point, so half its own width is subtracted. With
        ' a 260 px picture at x 25, the neck at 0.48 with width 12 gives 124.8 - 6 + 25, about
        ' 144. At width 32 it gives about 134.
        l1xc = l1x * pictureBoxWidth - l1w / 2 + startx
        l2xc = l2x * pictureBoxWidth - l2w / 2 + startx
        l3xc = l3x * pictureBoxWidth - l3w / 2 + startx
        l4xc = l4x * pictureBoxWidth - l4w / 2 + startx
        l5xc = l5x * pictureBoxWidth - l5w / 2 + startx
        l6xc = l6x * pictureBoxWidth - l6w / 2 + startx
        l7xc = l7x * pictureBoxWidth - l7w / 2 + startx
        l8xc = l8x * pictureBoxWidth - l8w / 2 + startx
        l9xc = l9x * pictureBoxWidth - l9w / 2 + startx
        l10xc = l10x * pictureBoxWidth - l10w / 2 + startx
        l11xc = l11x * pictureBoxWidth - l11w / 2 + startx
        l12xc = l12x * pictureBoxWidth - l12w / 2 + startx
        l13xc = l13x * pictureBoxWidth - l13w / 2 + startx
        l14xc = l14x * pictureBoxWidth - l14w / 2 + startx
        l15xc = l15x * pictureBoxWidth - l15w / 2 + startx

        ' Subtracting half of labelHeight centres the label vertically on its point. labelHeight
        ' must stay equal to the literal 18 used for every label height.
        neckLabel.Location = New Point(l1xc, starty - labelHeight / 2 + pictureBoxHeight * l1y)
        Me.neckLabel.Size = New Size(l1w, 18)

        Me.leftShoulderLabel.Location = New Point(l2xc, starty - labelHeight / 2 + pictureBoxHeight * l2y)
        Me.leftShoulderLabel.Size = New Size(l2w, 18)

        Me.rightShoulderLabel.Location = New Point(l3xc, starty - labelHeight / 2 + pictureBoxHeight * l3y)
        Me.rightShoulderLabel.Size = New Size(l3w, 18)

        Me.backLabel.Location = New Point(l4xc, starty - labelHeight / 2 + pictureBoxHeight * l4y)
        Me.backLabel.Size = New Size(l4w, 18)

        Me.leftElbowLabel.Location = New Point(l5xc, starty - labelHeight / 2 + pictureBoxHeight * l5y)
        Me.leftElbowLabel.Size = New Size(l5w, 18)

        Me.rightElbowLabel.Location = New Point(l6xc, starty - labelHeight / 2 + pictureBoxHeight * l6y)
        Me.rightElbowLabel.Size = New Size(l6w, 18)

        Me.leftHandLabel.Location = New Point(l7xc, starty - labelHeight / 2 + pictureBoxHeight * l7y)
        Me.leftHandLabel.Size = New Size(l7w, 18)

        Me.rightHandLabel.Location = New Point(l8xc, starty - labelHeight / 2 + pictureBoxHeight * l8y)
        Me.rightHandLabel.Size = New Size(l8w, 18)

        Me.lowerBackLabel.Location = New Point(l9xc, starty - labelHeight / 2 + pictureBoxHeight * l9y)
        Me.lowerBackLabel.Size = New Size(l9w, 18)

        Me.leftHipLabel.Location = New Point(l10xc, starty - labelHeight / 2 + pictureBoxHeight * l10y)
        Me.leftHipLabel.Size = New Size(l10w, 18)

        Me.rightHipLabel.Location = New Point(l11xc, starty - labelHeight / 2 + pictureBoxHeight * l11y)
        Me.rightHipLabel.Size = New Size(l11w, 18)

        Me.leftKneeLabel.Location = New Point(l12xc, starty - labelHeight / 2 + pictureBoxHeight * l12y)
        Me.leftKneeLabel.Size = New Size(l12w, 18)

        Me.rightKneeLabel.Location = New Point(l13xc, starty - labelHeight / 2 + pictureBoxHeight * l13y)
        Me.rightKneeLabel.Size = New Size(l13w, 18)

        Me.leftFootLabel.Location = New Point(l14xc, starty - labelHeight / 2 + pictureBoxHeight * l14y)
        Me.leftFootLabel.Size = New Size(l14w, 18)

        Me.rightFootLabel.Location = New Point(l15xc, starty - labelHeight / 2 + pictureBoxHeight * l15y)
        Me.rightFootLabel.Size = New Size(l15w, 18)
    End Sub

    Private Sub updatePanel()
        'This method update which labels that are showing the values on the bodyparts
        Dim markedPart As String
        ' bodypart is 1 to 15 and chooses which lN width is changed below.
        Dim i, bodypart As Integer
        Dim selectedLabel As Label
        Dim pain As Double
        Dim w As Integer

        'We go trough the list of the bodyparts chosen
        For i = 0 To tempSit.getNumberOfBodyparts - 1
            'We see which bodypart and how much it hurts
            markedPart = tempSit.getBodypartAt(i)

            ' These strings must match exactly the ones set in pictureBox_MouseDown and passed to
            ' removeBodypart in the label click handlers.
            If markedPart = "nacke" Then 'nacke
                selectedLabel = Me.neckLabel
                bodypart = 1
            ElseIf markedPart = "vänster axel" Then 'vänster axel
                selectedLabel = Me.leftShoulderLabel
                bodypart = 2
            ElseIf markedPart = "höger axel" Then 'höger axel
                selectedLabel = Me.rightShoulderLabel
                bodypart = 3
            ElseIf markedPart = "rygg" Then 'rygg
                selectedLabel = Me.backLabel
                bodypart = 4
            ElseIf markedPart = "vänster armbåge" Then 'vänster armbåge
                selectedLabel = Me.leftElbowLabel
                bodypart = 5
            ElseIf markedPart = "höger armbåge" Then 'höger armbåge
                selectedLabel = Me.rightElbowLabel
                bodypart = 6
            ElseIf markedPart = "vänster hand" Then 'vänster hand
                selectedLabel = Me.leftHandLabel
                bodypart = 7
            ElseIf markedPart = "höger hand" Then 'höger hand
                selectedLabel = Me.rightHandLabel
                bodypart = 8
            ElseIf markedPart = "nedre rygg" Then 'nedre rygg
                selectedLabel = Me.lowerBackLabel
                bodypart = 9
            ElseIf markedPart = "vänster höft" Then 'vänster höft
                selectedLabel = Me.leftHipLabel
                bodypart = 10
            ElseIf markedPart = "höger höft" Then 'höger höft
                selectedLabel = Me.rightHipLabel
                bodypart = 11
            ElseIf markedPart = "vänster knä" Then
                selectedLabel = Me.leftKneeLabel
                bodypart = 12
            ElseIf markedPart = "höger knä" Then
                selectedLabel = Me.rightKneeLabel
                bodypart = 13
            ElseIf markedPart = "vänster fot" Then
                selectedLabel = Me.leftFootLabel
                bodypart = 14
            ElseIf markedPart = "höger fot" Then
                selectedLabel = Me.rightFootLabel
                bodypart = 15
            End If

            pain = tempSit.getBodypartPainAt(i)

            selectedLabel.Text = pain.ToString()

            'And we adjust it size a little bit to show the area where it hurt
            If selectedLabel.Text = "10" Then
                w = 32
            ElseIf selectedLabel.Text = "0,5" Then
                w = 40
            Else
                w = 12
            End If

            Select Case bodypart
                Case 1
                    l1w = w
                Case 2
                    l2w = w
                Case 3
                    l3w = w
                Case 4
                    l4w = w
                Case 5
                    l5w = w
                Case 6
                    l6w = w
                Case 7
                    l7w = w
                Case 8
                    l8w = w
                Case 9
                    l9w = w
                Case 10
                    l10w = w
                Case 11
                    l11w = w
                Case 12
                    l12w = w
                Case 13
                    l13w = w
                Case 14
                    l14w = w
                Case 15
                    l15w = w
            End Select

            ' Positions are recomputed after each width change because the x position subtracts
            ' half the label width.
            setSizesAndLocations()

            'we finally show the label and bring to the front
            selectedLabel.Show()
            ' Bringing the label to the front keeps it drawn above the picture box, which was
            ' added before it.
            selectedLabel.BringToFront()
        Next i
    End Sub

    'This method handle clicks on the body, it checks if the click
    'is within the area of some bodypart and open a ScaleForm in that case
    Private Sub pictureBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pictureBox.MouseDown
        'which part was clicked on
        Dim partClicked As String
        Dim x, y As Integer
        x = e.X
        y = e.Y
        Dim width As Integer = Me.pictureBox.Size.Width
        Dim height As Integer = Me.pictureBox.Size.Height
        ' e.X and e.Y are relative to the picture box, so they are compared with fractions of its
        ' size. The first matching rectangle wins. The neck comes before the shoulders, so the
        ' strips it shares with them, y 0.20 to 0.21 at x 0.36 to 0.43 and x 0.54 to 0.58, count as neck.
        If (x > 0.36 * width And x < 0.58 * width And y > 0.1 * height And _
            y < 0.21 * height) Then 'nacke
            partClicked = "nacke"

        ElseIf (x > 0.44 * width And x < 0.53 * width And y > 0.23 * height And _
                y < 0.36 * height) Then 'rygg
            partClicked = "rygg"

        ElseIf (x > 0.25 * width And x < 0.43 * width And y > 0.2 * height And _
                y < 0.29 * height) Then 'vänster axel
            partClicked = "vänster axel"


        ElseIf (x > 0.54 * width And x < 0.72 * width And y > 0.2 * height And _
                y < 0.29 * height) Then 'höger axel
            partClicked = "höger axel"

        ElseIf (x > 0.17 * width And x < 0.28 * width And y > 0.33 * height And _
                y < 0.41 * height) Then 'vänster armbåge
            partClicked = "vänster armbåge"

        ElseIf (x > 0.64 * width And x < 0.8 * width And y > 0.32 * height And _
                y < 0.39 * height) Then 'höger armbåge
            partClicked = "höger armbåge"

        ElseIf (x > 0.07 * width And x < 0.18 * width And y > 0.43 * height And _
                y < 0.53 * height) Then 'vänster hand
            partClicked = "vänster hand"

        ElseIf (x > 0.74 * width And x < 0.91 * width And y > 0.42 * height And _
                y < 0.53 * height) Then 'höger hand
            partClicked = "höger hand"

        ElseIf (x > 0.33 * width And x < 0.63 * width And y > 0.38 * height And _
                y < 0.48 * height) Then 'nedre rygg
            partClicked = "nedre rygg"

        ElseIf (x > 0.3 * width And x < 0.48 * width And y > 0.51 * height And _
                y < 0.59 * height) Then 'vänster höft
            partClicked = "vänster höft"

        ElseIf (x > 0.49 * width And x < 0.63 * width And y > 0.51 * height And _
                y < 0.59 * height) Then 'höger höft
            partClicked = "höger höft"

        ElseIf (x > 0.35 * width And x < 0.48 * width And y > 0.63 * height And _
                y < 0.73 * height) Then 'vänster knä
            partClicked = "vänster knä"

        ElseIf (x > 0.49 * width And x < 0.62 * width And y > 0.63 * height And _
                y < 0.73 * height) Then 'höger knä
            partClicked = "höger knä"

        ElseIf (x > 0.35 * width And x < 0.48 * width And y > 0.78 * height And _
                y < 0.92 * height) Then 'vänster fot
            partClicked = "vänster fot"

        ElseIf (x > 0.5 * width And x < 0.61 * width And y > 0.78 * height And _
                y < 0.93 * height) Then 'höger fot
            partClicked = "höger fot"
        End If

        ' When no rectangle matches, partClicked stays Nothing. In VB, Nothing compares equal to
        ' "", so clicks on gaps or exact edges do nothing.
        If partClicked <> "" Then
            ' A part that is already rated does not open the dialog again. Its label has to be
            ' clicked to remove it first.
            If Not tempSit.bodypartExists(partClicked) Then

                Dim rightButton As Boolean

                'we open the form where we choose on which scale we should rate the pain
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ' rightButton is True only for a right click and keeps the Boolean default False
                    ' otherwise.
                    rightButton = True
                End If

                ' A new ScaleForm is made for every click. The field holds only the latest one.
                scaleForm = New ScaleForm(partClicked, form, isNew, tempSit, _
                                          rightButton)
                ' The dialog is placed at a fixed offset of 380, 180 from the coordinates kept in
                ' GlobalData.
                scaleForm.Location = New Point(GlobalData.gartedorFormX + 380, GlobalData.gartedorFormY + 180)
                ' we open the form as a dialog
                scaleForm.ShowDialog()
                scaleForm.Dispose()
                'when the ScaleForm is closed, we update the panel with the changes that have
                'occured because of it
                updatePanel()
            End If
        End If
    End Sub

    Private Sub neckLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles neckLabel.Click
        ' The label is only hidden and stays in Controls. updatePanel shows labels only for parts
        ' in the record, so this one stays hidden until the part is rated again.
        tempSit.removeBodypart("nacke")
        neckLabel.Hide()
    End Sub

    Private Sub leftShoulderLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles leftShoulderLabel.Click
        tempSit.removeBodypart("vänster axel")
        leftShoulderLabel.Hide()
    End Sub

    Private Sub rightShoulderLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rightShoulderLabel.Click
        tempSit.removeBodypart("höger axel")
        rightShoulderLabel.Hide()
    End Sub

    Private Sub backLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backLabel.Click
        tempSit.removeBodypart("rygg")
        backLabel.Hide()

    End Sub

    Private Sub leftElbowLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles leftElbowLabel.Click
        tempSit.removeBodypart("vänster armbåge")
        leftElbowLabel.Hide()
    End Sub

    Private Sub rightElbowLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rightElbowLabel.Click
        tempSit.removeBodypart("höger armbåge")
        rightElbowLabel.Hide()
    End Sub

    Private Sub leftHandLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles leftHandLabel.Click
        tempSit.removeBodypart("vänster hand")
        leftHandLabel.Hide()
    End Sub

    Private Sub rightHandLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rightHandLabel.Click
        tempSit.removeBodypart("höger hand")
        rightHandLabel.Hide()
    End Sub

    Private Sub lowerBackLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lowerBackLabel.Click
        tempSit.removeBodypart("nedre rygg")
        lowerBackLabel.Hide()
    End Sub

    Private Sub leftHipLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles leftHipLabel.Click
        tempSit.removeBodypart("vänster höft")
        leftHipLabel.Hide()
    End Sub

    Private Sub rightHipLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rightHipLabel.Click
        tempSit.removeBodypart("höger höft")
        rightHipLabel.Hide()
    End Sub

    Private Sub leftKneeLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles leftKneeLabel.Click
        tempSit.removeBodypart("vänster knä")
        leftKneeLabel.Hide()
    End Sub

    Private Sub rightKneeLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rightKneeLabel.Click
        tempSit.removeBodypart("höger knä")
        rightKneeLabel.Hide()
    End Sub

    Private Sub leftFootLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles leftFootLabel.Click
        tempSit.removeBodypart("vänster fot")
        leftFootLabel.Hide()
    End Sub

    Private Sub rightFootLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rightFootLabel.Click
        tempSit.removeBodypart("höger fot")
        rightFootLabel.Hide()
    End Sub
End Class
