Public Class QuestionsPanel

#Region "------------------------------ Member Variables ------------------------------"
    Private alternativeBoxes, alternativeLabels, alternativesChecked, fAlternativeLabels, fAlternativeBoxes, followingQuestions As ArrayList
    Private isNew As Boolean
    Private questions As ArrayList        'holds all questions as labels
    Private yPosition As Integer = 20    'to locate things when new label and boxes are created
    Private form As GartedorForm
    Private isinit As Boolean
    Private tempSituation As PsychologicalSituation

#End Region

#Region "------------------------------ Constructor ------------------------------"
    Public Sub New(ByVal isNew As Boolean, ByVal form As GartedorForm, ByRef tempsit As Situation)
        MyBase.New()
        Me.form = form
        ' CType throws if the situation passed in is not a PsychologicalSituation.
        tempSituation = CType(tempsit, PsychologicalSituation)

        questions = New ArrayList
        alternativeBoxes = New ArrayList
        alternativeLabels = New ArrayList
        followingQuestions = New ArrayList
        fAlternativeLabels = New ArrayList
        fAlternativeBoxes = New ArrayList
        alternativesChecked = New ArrayList

        Me.isNew = isNew
        'This panel will scroll when Questions are added out of view
        AutoScroll = True

        'And scroll back to the top
        AutoScrollPosition = New Point(0, 0)
        InitializeComponent()
        ' The text box is added before readQuestions so it is in Controls. Its position is set
        ' only once the layout height is known.
        Me.Controls.Add(anythingTextBox)
        setSizesAndLocations()

        readQuestions()
        updatePanel()
        ' Set last so that the TextChanged and CheckedChanged events raised by readQuestions and
        ' updatePanel do not store answers.
        isinit = True
    End Sub

#End Region

#Region "------------------------------ addQuestion ------------------------------"
    Private Sub addQuestion(ByVal question As String)

        questions.Add(New Label)
        'formating the new label
        questions(questions.Count - 1).Location = New Point(10, yPosition)
        questions(questions.Count - 1).Name = (questions.Count - 1).ToString
        questions(questions.Count - 1).TabIndex = 0
        questions(questions.Count - 1).Text = question
        questions(questions.Count - 1).Font = New Font("Microsoft Sans Serif", 10, FontStyle.Bold)

        'adds label
        Me.Controls.Add(questions(questions.Count - 1))

        'counts number of rows for the text, and changes size
        Dim width, height, preferdWidth, rows As Integer
        ' Row count is the preferred width divided into 260-pixel chunks, rounded up. A 600-pixel
        ' text gives 3 rows, a label height of getHeight(3) + 10 = 52, and a yPosition step of 72.
        ' Empty text gives 0 rows.
        preferdWidth = questions(questions.Count - 1).preferredWidth
        height = questions(questions.Count - 1).preferredHeight
        While preferdWidth > 0
            rows += 1
            preferdWidth -= 260
        End While

        questions(questions.Count - 1).Size = New Size(270, getHeight(rows) + 10)

        questions(questions.Count - 1).show()
        'increase y pos to their right position for the next row
        yPosition += getHeight(rows) + 30

    End Sub

#End Region

#Region "------------------------------ addAlternative ------------------------------"
    Private Sub addAlternative(ByVal alternative As String)
        alternativeBoxes.Add(New CheckBox)
        AddHandler CType(alternativeBoxes(alternativeBoxes.Count - 1), CheckBox).CheckedChanged, AddressOf cb_CheckedChanged
        'Adds a checkbox and formation it.
        alternativeBoxes(alternativeBoxes.Count - 1).Location = New Point(20, yPosition)
        alternativeBoxes(alternativeBoxes.Count - 1).Name = "altBox" + (alternativeBoxes.Count - 1).ToString
        alternativeBoxes(alternativeBoxes.Count - 1).Size = New Size(260, 26)
        alternativeBoxes(alternativeBoxes.Count - 1).TabIndex = 0
        alternativeBoxes(alternativeBoxes.Count - 1).Text = alternative
        alternativeBoxes(alternativeBoxes.Count - 1).Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
        Me.Controls.Add(alternativeBoxes(alternativeBoxes.Count - 1))
        alternativeBoxes(alternativeBoxes.Count - 1).show()

        'adds an corresponding label for comments or labels
        alternativeLabels.Add(New Label)

        'increase y pos to their right position for the next row
        yPosition += 26
        ' Every alternative gets one entry in each parallel list, so one index addresses its box,
        ' notes label, follow-up question and follow-up lists. This holds even when the file gives
        ' no notes or follow-ups.
        followingQuestions.Add(New Label)
        fAlternativeLabels.Add(New ArrayList)
        fAlternativeBoxes.Add(New ArrayList)
    End Sub

