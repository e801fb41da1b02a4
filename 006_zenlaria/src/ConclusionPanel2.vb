''' <summary>
''' Whole-shift AFS summary tab: the yellow and red findings of the shared info, grouped and worded
''' as the printout's whole-shift page prints them. ExpertPanel calls setText whenever the tab is
''' shown.
''' </summary>
Public Class ConclusionPanel2
    Inherits ExpertTabPage

    Private panel1 As Panel

    Public Sub New(ByRef tempsit As PhysicalSituation)
        MyBase.New()
        InitializeComponent()
        addLinkLabel()
        Me.Text = "Slutsats"
        panel1 = ConclusionPanel.newListPanel(Me)
        setText()
    End Sub

    Public Overrides Sub setText()
        Dim info As SituationAndFilmInfo = SituationsAndInfoManager.getInstance.getInfo
        Dim y As Integer = 0
        Dim posture() As String = {"-Framåt/bakåtböjd utan rörelsefrihet.", "-Vriden utan rörelsefrihet.", _
            "-Samtidigt framåt/bakåtböjd och vriden.", "-Kraftigt inskränkt rörelsefrihet."}
        Dim back() As String = posture
        Dim shoulder() As String = {"-Handen i eller över axelhöjd.", "-Handen i eller under knähöjd.", "-Handen utanför 3/4 armavstånd från kroppen."}
        Dim legs() As String = {"-Otillräcklig plats för ben och fötter.", "-Ben- eller fotmanövrerat pedalarbete."}
        ' Answer 4 is 0 for standing; sitting has its own back, shoulder/arm and leg items.
        If info.getAfsAnswer(4) <> 0 Then
            back = New String() {posture(0), posture(1), posture(2), posture(3), "-Stöd för ryggen saknas."}
            shoulder = New String() {"-Handen i eller över axelhöjd.", "-Handen utanför underarmsavstånd utan avlastning."}
            legs = New String() {"-Otillräcklig plats för benen.", "-Inget stöd för fötterna.", "-Kraftigt inskränkt rörelsefrihet.", "-Benmanövrerat pedalarbete."}
        End If

        panel1.Controls.Clear()
        ConclusionPanel.addRow(panel1, y, 0, "Gult och rött för AFS som gäller hela arbetskiftet", 0)
        If info.getAfsAnswer(0) = 0 And info.getAfsAnswer(1) = 0 And info.getAfsAnswer(2) = 0 And info.getAfsAnswer(3) = 0 _
                And info.getAfsAnswer(5) = 0 And info.getAfsAnswer(6) = 0 And info.getAfsAnswer(7) = 0 And info.getAfsAnswer(8) = 0 Then
            ConclusionPanel.addRow(panel1, y, 30, "Inga anmärkningar", 0)
        End If
        addBodyPart(info, y, "Nacke", info.getAfsAnswer(0), posture, 20, 24)
        addBodyPart(info, y, "Rygg", info.getAfsAnswer(1), back, 28, 33)
        addBodyPart(info, y, "Axel/arm", info.getAfsAnswer(3), shoulder, 45, 48)
        addBodyPart(info, y, "Ben", info.getAfsAnswer(2), legs, 37, 41)
        ConclusionPanel.addSection(panel1, y, "Ensidigt arbete", New Integer() {info.getAfsAnswer(5), info.getAfsAnswer(6), info.getAfsAnswer(7)}, ConclusionPanel.ensidigtTexts)
        ConclusionPanel.addSection(panel1, y, "Handlingsutrymme", New Integer() {info.getAfsAnswer(8)}, ConclusionPanel.handlingTexts)
    End Sub

    ''' <summary>
    ''' Adds a body part rated 1 (yellow, periodvis) or 2 (red, väsentlig del) with the items ticked
    ''' for that level: item i is ticked in slot redStart + i or yellowStart + i. The periodvis lists
    ''' hold at most four items.
    ''' </summary>
    Private Sub addBodyPart(ByVal info As SituationAndFilmInfo, ByRef y As Integer, ByVal head As String, ByVal answer As Integer, ByVal items() As String, ByVal redStart As Integer, ByVal yellowStart As Integer)
        Dim start As Integer = redStart
        Dim count As Integer = items.Length
        If answer <> 1 And answer <> 2 Then Return
        ConclusionPanel.addRow(panel1, y, 0, head, 0)
        If answer = 1 Then
            ConclusionPanel.addRow(panel1, y, 30, "Något av nedanstående förekommer periodvis under arbetsskiftet:", 1)
            start = yellowStart
            count = Math.Min(count, 4)
        Else
            ConclusionPanel.addRow(panel1, y, 30, "Något av nedanstående förekommer under en väsentlig del av arbetsskiftet:", 2)
        End If
        Dim i As Integer
        For i = 0 To count - 1
            If info.getAfsAnswer(start + i) = 1 Then ConclusionPanel.addRow(panel1, y, 50, items(i), 0)
        Next
    End Sub
End Class
