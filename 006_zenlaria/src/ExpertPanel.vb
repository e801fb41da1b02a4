' Shows the expert assessment view in one of two modes, fixed when the panel is built. QEC mode
' has a single strip of body-region tabs plus a score tab. AFS mode has an outer two-page strip:
' one page holds the current-situation tabs and the other holds the whole-shift tabs. The
' current-situation pages and the side ExpertSituationPanel all edit the same clone of the live
' situation. Selecting a tab records that topic as analysed and stars its title. OK checks any
' MakingWorsePanel, writes the clone back through SituationManager and hands control back to the
' GartedorForm; Cancel hands control back without writing.
Option Strict Off
Option Explicit On
Imports System.Drawing
Imports System.Windows.Forms
Public Class ExpertPanel
    Inherits Panel

    ''' <summary>
    ''' Holds the current-situation tabs. In QEC mode it is the only strip and sits directly on this
    ''' panel.
    ''' </summary>
    Friend WithEvents tabControl As TabControl
    ''' <summary>
    ''' The outer strip whose two pages hold tabControl and tabControl2. It is created only in AFS
    ''' mode and stays Nothing in QEC mode.
    ''' </summary>
    Friend WithEvents tabControlTemp As TabControl
    Friend WithEvents okButton As Button
    Dim form As GartedorForm
    Dim isQec As Boolean   ' True om detta är QEC, False om detta är AFS
    Dim tabpage1, tabpage2 As TabPage
    Dim rightPanel As Panel
    Dim tempSit As PhysicalSituation
    Friend WithEvents cancelButton As Button
    ''' <summary>
    ''' Holds the whole-shift tabs. In QEC mode it is created but has no parent and no pages, so the
    ''' loops over it do nothing.
    ''' </summary>
    Friend WithEvents tabControl2 As TabControl
    ''' <summary>
    ''' Declared as Panel but always holds an ExpertSituationPanel, which is why every use casts it.
    ''' </summary>
    Dim situationPanel As Panel
    ''' <summary>
    ''' Chooses which host view OK and Cancel return to. When it is True, OK also uses the
    ''' single-argument setSituation call.
    ''' </summary>
    Dim fromPhysForm As Boolean

    ''' <summary>
    ''' Not used by this panel itself; it is only passed on to form.showPhysicalSit.
    ''' </summary>
    Dim hasBody As Boolean