#End Region

#Region "------------------------------ addAddings ------------------------------"
    ''' <summary>
    ''' Works on the most recently added alternative, so a notes line must come after an alternative
    ''' line in the file.
    ''' </summary>
    Private Sub addAddings(ByVal addings As String)
        'adds label and formation it.
        alternativeLabels(alternativeLabels.Count - 1).Location = New Point(30, yPosition)

        alternativeLabels(alternativeLabels.Count - 1).Name = (alternativeLabels.Count - 1).ToString
        alternativeLabels(alternativeLabels.Count - 1).TabIndex = 0
        alternativeLabels(alternativeLabels.Count - 1).Text = "(" + addings + ")"
        alternativeLabels(alternativeLabels.Count - 1).Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

        'adds label
        Me.Controls.Add(alternativeLabels(alternativeLabels.Count - 1))

        'counts number of rows for the text, and changes size
        Dim width, height, preferdWidth, rows As Integer

        preferdWidth = alternativeLabels(alternativeLabels.Count - 1).preferredWidth()
        height = alternativeLabels(alternativeLabels.Count - 1).preferredHeight()
        While preferdWidth > 0
            rows += 1
            preferdWidth -= 240
        End While
        alternativeLabels(alternativeLabels.Count - 1).Size = New Size(250, getHeight(rows))

        'adds label
        alternativeLabels(alternativeLabels.Count - 1).show()
        'increase y pos to their right position for the next row
        yPosition += alternativeLabels(alternativeLabels.Count - 1).Size.height + 10

    End Sub
#End Region

#Region "----------------------- addFollowningQuestion -------------------------"
    ''' <summary>
    ''' The label is only sized here. It is positioned and added to Controls when its alternative is
    ''' ticked.
    ''' </summary>
    Private Sub addFollowingQuestion(ByVal question As String)
        'Creates an  Question-label
        'formating the new label
        followingQuestions(followingQuestions.Count - 1).Name = (followingQuestions.Count - 1).ToString
        followingQuestions(followingQuestions.Count - 1).TabIndex = 0
        followingQuestions(followingQuestions.Count - 1).Text = question
        followingQuestions(followingQuestions.Count - 1).Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)

        'counts number of rows for the text, and changes size
        Dim width, height, preferdWidth, rows As Integer
        preferdWidth = followingQuestions(followingQuestions.Count - 1).preferredWidth
        height = followingQuestions(followingQuestions.Count - 1).preferredHeight
        While preferdWidth > 0
            rows += 1
            preferdWidth -= 230
        End While

        followingQuestions(followingQuestions.Count - 1).Size = New Size(240, getHeight(rows))
    End Sub
#End Region

#Region "------------------------ addFollowningAlternative ------------------------------"
    Private Sub addFollowingAlternative(ByVal alternative As String)

        fAlternativeBoxes(fAlternativeBoxes.Count - 1).add(New CheckBox)
        Dim altPosition As Integer = fAlternativeBoxes(fAlternativeBoxes.Count - 1).count - 1

        fAlternativeBoxes(fAlternativeBoxes.Count - 1).item(altPosition).Name = "folAlt" + altPosition.ToString + "alt" + (fAlternativeBoxes.Count - 1).ToString
        fAlternativeBoxes(fAlternativeBoxes.Count - 1).item(altPosition).Size = New Size(230, 32)
        fAlternativeBoxes(fAlternativeBoxes.Count - 1).item(altPosition).TabIndex = 0
        fAlternativeBoxes(fAlternativeBoxes.Count - 1).item(altPosition).Text = alternative
        fAlternativeBoxes(fAlternativeBoxes.Count - 1).item(altPosition).Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

        ' A label is added with every follow-up box. moveEverythingBelow relies on both lists
        ' having the same count.
        fAlternativeLabels(fAlternativeLabels.Count - 1).add(New Label)

    End Sub

#End Region

