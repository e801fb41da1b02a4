''' <summary>
''' Current-situation AFS summary tab: the yellow and red findings of the situation's ExpertData,
''' grouped and worded as printAFSSituation prints them. ExpertPanel calls setText whenever the tab
''' is shown, so the list is rebuilt from the answers given on the other tabs.
''' </summary>
Public Class ConclusionPanel
    Inherits ExpertTabPage

    ' Yellow and red wording of each repetitive-work answer (7 to 9 here, 5 to 7 for the whole
    ' shift) and of the handling-space answer (6 here, 8 for the whole shift).
    Friend Shared ReadOnly ensidigtTexts() As String = { _
        "Arbetscykeln upprepas flera gånger i minuten under minst en timme av arbetsskiftet eller många gånger i timmen under minst halva arbetsskiftet.", _
        "Arbetscykeln upprepas flera gånger i minuten under minst halva arbetsskiftet.", _
        "Begränsade möjligheter att ändra arbetsställningar och -rörelser.", _
        "Låsta eller obekväma arbetsställningar och -rörelser.", _
        "Arbetstagaren utför flera uppgifter i en produktionsprocess. Arbetsväxling kan förekomma. Upplärning för flera områden.", _
        "Arbetstagaren utför en isolerad arbetsuppgift i en produktionsprocess. Kort upplärning."}
    Friend Shared ReadOnly handlingTexts() As String = { _
        "Arbetet är delvis styrt av annat eller andra. Begränsade möjligheter att påverka hur arbetsuppgiften utförs.", _
        "Arbetet är helt styrt av annat eller andra."}

    ' Lifting colour by distance (answer 1: 0 forearm, otherwise three-quarter arm) and weight
    ' class (answer 2: <3, 3-7, 7-15, 15-25, >25 kg), with 1 yellow and 2 red.
    Private Shared ReadOnly liftLevels(,) As Integer = {{0, 0, 1, 1, 2}, {0, 1, 1, 2, 2}}
    Private Shared ReadOnly weights() As String = {"<3", "3-7", "7-15", "15-25", ">25"}

    Private panel1 As Panel
    Private tempsit As PhysicalSituation

    Public Sub New(ByRef tempsit As PhysicalSituation)
        MyBase.New()
        InitializeComponent()
        addLinkLabel()
        Me.Text = "Slutsats"
        Me.tempsit = tempsit
        panel1 = newListPanel(Me)
        setText()
    End Sub

    Public Overrides Sub setText()
        Dim d As ExpertData = tempsit.getExpertData
        Dim y As Integer = 0
        panel1.Controls.Clear()
        addRow(panel1, y, 0, Text_.expertHead1, 0)

        Dim distance As Integer = 1
        Dim liftText As String = "Inom trekvarts armavstånd och bördans vikt på "
        If d.getAfsAnswer(1) = 0 Then
            distance = 0
            liftText = "Inom underarmsavstånd och bördans vikt på "
        End If
        liftText = liftText & weights(d.getAfsAnswer(2)) & " kg."
        addSection(panel1, y, "Lyft", New Integer() {liftLevels(distance, d.getAfsAnswer(2)), d.getAfsAnswer(3)}, _
            New String() {liftText, liftText, "Enhandslyft på 2-5 kg.", "Enhandslyft på >5 kg eller >0,5 kg överhandsgrepp."})
        addSection(panel1, y, "Skjuta/dra", New Integer() {d.getAfsAnswer(4), d.getAfsAnswer(5), d.getAfsAnswer(28), d.getAfsAnswer(29)}, New String() { _
            "Kraften vid igångsättandet är 150-300 N.", "Kraften vid igångsättandet är >300 N.", _
            "Den kontinuerliga kraften är 100-200 N.", "Den kontinuerliga kraften är >200 N.", _
            "Kraften vid igångsättandet är 100-200 N vid enhandshantering.", "Kraften vid igångsättandet är >200 N vid enhandshantering.", _
            "Den kontinuerliga kraften är 75-150 N vid enhandshantering.", "Den kontinuerliga kraften är >150 N vid enhandshantering."})
        addSection(panel1, y, "Ensidigt arbete", New Integer() {d.getAfsAnswer(7), d.getAfsAnswer(8), d.getAfsAnswer(9)}, ensidigtTexts)
        addSection(panel1, y, "Handlingsutrymme", New Integer() {d.getAfsAnswer(6)}, handlingTexts)

        ' Aggravating factors 14 to 21 are yes/no (1 present) and are listed without a dot.
        Dim i As Integer
        Dim headDone As Boolean = False
        Dim factors() As String = {"Hantering förekommer " & d.getQuestion1Text & ".", "Bördan är svår att greppa.", _
            "Lyftet kräver precision.", "Underlaget är " & d.getQuestion4Text & ".", "Det finns " & d.getQuestion5Text & ".", _
            "Arbetet innebär " & d.getQuestion6Text & ".", "Arbetet innebär " & d.getQuestion7Text & ".", _
            "Situationen påverkas av " & d.getQuestion8Text & "."}
        For i = 0 To 7
            If d.getAfsAnswer(14 + i) = 1 Then
                If Not headDone Then addRow(panel1, y, 0, "Förvärrande faktorer", 0)
                headDone = True
                addRow(panel1, y, 30, factors(i), 0)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The scrolling area the summary rows are placed in, below the link label.
    ''' </summary>
    Friend Shared Function newListPanel(ByVal page As TabPage) As Panel
        Dim p As New Panel
        p.AutoScroll = True
        p.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        p.Location = New Point(5, 25)
        p.Size = New Size(485, 440)
        page.Controls.Add(p)
        Return p
    End Function

    ''' <summary>
    ''' Adds the heading and, for each answer of 1 (yellow) or 2 (red), a dotted row with its text:
    ''' texts holds the yellow and the red wording of each answer in turn. Nothing is added when no
    ''' answer is yellow or red.
    ''' </summary>
    Friend Shared Sub addSection(ByVal p As Panel, ByRef y As Integer, ByVal head As String, ByVal answers() As Integer, ByVal texts() As String)
        Dim i As Integer
        Dim headDone As Boolean = False
        For i = 0 To answers.Length - 1
            If answers(i) = 1 Or answers(i) = 2 Then
                If Not headDone Then addRow(p, y, 0, head, 0)
                headDone = True
                addRow(p, y, 30, texts(2 * i + answers(i) - 1), answers(i))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds one wrapped line at y and moves y below it. A row at x 0 is a bold heading; level 1
    ''' puts a yellow dot before the text and level 2 a red one.
    ''' </summary>
    Friend Shared Sub addRow(ByVal p As Panel, ByRef y As Integer, ByVal x As Integer, ByVal text As String, ByVal level As Integer)
        Dim label As New Label
        If x = 0 Then
            y = y + 5
            label.Font = New Font(p.Font, FontStyle.Bold)
        End If
        If level > 0 Then
            Dim dot As New Label
            dot.BorderStyle = BorderStyle.FixedSingle
            If level = 1 Then
                dot.BackColor = Color.Yellow
            Else
                dot.BackColor = Color.Red
            End If
            dot.Location = New Point(x - 20, y + 1)
            dot.Size = New Size(13, 13)
            p.Controls.Add(dot)
        End If
        label.Text = text
        label.Location = New Point(x, y)
        label.Size = New Size(440 - x, TextRenderer.MeasureText(text, label.Font, New Size(440 - x, 1000), TextFormatFlags.WordBreak).Height + 2)
        p.Controls.Add(label)
        y = y + label.Height + 3
    End Sub
End Class