#Region "Init"

    Public Sub New(ByVal form As GartedorForm, ByVal isQec As Boolean, ByVal fromPhysForm As Boolean, ByVal hasBody As Boolean)
        Me.isQec = isQec
        Me.form = form
        Me.fromPhysForm = fromPhysForm
        Me.hasBody = hasBody

        ' The current-situation pages edit this clone, not the live situation. Only okButton_Click
        ' writes it back through setSituation, so Cancel discards those edits simply by not calling it.
        ' The whole-shift pages write straight into the shared SituationsAndInfoManager info.
        tempSit = CType(SituationManager.getInstance.getSituation.clone, PhysicalSituation)
        Me.BackColor = System.Drawing.SystemColors.ControlLight

        Me.okButton = New Button()
        Me.okButton.BackColor = System.Drawing.SystemColors.Window
        Me.okButton.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

        Me.cancelButton = New Button()
        Me.cancelButton.BackColor = System.Drawing.SystemColors.Window
        Me.cancelButton.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

        Me.Controls.Add(okButton)
        Me.Controls.Add(cancelButton)

        situationPanel = New ExpertSituationPanel(tempSit)

        ' The extended part of the situation panel is shown only in QEC mode.
        If isQec Then
            CType(situationPanel, ExpertSituationPanel).setExtendedVisible(True)
        Else
            CType(situationPanel, ExpertSituationPanel).setExtendedVisible(False)
        End If

        rightPanel = New Panel()
        rightPanel.BorderStyle = BorderStyle.FixedSingle
        Me.Controls.Add(rightPanel)

        rightPanel.Controls.Add(situationPanel)

        ' Only AFS mode splits the tabs into current-situation and whole-shift pages.
        ' setSizesAndLocations depends on tabpage1, tabpage2 and tabControlTemp existing exactly
        ' when isQec is False.
        If Not isQec Then
            tabpage1 = New TabPage()
            tabpage2 = New TabPage()
            tabpage1.Text = "Aktuell situation"
            tabpage2.Text = "Hela arbetsskiftet"

            Me.tabControlTemp = New TabControl()
            Me.tabControlTemp.Multiline = True
            Me.Controls.Add(tabControlTemp)
            tabControlTemp.HotTrack = True
            tabControlTemp.BackColor = System.Drawing.SystemColors.ControlLight

            tabControlTemp.Controls.Add(tabpage1)
            tabControlTemp.Controls.Add(tabpage2)
        End If

        Me.tabControl = New TabControl()
        Me.tabControl.Multiline = True
        Me.tabControl2 = New TabControl()
        Me.tabControl2.Multiline = True
        If isQec Then
            Me.Controls.Add(tabControl)
        Else
            tabpage1.Controls.Add(tabControl)
            tabpage2.Controls.Add(tabControl2)
            tabControl2.Appearance = TabAppearance.FlatButtons
            tabControl2.HotTrack = True
            tabControl2.BackColor = System.Drawing.SystemColors.ControlLight
        End If

        tabControl.Appearance = TabAppearance.FlatButtons
        tabControl.HotTrack = True
        tabControl.BackColor = System.Drawing.SystemColors.ControlLight
        ' Detta ligger i huvudtrakten då questionmarkssystemet är ett enklare upplägg här

        If isQec Then
            tabControl.Controls.Add(New BackPanelQEC(tempSit))
            tabControl.Controls.Add(New ShoulderArmPanelQEC(tempSit))
            tabControl.Controls.Add(New HandPanelQEC(tempSit))
            tabControl.Controls.Add(New NeckPanelQEC(tempSit))
            ' The score tab must stay last, because updateAnalysedTopics stops one short of the
            ' final QEC tab, so this tab is never starred.
            tabControl.Controls.Add(New QecScorePanel(tempSit))
        Else
            tabControl2.Controls.Add(New ObligatedQuestionsPanel(tempSit))
            tabControl.Controls.Add(New LiftPanel(tempSit))
            tabControl.Controls.Add(New PushPullPanel(tempSit))
            tabControl2.Controls.Add(New NeckPanelAFS(tempSit))
            tabControl2.Controls.Add(New BackPanelAFS(tempSit))
            tabControl2.Controls.Add(New ShoulderArmPanelAFS(tempSit))
            tabControl2.Controls.Add(New LegPanelAFS(tempSit))
            tabControl2.Controls.Add(New EnsidigtPanel(tempSit, True))
            tabControl2.Controls.Add(New HandlingPanel(tempSit, True))
            tabControl.Controls.Add(New EnsidigtPanel(tempSit, False))
            tabControl.Controls.Add(New HandlingPanel(tempSit, False))
            tabControl.Controls.Add(New MakingWorsePanel(tempSit))
            tabControl.Controls.Add(New ConclusionPanel(tempSit))
            tabControl2.Controls.Add(New ConclusionPanel2(tempSit))
        End If


        ' setText runs before updateAnalysedTopics so that the asterisks are prefixed to the
        ' finished tab titles.
        setText()
        setSizesAndLocations()
        updateAnalysedTopics()
    End Sub

    ' Sätter alla textdelar
    Public Sub setText()
        okButton.Text = Text_.ok
        cancelButton.Text = Text_.cancel

        Dim i As Integer
        For i = 0 To tabControl.TabPages.Count - 1
            CType(tabControl.TabPages.Item(i), ExpertTabPage).setText()
        Next
        For i = 0 To tabControl2.TabPages.Count - 1
            CType(tabControl2.TabPages.Item(i), ExpertTabPage).setText()
        Next
        CType(situationPanel, ExpertSituationPanel).setText()
    End Sub