#Region "------------------------ addFollowningAddings ------------------------------"
    Private Sub addFollowingAddings(ByVal addings As String)
        'adds label and formation it.
        Dim posi As Integer = fAlternativeLabels(fAlternativeLabels.Count - 1).count - 1

        fAlternativeLabels(fAlternativeLabels.Count - 1).item(posi).Name = "folAlt" + (alternativeLabels.Count - 1).ToString + "alt" + (fAlternativeBoxes.Count - 1).ToString
        fAlternativeLabels(fAlternativeLabels.Count - 1).item(posi).TabIndex = 0
        fAlternativeLabels(fAlternativeLabels.Count - 1).item(posi).Text = "(" + addings + ")"
        fAlternativeLabels(fAlternativeLabels.Count - 1).item(posi).Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

        'counts number of rows for the text, and changes size
        Dim width, height, preferdWidth, rows As Integer

        preferdWidth = fAlternativeLabels(fAlternativeLabels.Count - 1).item(posi).preferredWidth()
        height = fAlternativeLabels(fAlternativeLabels.Count - 1).item(posi).preferredHeight()
        While preferdWidth > 0
            rows += 1
            preferdWidth -= 210
        End While
        fAlternativeLabels(fAlternativeLabels.Count - 1).item(posi).Size = New Size(220, getHeight(rows))
    End Sub
#End Region

#Region "----------------------- cb_CheckedChanged -------------------------"
    Private Sub cb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cb As CheckBox = CType(sender, CheckBox)
        Dim alt As Integer
        'extracts which checkbox was checked/uncheck out of the name of the checkbox
        If cb.Name.Substring(0, 6) = "altBox" Then
            ' The alternative index is read from all the characters after "altBox".
            alt = CInt(cb.Name.Substring(6))
            Dim nextY As Integer

            'if there's some following question, and you are allowed, you check the alternative..
            If Not followingQuestions(alt).text = "" And GlobalData.allowFollowing Then
                If cb.Checked Then
                    'its y Pos is 5 pixels below the bottom of the corresponding alternative
                    nextY = CInt(alternativeBoxes(alt).location.Y + alternativeBoxes(alt).size.height + 5)
                    'adds the addings to the top
                    If alternativeLabels(alt).text = "" Then
                    Else
                        nextY += alternativeLabels(alt).size.height
                    End If

                    'locates it
                    followingQuestions(alt).Location = New Point(40, nextY)
                    Me.Controls.Add(followingQuestions(alt))
                    followingQuestions(alt).show()

                    ' The shift is the follow-up question height + 5 plus the height of each
                    ' follow-up box. The unticking branch computes the same sum, so showing and
                    ' then hiding returns everything to its place.
                    Dim y As Integer = followingQuestions(alt).size.height + 5
                    nextY += followingQuestions(alt).size.height + 5

                    'put all following alternatives at their right position
                    Dim i As Integer
                    For i = 0 To fAlternativeBoxes(alt).count - 1
                        Dim ft As CheckBox = CType(fAlternativeBoxes(alt).item(i), CheckBox)
                        ft.Hide()
                        ' Removing before adding keeps one subscription when the parent is ticked
                        ' again. Two handlers would toggle the code twice and leave the list
                        ' unchanged.
                        RemoveHandler ft.CheckedChanged, AddressOf cb_CheckedChanged
                        AddHandler ft.CheckedChanged, AddressOf cb_CheckedChanged

                        ft.Location = New Point(50, nextY)
                        Me.Controls.Add(ft)
                        ft.Show()

                        y += ft.Size.Height
                        nextY += ft.Size.Height
                        ' A follow-up's notes label, where the file gives one, goes under its box.
                        Dim fl As Label = CType(fAlternativeLabels(alt).item(i), Label)
                        If fl.Text <> "" Then
                            fl.Location = New Point(60, nextY)
                            Me.Controls.Add(fl)
                            fl.Show()
                            y += fl.Size.Height
                            nextY += fl.Size.Height
                        End If
                    Next

                    'everything beneath (+y) have to be moved.
                    moveEverythingBelow(alt, y)
                Else

                    'if you uncheck it, hide all followingquestions.
                    followingQuestions(alt).hide()
                    Dim y As Integer = followingQuestions(alt).size.height + 5

                    'and hide all following alternatives

                    Dim i As Integer
                    For i = 0 To fAlternativeBoxes(alt).count - 1
                        fAlternativeBoxes(alt).item(i).hide()
                        y += fAlternativeBoxes(alt).item(i).size.height
                        If fAlternativeLabels(alt).item(i).text <> "" Then
                            fAlternativeLabels(alt).item(i).hide()
                            y += fAlternativeLabels(alt).item(i).size.height
                        End If
                    Next

                    'and everythingbelow goes up.
                    moveEverythingBelow(alt, -y)
                End If
            End If


            alt = CInt(cb.Name.Substring(6))
            ' Membership is toggled instead of read from cb.Checked. This stays correct only while
            ' each Checked change raises exactly one event for this box.
            If alternativesChecked.Contains(alt) Then
                alternativesChecked.Remove(alt)
                Dim i As Integer

                'and you must uncheck all the answers on all following
                For i = 0 To fAlternativeBoxes(alt).count - 1
                    ' Unticking a parent clears its follow-up boxes. Each one that was ticked
                    ' raises its own CheckedChanged, which removes its code from
                    ' alternativesChecked.
                    fAlternativeBoxes(alt).item(i).checked = False
                Next
            Else
                'cheks it if
                alternativesChecked.Add(alt)
            End If
        Else
            ' Follow-up boxes are named "folAlt" + position + "alt" + parent index, so the characters
            ' from 10 on are the parent alternative and character 6 the follow-up position. For
            ' "folAlt3alt2" the code is 100 + 2*10 + 3 = 123, the same encoding setAnswers uses.
            alt = CInt((100 + CDbl(cb.Name.Substring(10)) * 10 + CDbl(cb.Name.Substring(6, 1))))

            If alternativesChecked.Contains(alt) Then
                alternativesChecked.Remove(alt)
            Else
                alternativesChecked.Add(alt)
            End If
        End If

        ' Saved answers are restored during construction by ticking boxes. The guard keeps those
        ' events from writing back to tempSituation before the panel is complete.
        If isinit Then
            tempSituation.setAnswers(alternativesChecked, anythingTextBox.Text)
        End If
    End Sub