#End Region

    ''' <summary>
    ''' setSizesAndLocations fixes the size at 840 by 612 during construction, so this only matters
    ''' when it is called afterwards.
    ''' </summary>
    Public Sub setSize(ByVal size As Size)
        MyBase.Size = size
    End Sub

    ' Sätter positionerna för alla saker som sitter i panelen
    Private Sub setSizesAndLocations()
        Me.Size = New Size(840, 612)
        ' This 510 width applies as set only in QEC mode; the AFS branch below narrows the inner
        ' strips.
        tabControl.Size = New Size(510, 546)
        If isQec Then
            tabControl.Location = New Point(15, 20)
        Else
            tabpage1.Size = New Size(510, 546)
            tabpage1.Location = New Point(0, 0)
            tabpage2.Size = New Size(510, 546)
            tabpage2.Location = New Point(0, 0)
            tabControlTemp.Size = New Size(510, 546)
            tabControlTemp.Location = New Point(15, 20)
            ' The inner strips fit inside their 503-wide pages. At 510 they ran past them, and Mono
            ' then left the last tab on the full first row, out of sight, instead of wrapping it.
            tabControl.Size = New Size(497, 546)
            tabControl.Location = New Point(0, 0)
            tabControl2.Location = New Point(0, 0)
            tabControl2.Size = New Size(497, 546)
        End If

        ' The right panel starts at x 540 with width 400 (reaching x 940) and y -5 with height
        ' 712. It runs past the top, right and bottom edges of the 840 by 612 panel, so only its
        ' left border is visible.
        rightPanel.Location = New Point(540, -5)
        rightPanel.Size = New Size(400, 712)
        situationPanel.Location = New Point(10, 0)
        situationPanel.Size = New Size(280, 612)

        ' The buttons sit at y 575, below the tab area, which ends at 20 + 546 = 566. They are 70
        ' wide and start 85 apart, leaving a 15-pixel gap.
        okButton.Location = New Point(195, 575)
        okButton.Size = New Size(70, 25)
        cancelButton.Location = New Point(280, 575)
        cancelButton.Size = New Size(70, 25)
    End Sub


#Region "Klickmetoder"

    Private Sub cancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cancelButton.Click
        ' Finns kvar till alla i arbetsskiftet
        If fromPhysForm Then
            form.showPhysicalSit(hasBody)
        Else
            ' Neither branch touches SituationManager, so tempSit and everything the
            ' current-situation tabs edited are dropped.
            form.situationEdited(False)
        End If
    End Sub


    ' Klickmetod medans expertens text kopieras till den vanliga
    Private Sub okButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles okButton.Click
        Dim i As Integer
        Dim sentOk As Boolean = True
        ' Only tabControl is scanned for MakingWorsePanel. In QEC mode there is none, so sentOk
        ' stays True and OK always proceeds.
        For i = 0 To tabControl.TabPages.Count - 1
            If TypeOf (tabControl.TabPages(i)) Is MakingWorsePanel Then
                If Not CType(tabControl.TabPages(i), MakingWorsePanel).getIsOk Then sentOk = False
            End If
        Next
        If sentOk Then
            ' Om vi var i aktuell situation-formen innan
            If fromPhysForm Then
                SituationManager.getInstance.setSituation(tempSit)
                form.showPhysicalSit(hasBody)

            Else ' Om vi var i hela arbetsskiftet innan
                SituationManager.getInstance.setSituation(tempSit, False)
                form.setEnabled(True)
                form.isSaved(False)
                form.situationEdited(False)
            End If
        Else
            ' On failure nothing is written and the panel stays open, so the user can complete the
            ' page and press OK again.
            MsgBox("Fyll i obligatoriska uppgifter på 'Förvärrande faktorer'")
        End If
    End Sub

    Private Sub updateAnalysedTopics()
        Dim i, k As Integer
        If isQec Then
            ' TabCount - 2 skips the last tab. With the five QEC tabs, only indices 0 to 3 can
            ' gain a star and QecScorePanel at index 4 never does.
            For i = 0 To tabControl.TabCount - 2
                If tempSit.getExpertData.isTopicAnalysedQEC(i) Then
                    Dim tabText As String = tabControl.TabPages(i).Text
                    ' An empty title is left as it is, and an existing leading asterisk is not
                    ' doubled. This lets the method run after every tab change without stacking
                    ' stars.
                    If tabText.Length > 0 Then
                        If Not (tabText.Substring(0, 1) = "*") Then
                            tabControl.TabPages(i).Text = "*" & tabText
                        End If
                    End If
                End If
            Next
        Else
            Dim tabCount, tabCount2 As Integer
            tabCount = tabControl.TabCount - 1
            tabCount2 = tabControl2.TabCount - 1
            For i = 0 To tabCount
                ' Current-situation marks are read from the clone, so they are kept only if OK
                ' writes tempSit back.
                If tempSit.getExpertData.isTopicAnalysedAFS(i) Then
                    Dim tabText As String = tabControl.TabPages(i).Text
                    If tabText.Length > 0 Then
                        If Not (tabText.Substring(0, 1) = "*") Then
                            tabControl.TabPages(i).Text = "*" & tabText
                        End If
                    End If
                End If
            Next
            For i = 0 To tabCount2
                ' Whole-shift marks are read from the shared SituationsAndInfoManager info. That
                ' info is changed when a tab is selected, so these marks survive Cancel.
                If SituationsAndInfoManager.getInstance.getInfo.isTopicAnalysedAFS(i) Then
                    Dim tabText As String = tabControl2.TabPages(i).Text
                    If tabText.Length > 0 Then
                        If Not (tabText.Substring(0, 1) = "*") Then
                            tabControl2.TabPages(i).Text = "*" & tabText
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub tabcontroltemp_changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabControlTemp.SelectedIndexChanged
        If Not isQec Then
            Dim i As Integer
            ' Whenever the outer page changes, in either direction, the ConclusionPanel in the
            ' current-situation strip refreshes its text.
            For i = 0 To tabControl.TabPages.Count - 1
                If TypeOf (tabControl.TabPages(i)) Is ConclusionPanel Then
                    CType(tabControl.TabPages(i), ConclusionPanel).setText()
                End If
            Next
        End If
    End Sub

    Private Sub tabcontrol_changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabControl.SelectedIndexChanged
        If isQec Then
            ' The newly selected index is recorded as analysed before updateAnalysedTopics runs,
            ' so its star appears straight away.
            tempSit.getExpertData.topicAnalysedQEC(tabControl.SelectedIndex)
        Else
            tempSit.getExpertData.topicAnalysedAFS(tabControl.SelectedIndex)
        End If
        updateAnalysedTopics()

        ' Only the score and conclusion tabs refresh their text on selection in this strip.
        If TypeOf (tabControl.SelectedTab) Is QecScorePanel Then
            CType(tabControl.SelectedTab, QecScorePanel).setText()
        ElseIf TypeOf (tabControl.SelectedTab) Is ConclusionPanel Then
            CType(tabControl.SelectedTab, ConclusionPanel).setText()
        End If
    End Sub

    Private Sub tabcontrol2_changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabControl2.SelectedIndexChanged

        If isQec Then
            tempSit.getExpertData.topicAnalysedQEC(tabControl2.SelectedIndex)
        Else
            ' Unlike tabcontrol_changed, this writes the analysed mark straight into the shared
            ' info rather than into tempSit.
            SituationsAndInfoManager.getInstance.getInfo.topicAnalysedAFS(tabControl2.SelectedIndex)
        End If
        updateAnalysedTopics()

        ' Every whole-shift tab except ObligatedQuestionsPanel refreshes its text when selected.
        ' The ConclusionPanel test never matches here, because this strip holds ConclusionPanel2.
        If TypeOf (tabControl2.SelectedTab) Is NeckPanelAFS Then
            CType(tabControl2.SelectedTab, NeckPanelAFS).setText()
        ElseIf TypeOf (tabControl2.SelectedTab) Is BackPanelAFS Then
            CType(tabControl2.SelectedTab, BackPanelAFS).setText()
        ElseIf TypeOf (tabControl2.SelectedTab) Is ShoulderArmPanelAFS Then
            CType(tabControl2.SelectedTab, ShoulderArmPanelAFS).setText()
        ElseIf TypeOf (tabControl2.SelectedTab) Is LegPanelAFS Then
            CType(tabControl2.SelectedTab, LegPanelAFS).setText()
        ElseIf TypeOf (tabControl2.SelectedTab) Is ConclusionPanel Then
            CType(tabControl2.SelectedTab, ConclusionPanel).setText()
        ElseIf TypeOf (tabControl2.SelectedTab) Is EnsidigtPanel Then
            CType(tabControl2.SelectedTab, EnsidigtPanel).setText()
        ElseIf TypeOf (tabControl2.SelectedTab) Is HandlingPanel Then
            CType(tabControl2.SelectedTab, HandlingPanel).setText()
        ElseIf TypeOf (tabControl2.SelectedTab) Is ConclusionPanel2 Then
            CType(tabControl2.SelectedTab, ConclusionPanel2).setText()
        End If
    End Sub


#End Region

End Class