#End Region

#Region "-------------------------moveEverythingBelow()----------------------------"
    ''' <summary>
    ''' Shifts every element after alternative alt by dif pixels, including the questions and the
    ''' free-text box.
    ''' Negative dif moves them up.
    ''' </summary>
    Private Sub moveEverythingBelow(ByVal alt As Integer, ByVal dif As Integer)

        'moves all alternatives and their comments.
        Dim i As Integer
        For i = alt + 1 To alternativeBoxes.Count - 1
            alternativeBoxes(i).Location = New Point(20, CInt(alternativeBoxes(i).Location.Y + dif))
            alternativeLabels(i).Location = New Point(30, CInt(alternativeLabels(i).Location.Y + dif))
        Next
        'moves all FollowingQuestions and their alternatives.
        For i = alt + 1 To followingQuestions.Count - 1
            followingQuestions(i).Location = New Point(40, CInt(followingQuestions(i).Location.Y + dif))

            Dim j As Integer
            For j = 0 To fAlternativeBoxes(i).count - 1
                fAlternativeBoxes(i).item(j).Location = New Point(50, CInt(fAlternativeBoxes(i).item(j).Location.Y + dif))
                fAlternativeLabels(i).item(j).Location = New Point(60, CInt(fAlternativeLabels(i).item(j).Location.Y + dif))
            Next
        Next

        For Each q As Label In questions
            If q.Location.Y > alternativeBoxes(alt).Location.Y Then q.Location = New Point(10, q.Location.Y + dif)
        Next
        'and the textbox
        anythingTextBox.Location = New Point(35, CInt(anythingTextBox.Location.Y + dif))
    End Sub

#End Region

#Region "------------------------ readQuestions ------------------------------"

    Private Sub readQuestions()
        Dim fileName As String
        'finds the filename
        fileName = SituationsAndInfoManager.getInstance().getInfo().getFileName

        'if is new, takes the chosen file and changes the ending to "Q.txt"
        If fileName = "" Then
            ' Falls back to the global text file with its 4-character extension replaced, so
            ' "base.txt" becomes "baseQ.txt".
            fileName = GlobalData.textFile.Substring(0, GlobalData.textFile.Length - 4) + "Q.txt"
        Else    'if not, it takes the fileanme for the info, but changes it from xls to txt
            ' The info file name has its last three characters replaced, so "x.xls" becomes
            ' "x.txt".
            fileName = fileName.Substring(0, fileName.Length - 3) + "txt"
            If Not System.IO.File.Exists(fileName) Then    'if there's no such file, it sets the standard path
                fileName = GlobalData.textFile.Substring(0, GlobalData.textFile.Length - 4) + "Q.txt"
            End If
        End If

        'använder streams för att läsa filen
        Dim readStream As IO.Stream = IO.File.OpenRead(fileName)
        ' The questionnaire file is read as UTF-16 (Encoding.Unicode).
        Dim readStreamReader As IO.StreamReader = New IO.StreamReader(readStream, System.Text.Encoding.Unicode)
        Dim line As String

        While Not readStreamReader.Peek = -1            'läser tils den är tom
            line = readStreamReader.ReadLine            'läser in en rad

            ' The count from getNumberOf_ selects the element type, and that many leading
            ' characters are dropped from the line. Lines with a count above 5 are ignored.
            If GlobalData.getNumberOf_(line) = 0 Then    'om den börjar med 0 _, alltså ingen _, har vi en fråga
                addQuestion(line)
            ElseIf GlobalData.getNumberOf_(line) = 1 Then   'med en _ är det ett alternativ
                addAlternative(line.Substring(1, line.Length - 1))
            ElseIf GlobalData.getNumberOf_(line) = 2 Then 'med två ett alternativs addering etc
                addAddings(line.Substring(2, line.Length - 2))
            ElseIf GlobalData.getNumberOf_(line) = 3 Then
                addFollowingQuestion(line.Substring(3, line.Length - 3))
            ElseIf GlobalData.getNumberOf_(line) = 4 Then
                addFollowingAlternative(line.Substring(4, line.Length - 4))
            ElseIf GlobalData.getNumberOf_(line) = 5 Then
                addFollowingAddings(line.Substring(5, line.Length - 5))
            End If
        End While

        readStreamReader.Close()

        ' The free-text alternative is always the last main alternative, and the text box is
        ' placed directly below it.
        addAlternative(Text_.anythingElse + ":")
        ' Setting Text raises TextChanged here, before isinit is set, so it is not stored again.
        anythingTextBox.Text = (CType(SituationManager.getInstance.getSituation(), PsychologicalSituation)).getAnythingAlternative
        anythingTextBox.Location = New Point(35, yPosition + 5)
        'texten märktes hit det låter oss skriva så MYCKET TEXT SOM VI ÖNSKAR!!!

        anythingTextBox.Visible = True
    End Sub

#End Region

#Region "------------------------------updatePanel()----------------------------"

    Private Sub updatePanel()
        ' This local hides the field. The field is refilled by cb_CheckedChanged as each restored
        ' box is ticked.
        Dim alternativesChecked As ArrayList
        ' New assessments restore answers from the situation passed in. Existing ones restore from
        ' the situation held by SituationManager.
        If isNew Then
            alternativesChecked = tempSituation.getAnswers
        Else
            alternativesChecked = (CType(SituationManager.getInstance.getSituation(), PsychologicalSituation).getAnswers)
        End If

        'goes through all saved answers and checks them
        Dim i As Object
        For i = 0 To alternativesChecked.Count - 1
            Dim j As Integer = CInt(alternativesChecked(CInt(i)))
            ' Codes under 100 are main alternatives. Codes from 100 decode as (code - 100) \ 10 for
            ' the parent and Mod 10 for the follow-up, so 123 ticks follow-up 3 of alternative 2.
            If j < 100 Then

                'normal..
                alternativeBoxes(j).checked = True

            ElseIf j = 115 Then
                'selfcheck
                fAlternativeBoxes(1).item((j - 100) Mod 10).checked = True
            Else
                'the rest
                fAlternativeBoxes((j - 100) \ 10).item((j - 100) Mod 10).checked = True
            End If


        Next

    End Sub

#End Region

#Region "----------------------- setSizesAndLocations() -------------------------"
    Private Sub setSizesAndLocations()
        Me.Size = New Size(270, 600)
        anythingTextBox.Size = New Size(220, 40)
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds the codes from the current box states, not from the toggled list, and stores them
    ''' on the situation held by SituationManager rather than on tempSituation.
    ''' </summary>
    Public Sub setAnswers()
        alternativesChecked = New ArrayList
        Dim i, j As Integer
        For i = 0 To alternativeBoxes.Count - 1
            If alternativeBoxes(i).checked = True Then
                alternativesChecked.Add(i)
            End If

        Next

        'självifyllnad
        For i = 0 To fAlternativeBoxes.Count - 1
            For j = 0 To fAlternativeBoxes(i).count - 1
                If fAlternativeBoxes(i).item(j).checked = True Then
                    ' Follow-up code: 100 + parent * 10 + position. For example, parent 1 and
                    ' position 5 give 115.
                    alternativesChecked.Add(100 + i * 10 + j)
                End If
            Next
        Next
        CType(SituationManager.getInstance.getSituation(), PsychologicalSituation).setAnswers(alternativesChecked, anythingTextBox.Text)
    End Sub

    Public Overloads Sub setSize(ByVal size As Size)
        Me.Size = size
    End Sub

    Private Sub anythingTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles anythingTextBox.TextChanged
        If isinit Then
            tempSituation.setAnswers(alternativesChecked, anythingTextBox.Text)
        End If
    End Sub

    Private Function getHeight(ByVal numberOfRows As Integer) As Integer
        ' 12 pixels per row plus 6, so 0 rows gives 6 and 3 rows gives 42.
        Return 12 * numberOfRows + 6
    End Function
End Class
