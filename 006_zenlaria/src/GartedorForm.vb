' Runs the main window of a film-analysis demo. It plays either a live camera or a media file in
' videoCap, lets the user mark situations at points in the film, and edits them in physical or
' psychosocial panels. It also opens and saves .vid analysis files, prints and exports them, and
' switches the interface language. Shared state is the panel shown in Panel1 (currentPanel), the
' pushed left-toolbar button that acts as the current tab, the fromcamera source switch and flags
' in GlobalData. setToolbarButtons keeps the tab, the film controls and the edit menus in step,
' and each panel swap clears Panel1 before adding the new panel.
Imports System.ComponentModel
Imports System.IO

Public Class GartedorForm

	''' <summary>
	''' STAThread puts the UI thread in a single-threaded apartment, which Windows Forms and its
	''' common dialogs need. Application.Run then pumps messages until this form is closed or
	''' disposed.
	''' </summary>
	<STAThread()> _
	Public Shared Sub Main()
		Application.Run(New GartedorForm)
	End Sub

	''' <summary>
	''' The control shown inside Panel1. Several methods cast it to a concrete panel type chosen
	''' from which toolbarLeft button is pushed, so whenever it is replaced the matching
	''' setToolbarButtons index has to be set too.
	''' </summary>
	Dim currentPanel As Panel

	Dim isPlaying As Boolean
	''' <summary>
	''' Set to True by initVideoCap and to False by initMedia. The transport, clock and sequence
	''' routines branch on it to drive either the camera (VCRSetMode, timecode) or the media player
	''' (position in milliseconds).
	''' </summary>
	Dim fromcamera As Boolean
	''' <summary>
	''' Read by playTimer_Tick to choose +500 or -500 ms per tick; mediaforward and mediarewind set
	''' it before starting the timer.
	''' </summary>
	Dim forward As Boolean ' rewind/forward
	Dim mediafile As String

	''' <summary>
	''' Builds the window and brings it into a fixed start state: stored expert mode and language,
	''' comment mode, then the demo analysis and demo film, and finally the open panel with the demo
	''' popup on top. The steps run in this order because later ones read GlobalData written by
	''' earlier ones.
	''' </summary>
	Public Sub New()

		MyBase.New()

		'
		' Required for Windows Form Designer support
		InitializeComponent()

		' Stored at once because SizeChanged_ only refreshes these values when the size or
		' location later changes.
		GlobalData.gartedorFormX = Me.Location.X
		GlobalData.gartedorFormY = Me.Location.Y


		toolbarLeft.ForeColor = SystemColors.Window
		toolbarLeft.BackColor = SystemColors.Window


		' Both events share one handler, so the panel layout and the stored form position stay
		' current whether the user resizes or moves the window.
		AddHandler Me.SizeChanged, New EventHandler(AddressOf SizeChanged_)
		AddHandler Me.LocationChanged, New EventHandler(AddressOf SizeChanged_)


		'set language and comment function from file
		DiscManager.getInstance().getDiscController().setLatestTextFilePath()
		' These calls run before the GlobalData.afs, qec and textFile checks below, so those
		' checks see whatever state is left after them.
		DiscManager.getInstance().getDiscController().getExpertMode()

		' afsClicked and qecClicked each flip their menu mark, so with the marks starting
		' unchecked this turns the stored mode on. AFS is tried first when both flags are set.
		If GlobalData.afs = True Then
			afsClicked()
		ElseIf GlobalData.qec = True Then
			qecClicked()
		Else
			'don't do anything
		End If

		' setLanguage sets the file, manual and mark, Text_ loads the strings, and changeLanguage
		' clears all marks, re-checks the right one, stores the choice and relabels the UI.
		' Swedish is not among the three files tested in this outer chain.
		If (GlobalData.textFile = GlobalData.englishFile) Then
			setLanguage(GlobalData.english)
			menuEnglish.Checked = True
			Text_.english()
			changeLanguage(GlobalData.englishFile)
		ElseIf (GlobalData.textFile = GlobalData.danishFile) Then
			setLanguage(GlobalData.danish)
			menuDanish.Checked = True
			Text_.Danish()
			changeLanguage(GlobalData.danishFile)
		ElseIf (GlobalData.textFile = GlobalData.frenchFile) Then
			setLanguage(GlobalData.french)
			MenuFrench.Checked = True
			Text_.french()
			changeLanguage(GlobalData.frenchFile)
		Else
			' When the stored file matches none of the three names, the result depends on
			' which constant equals GlobalData.defaultLanguageFile. If neither does, no language
			' is set here.
			If (GlobalData.defaultLanguageFile = GlobalData.swedishFile) Then
				setLanguage(GlobalData.swedish)
				menuSvenska.Checked = True
				Text_.swedish()
				changeLanguage(GlobalData.swedishFile)
			ElseIf (GlobalData.defaultLanguageFile = GlobalData.englishFile) Then
				setLanguage(GlobalData.english)
				menuEnglish.Checked = True
				Text_.english()
				changeLanguage(GlobalData.englishFile)
			End If
		End If

		' menuCommentsChanged flips the mark and passes it on, so this turns comments on when the
		' menu starts unchecked and the stored setting is on.
		If DiscManager.getInstance().getDiscController().getcommHeadersFile() Then
			menuCommentsChanged()
		End If

		setText()

		' Fixed start size for the panel; SizeChanged_ recomputes it from the form size on the
		' next resize or move.
		Panel1.Size = New Size(840, 612)

		'open demofile
		' The demo analysis carries no expert mode, so the remembered one is put back after it.
		Dim storedQec As Boolean = menuQEC.Checked, storedAfs As Boolean = menuAFS.Checked
		' Calling open with a path skips both the save prompt and the file dialog. It closes any
		' film, reads the demo analysis, picks the open or movie-dialog panel from its situation
		' count and sets the expert marks from the file.
		open(GlobalData.demovidarfile)
		' The click routines are used instead of setting the marks directly, so the toolbar,
		' current panel, GlobalData and disc controller follow the restored mode. Both routines
		' flip their mark, so the result depends on the marks that open left.
		If storedQec Then qecClicked() Else If storedAfs Then afsClicked()
		' Loads the demo film into the player and pushes the film tab; the next lines then replace
		' that view with the open panel.
		initMedia(GlobalData.demoFilm)

		' A fresh OpenPanel replaces whatever open put into Panel1. setToolbarButtons(1) matches
		' the left toolbar to it, which also hides the video window and the time label.
		currentPanel = New OpenPanel(Me, Panel1.Size)
		Panel1.Controls.Clear()
		Panel1.Controls.Add(currentPanel)
		Panel1.Show()
		Panel1.BringToFront()
		setToolbarButtons(1)


		' An owned form stays above this window and is minimized and closed together with it. Show
		' rather than ShowDialog leaves the main window usable while the popup is open.
		Dim dpu As DemoPopUp = New DemoPopUp

		Me.AddOwnedForm(dpu)
		dpu.Show()
		dpu.Focus()


		timeLabel.Hide()


	End Sub 'New


	''' <summary>
	''' Maps a language name to its text file and manual, loads the strings and checks the menu
	''' item. French uses the English manual. A name other than the four tested leaves everything
	''' unchanged. Other marks are not cleared here; changeLanguage does that.
	''' </summary>
	Private Sub setLanguage(ByVal lan As String)
		If (lan = GlobalData.swedish) Then
			GlobalData.textFile = GlobalData.swedishFile
			Text_.swedish()
			GlobalData.manual = GlobalData.swedishManual
			menuSvenska.Checked = True
		ElseIf (lan = GlobalData.english) Then
			GlobalData.textFile = GlobalData.englishFile
			Text_.english()
			GlobalData.manual = GlobalData.englishManual
			menuEnglish.Checked = True
		ElseIf (lan = GlobalData.danish) Then
			GlobalData.textFile = GlobalData.danishFile
			Text_.Danish()
			GlobalData.manual = GlobalData.danishManual
			menuDanish.Checked = True
		ElseIf (lan = GlobalData.french) Then
			GlobalData.textFile = GlobalData.frenchFile
			Text_.french()
			GlobalData.manual = GlobalData.englishManual
			MenuFrench.Checked = True
		End If
	End Sub


	''' <summary>
	''' Text_ is loaded before changeLanguage because changeLanguage ends by calling setText, which
	''' reads the loaded strings.
	''' </summary>
	Private Sub menuEnglish_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuEnglish.Click
		Text_.english()
		changeLanguage(GlobalData.englishFile)
	End Sub

	Private Sub menuFollowing_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuFollowing.Click
		'turn on/off following questions
		menuFollowing.Checked = Not menuFollowing.Checked
		' The mark and GlobalData.allowFollowing are each negated on their own, so they agree
		' after the click only if they agreed before it.
		GlobalData.allowFollowing = Not GlobalData.allowFollowing
	End Sub

	Private Sub menuComments_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuComments.Click
		menuCommentsChanged()
	End Sub
	''' <summary>
	''' Flips the comments mark, then hands the new value to the info object, whose comment hint
	''' open later reads back into this mark, and to the disc controller.
	''' </summary>
	Private Sub menuCommentsChanged()

		menuComments.Checked = Not menuComments.Checked
		SituationsAndInfoManager.getInstance().getInfo().setcommentHint(menuComments.Checked)
		DiscManager.getInstance().getDiscController().updatecommHeadersFile(menuComments.Checked)

	End Sub

       Private Sub menuQEC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuQEC.Click
           qecClicked()
       End Sub

       ''' <summary>
       ''' QEC and AFS exclude each other: AFS is always cleared, then QEC flips. menuExpertClicked
       ''' runs before the info object is told, so GlobalData, toolbar button 16 and the current
       ''' panel already reflect the new mode.
       ''' </summary>
       Private Sub qecClicked()
           menuQEC.Checked = Not menuQEC.Checked
           menuAFS.Checked = False

           If menuQEC.Checked Then
               menuExpertClicked()
               SituationsAndInfoManager.getInstance.getInfo.setQECModified()

           Else ' uncheked
               menuQEC.Checked = False
               menuExpertClicked()
               SituationsAndInfoManager.getInstance.getInfo.setExpertOff()
           End If
       End Sub


       Private Sub menuAFS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuAFS.Click
           afsClicked()
       End Sub
       ''' <summary>
       ''' Mirror of qecClicked for AFS, with QEC cleared first.
       ''' </summary>
       Private Sub afsClicked()
           menuQEC.Checked = False
           menuAFS.Checked = Not menuAFS.Checked
           If menuAFS.Checked Then
               menuExpertClicked()
               SituationsAndInfoManager.getInstance.getInfo.setAFSModified()
           Else ' uncheked
               menuAFS.Checked = False
               menuExpertClicked()
               SituationsAndInfoManager.getInstance.getInfo.setExpertOff()
           End If
       End Sub
       ''' <summary>
       ''' Copies the two marks into GlobalData and turns them into a mode number: 1 for QEC, 2 for
       ''' AFS, 3 for neither. QEC is tested first, though the click handlers never leave both
       ''' checked. Lower-toolbar button 16, which creates an AFS situation, is visible only in AFS
       ''' mode.
       ''' </summary>
       Private Sub menuExpertClicked()
           Dim expertmode As Integer
           GlobalData.qec = menuQEC.Checked
           GlobalData.afs = menuAFS.Checked
           If (GlobalData.qec = True) Then
               expertmode = 1
               toolbarDown.Buttons.Item(16).Visible = False
           ElseIf (GlobalData.afs = True) Then
               expertmode = 2
               toolbarDown.Buttons.Item(16).Visible = True
           Else
               expertmode = 3
               toolbarDown.Buttons.Item(16).Visible = False
           End If

           ' Only the physical and open tabs pass the mode to their panel. The empty Catch absorbs
           ' the cast failure when currentPanel is not of the expected type, for example an
           ' ExpertPanel shown under the same tab.
           If (toolbarLeft.Buttons.Item(2).Pushed = True) Then
               Try
                   CType(currentPanel, PhysicalSituationPanel).setExpertMode(expertmode)
               Catch ex As Exception
               End Try
           ElseIf (toolbarLeft.Buttons.Item(1).Pushed = True) Then
               Try
                   CType(currentPanel, OpenPanel).setexpertMode(expertmode)
               Catch ex As Exception
               End Try
           End If
           ' Runs after GlobalData.qec and afs have been updated above.
           DiscManager.getInstance().getDiscController().setExpertMode()
       End Sub


       Private Sub menuOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuOpen.Click
           'start with open gartedor file
           open()
       End Sub


	Private Sub menuStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuStart.Click
		startFilm(True)
	End Sub

	Private Sub menuSvenska_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuSvenska.Click
		Text_.swedish()
		changeLanguage(GlobalData.swedishFile)
	End Sub

	Private Sub menuQuit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuQuit.Click
		Dim wantToSaveFirst As Boolean = True
		' The save prompt appears only when there are unsaved changes. Cancel, or a save-as that
		' is cancelled, keeps the window open.
		If GlobalData.isSaved = False Then
			wantToSaveFirst = wantToSave()
		End If
		If (wantToSaveFirst) Then
			' Disposing the main form destroys its window, which ends Application.Run in Main.
			Me.Dispose()
		End If
	End Sub

	''' <summary>
	''' This also runs on LocationChanged, to keep gartedorFormX and gartedorFormY current. Example: a
	''' 1000 x 800 form gives an 866 x 676 panel.
	''' </summary>
	Private Sub SizeChanged_(ByVal sender As Object, ByVal e As EventArgs)
           'resize panel
		Dim panelSize As System.Drawing.Size = New Size(Me.Size.Width - 134, Me.Size.Height - 124)
           Panel1.Size = panelSize

		'resize aviwindow if fromcamera
		If (toolbarLeft.Buttons.Item(0).Pushed = True) Then
			' The video window is resized only while the film tab is pushed. Only a camera also
			' gets its capture format set to the panel size; a media file is just scaled to the
			' control.
			videoCap.Size = panelSize
			If fromcamera = True Then
				videoCap.SetVideoFormat(panelSize.Width, panelSize.Height)
			Else
			End If
		End If

		'resize panel
		If ((Not (currentPanel) Is Nothing)) Then
			' Each panel type gets the same size through its own setSize. Other types, such as
			' MovieDialogPanel or ExpertPanel, keep their size.
			If (TypeOf currentPanel Is PhysicalSituationPanel) Then
				CType(currentPanel, PhysicalSituationPanel).setSize(panelSize)
			ElseIf (TypeOf currentPanel Is PsychicSituationPanel) Then
				CType(currentPanel, PsychicSituationPanel).setSize(panelSize)
			ElseIf (TypeOf currentPanel Is OpenPanel) Then
				CType(currentPanel, OpenPanel).setSize(panelSize)
			End If
		End If

		'move timelabel and toolbardown with upper left corner of screen as reference
		Dim x As Integer
		Dim y As Integer
		Dim labelsize As Integer

		' For a 1000-wide form, x is 900. y uses the lower toolbar's position as it stands before
		' that toolbar is moved further down.
		x = Me.Size.Width - 100
		y = toolbarDown.Location.Y + 15
		timeLabel.Location = New Point(x, y)
		timeLabel.BringToFront()

		PictureBox1.Location = New Point(8, Me.Size.Height - 156)

		' The four left buttons share the height left after 188 px: an 800-high form gives
		' CInt(612 / 4) = 153 px each. Forms under 188 px high give 0 rather than a negative size.
		labelsize = CInt((Me.Size.Height - 188) / 4)
		If (labelsize < 0) Then
			labelsize = 0
		End If
		toolbarLeft.ButtonSize = New Size(120, labelsize)

		' For a 1000 x 800 form the lower toolbar lands at (120, 700) with size 868 x 44, and
		' PictureBox1 sits above it at (8, 644).
		toolbarDown.Location = New Point(120, Me.Size.Height - 100)
		toolbarDown.Size = New Size(Me.Width - 132, 44)

		GlobalData.gartedorFormX = Me.Location.X
		GlobalData.gartedorFormY = Me.Location.Y
	End Sub

	Private Sub menuOpenAvi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuOpenAvi.Click
		startFilm(False)
	End Sub

	Private Sub menuExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuExcel.Click
		excel()
	End Sub


	Private Sub menuDutch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuDutch.Click
		' No Text_ loader is called for Dutch, so the interface keeps the strings of the
		' previously loaded language while the stored file and the mark change.
		changeLanguage(GlobalData.dutchFile)
	End Sub

	Private Sub menuKorean_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuKorean.Click
		' As with Dutch, only the file and the mark change here.
		changeLanguage(GlobalData.koreanFile)
	End Sub

       Private Sub menuFinnish_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuFinnish.Click
           Text_.finnish()
           changeLanguage(GlobalData.finnishFile)
       End Sub

	Private Sub menuManual_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles menuManual.Click
		help_()
	End Sub

	Private Sub MenuFrench_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuFrench.Click
		Text_.french()
		changeLanguage(GlobalData.frenchFile)
	End Sub

	''' <summary>
	''' Records s as the text file and leaves exactly one language mark checked, or none if s
	''' matches no known file. It then sets the manual, stores the choice, relabels the form and
	''' refreshes the current panel's texts. Callers load the Text_ strings first, except the Dutch
	''' and Korean handlers.
	''' </summary>
	Private Sub changeLanguage(ByVal s As String)
		GlobalData.textFile = s

		menuSvenska.Checked = False
		menuEnglish.Checked = False
		menuDutch.Checked = False
		menuKorean.Checked = False
		menuFinnish.Checked = False
		MenuFrench.Checked = False
		menuDanish.Checked = False

		If (s = GlobalData.swedishFile) Then
			menuSvenska.Checked = True
			GlobalData.manual = GlobalData.swedishManual
               ' Only Swedish shows the AFS menu item. English hides it, and the other languages
               ' leave its visibility as it was.
               menuAFS.Visible = True
		ElseIf (s = GlobalData.englishFile) Then
			menuEnglish.Checked = True
			GlobalData.manual = GlobalData.englishManual
               menuAFS.Visible = False
               ' Clears both marks and GlobalData flags directly. menuExpertClicked is not called,
               ' so toolbar button 16 and the panel keep their state until the next expert-mode
               ' change.
               If GlobalData.afs Then
                   menuAFS.Checked = False
                   menuQEC.Checked = False
                   GlobalData.qec = False
                   GlobalData.afs = False
               End If
           ElseIf (s = GlobalData.dutchFile) Then
			menuDutch.Checked = True
			GlobalData.manual = GlobalData.englishManual
		ElseIf (s = GlobalData.koreanFile) Then
			menuKorean.Checked = True
			GlobalData.manual = GlobalData.englishManual
		ElseIf (s = GlobalData.finnishFile) Then
			menuFinnish.Checked = True
			GlobalData.manual = GlobalData.englishManual
		ElseIf (s = GlobalData.frenchFile) Then
			MenuFrench.Checked = True
			GlobalData.manual = GlobalData.englishManual
		ElseIf (s = GlobalData.danishFile) Then
			menuDanish.Checked = True
			GlobalData.manual = GlobalData.danishManual
		End If

		'delete and save file again at start with correct language
		If (System.IO.File.Exists(GlobalData.latestTextfilePathTemp)) Then
			System.IO.File.Delete(GlobalData.latestTextfilePathTemp)
		End If
		Dim latestTextfileTemp As System.IO.FileStream = New System.IO.FileStream(GlobalData.latestTextfilePathTemp, FileMode.CreateNew, FileAccess.Write, FileShare.None)
		Dim latestTextstream1 As StreamWriter = New StreamWriter(latestTextfileTemp, System.Text.Encoding.Unicode)
		latestTextstream1.WriteLine(GlobalData.textFile)
		latestTextstream1.Flush()
		latestTextstream1.Close()
		latestTextfileTemp.Close()

		System.IO.File.Delete(GlobalData.latestTextfilePath)
		System.IO.File.Copy(GlobalData.latestTextfilePathTemp, GlobalData.latestTextfilePath)

		setText()

		' Panel texts are refreshed for the pushed tab. Under the open tab the panel may be an
		' OpenPanel or an ExpertPanel, so both casts are tried and the wrong one fails silently.
		' The physical and psychosocial casts have no Try and rely on the tab matching the panel
		' type.
		If (toolbarLeft.Buttons.Item(1).Pushed = True) Then
			'open
			Try
				CType(currentPanel, OpenPanel).setText()
				CType(currentPanel, OpenPanel).updateScreen()
			Catch ex As Exception
			End Try
               Try
                   CType(currentPanel, ExpertPanel).setText()
               Catch ex As Exception

               End Try
		ElseIf (toolbarLeft.Buttons.Item(2).Pushed = True) Then
			'physical
			CType(currentPanel, PhysicalSituationPanel).setText()
		ElseIf (toolbarLeft.Buttons.Item(3).Pushed = True) Then
			'psychosocial
			CType(currentPanel, PsychicSituationPanel).setText()
		ElseIf (TypeOf currentPanel Is MovieDialogPanel) Then
			' With no tab pushed the panel may be the movie dialog, the only case tested by type.
			CType(currentPanel, MovieDialogPanel).setText()
		End If

	End Sub

	''' <summary>
	''' Opens the current situation for editing in the panel of its kind. The panel gets a clone,
	''' and the film sequence read from the original is set on that clone. The toolbar tab is chosen
	''' from the original situation.
	''' </summary>
	Public Sub editSituation()
		Dim position As String = SituationManager.getInstance().getSituation().getPosition()
		Dim filmseq As String = SituationManager.getInstance().getSituation().getFilmSeq()
		Dim sit As Situation = SituationManager.getInstance().getSituation().clone()
		sit.setFilmSeq(filmseq)

		If sit.isPhysical() Then
			currentPanel = New PhysicalSituationPanel(False, Me, position, Panel1.Size, sit, False, False, True)
		Else
			currentPanel = New PsychicSituationPanel(False, Me, position, Panel1.Size, sit, False)
		End If
		Panel1.Controls.Clear()
		Panel1.Controls.Add(currentPanel)
		If SituationManager.getInstance().getSituation().isPhysical() = True Then
			setToolbarButtons(2)
		Else
			setToolbarButtons(3)
		End If
	End Sub

	''' <summary>
	''' Converts the current situation to the other kind; isPhysical names the kind it has now.
	''' Image, name, position and frequency are read first, because after makeSituation getSituation
	''' returns the newly made situation. sit is declared as Object, so its calls are bound at run
	''' time.
	''' </summary>
	Public Sub situationEditedPhysAndPsy(ByVal isNew As Boolean, ByVal isPhysical As Boolean)
		'write the previous position and image to the new situation
		Dim image_ As Object
		Dim sitName As Object
		Dim pos As Object
		Dim freq As Object

		Dim sit As Object = SituationManager.getInstance().getSituation()
		image_ = sit.getImage()
		sitName = sit.getName()
		pos = sit.getPosition()
		freq = sit.getFrequency()

		If isPhysical Then
			SituationManager.getInstance().makeSituation(False)
			Dim s As PsychologicalSituation = CType(SituationManager.getInstance().getSituation(), PsychologicalSituation)

			s.setImage(CType(image_, Image))
			s.setName(CStr(sitName))
			s.setPosition(CStr(pos))
			s.setFrequency(CType(freq, Frequency))

			' sit still refers to the old situation, so its position is the one passed to the new
			' panel.
			currentPanel = New PsychicSituationPanel(isNew, Me, CStr(sit.getPosition()), Panel1.Size, s, True)

			setToolbarButtons(3)
			CType(currentPanel, PsychicSituationPanel).disenablePhysAndPsyButton()

		Else
			SituationManager.getInstance().makeSituation(True)
			Dim s As PhysicalSituation = CType(SituationManager.getInstance().getSituation(), PhysicalSituation)

			s.setImage(CType(image_, Image))
			s.setName(CStr(sitName))
			s.setPosition(CStr(pos))
			s.setFrequency(CType(freq, Frequency))

			'create a new physical situation panel from the previous situation
			currentPanel = New PhysicalSituationPanel(isNew, Me, CStr(sit.getPosition()), Panel1.Size, s, True, False, True)

			setToolbarButtons(2)
			CType(currentPanel, PhysicalSituationPanel).disenablePhysAndPsyButton()
		End If

		Panel1.Controls.Clear()
		Panel1.Controls.Add(currentPanel)
	End Sub

	''' <summary>
	''' Ends an edit. A new situation returns to the film: the panel is hidden and the film tab
	''' shows the video. An existing one returns to a fresh open panel.
	''' </summary>
	Public Sub situationEdited(ByVal isNew As Boolean)
		If isNew Then
			Panel1.Controls.Clear()
			Panel1.Hide()
			setToolbarButtons(0)
		Else
			currentPanel = New OpenPanel(Me, Panel1.Size)
			Panel1.Controls.Clear()
			Panel1.Controls.Add(currentPanel)
			setToolbarButtons(1)
		End If
	End Sub

	''' <summary>
	''' Pushes the film tab and starts the clock-label timer, which keeps running after other tabs
	''' are chosen; the label is only hidden then.
	''' </summary>
	Public Sub filmStarted()
		setToolbarButtons(0)
		timeLabelTimer.Start()
	End Sub

	''' <summary>
	''' i is the left-toolbar tab to push, or -1 for none; a value above 3 would fail at Item(i).
	''' The film transport and situation buttons and the video window are available only with i = 0.
	''' Edit and delete, in the toolbar and the menu, are available only with i = 1, which delete
	''' relies on when it casts currentPanel to OpenPanel.
	''' </summary>
	Private Sub setToolbarButtons(ByVal i As Integer)
		' 0 = film, 1 = open, 2=physical, 3=psychic-social
		toolbarLeft.Buttons.Item(0).Pushed = False
		toolbarLeft.Buttons.Item(1).Pushed = False
		toolbarLeft.Buttons.Item(2).Pushed = False
		toolbarLeft.Buttons.Item(3).Pushed = False

		If (i <> 0) Then
			'disable buttons
			toolbarDown.Buttons.Item(0).Enabled = False
			toolbarDown.Buttons.Item(1).Enabled = False
			toolbarDown.Buttons.Item(2).Enabled = False
			toolbarDown.Buttons.Item(3).Enabled = False
			toolbarDown.Buttons.Item(4).Enabled = False
			toolbarDown.Buttons.Item(5).Enabled = False
			toolbarDown.Buttons.Item(10).Enabled = False
			toolbarDown.Buttons.Item(11).Enabled = False
               toolbarDown.Buttons.Item(16).Enabled = False


			Try
				videoCap.Hide()
			Catch ex As Exception
			End Try
		Else
			'enable buttons
			toolbarDown.Buttons.Item(0).Enabled = True
			toolbarDown.Buttons.Item(1).Enabled = True
			toolbarDown.Buttons.Item(2).Enabled = True
			toolbarDown.Buttons.Item(3).Enabled = True
			toolbarDown.Buttons.Item(4).Enabled = True
			toolbarDown.Buttons.Item(5).Enabled = True
			toolbarDown.Buttons.Item(10).Enabled = True
			toolbarDown.Buttons.Item(11).Enabled = True
               toolbarDown.Buttons.Item(16).Enabled = True

			Try
				videoCap.Show()
			Catch ex As Exception
			End Try
		End If

		If i > -1 Then
			toolbarLeft.Buttons.Item(i).Pushed = True
		End If

		If (i = 0) Then
			timeLabel.Show()
			timeLabel.BringToFront()
		Else
			timeLabel.Hide()
		End If

		If (i = 1) Then
			toolbarUp.Buttons.Item(9).Enabled = True
			toolbarUp.Buttons.Item(10).Enabled = True
			menuEditSituation.Enabled = True
			menuDeleteSituation.Enabled = True
		Else
			toolbarUp.Buttons.Item(9).Enabled = False
			toolbarUp.Buttons.Item(10).Enabled = False
			menuEditSituation.Enabled = False
			menuDeleteSituation.Enabled = False
		End If

	End Sub

	Private Sub menuAbout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuAbout.Click
		Dim a As New About
		a.ShowDialog()
	End Sub

	''' <summary>
	''' Acts only on the film tab. Each transport button sends a mode code to the camera or calls
	''' the media routine with the same role. Buttons 10 and 11 first pause, the camera getting code
	''' 3 as from the pause button, then create a physical or psychosocial situation. Button 16
	''' creates an AFS situation, and newSitAfs does its own pausing. Indices without a Case do
	''' nothing.
	''' </summary>
	Private Sub toolbarDown_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs) Handles toolbarDown.ButtonClick
		If (toolbarLeft.Buttons.Item(0).Pushed = True) Then
			Dim i As Integer = toolbarDown.Buttons.IndexOf(e.Button)
			Select Case i
				Case 0
					If (fromcamera = True) Then
						videoCap.VCRSetMode(13)
					Else
						mediarewind()
					End If
				Case 1
					If (fromcamera = True) Then
						videoCap.VCRSetMode(12)
					Else
						mediaforward()
					End If
				Case 2
					If (fromcamera = True) Then
						videoCap.VCRSetMode(1)
					Else
						mediaplay()
					End If
				Case 3
					If (fromcamera = True) Then
						videoCap.VCRSetMode(3)
					Else
						mediapause()
					End If
				Case 4
					If (fromcamera = True) Then
						videoCap.VCRSetMode(11)
					Else
						mediasteprewind()
					End If
				Case 5
					If (fromcamera = True) Then
						videoCap.VCRSetMode(10)
					Else
						mediastepforward()
					End If
				Case 10
					If (fromcamera = True) Then
						videoCap.VCRSetMode(3)
					Else
						mediapause()
					End If

					newSit(True) 'physical = true
				Case 11
					If (fromcamera = True) Then
						videoCap.VCRSetMode(3)
					Else
						mediapause()
					End If

					newSit(False) 'physical = false
                   Case 16
                       newSitAfs()
               End Select

			' Restarts the clock-label timer after any button press here if something stopped it.
			If (timeLabelTimer.Enabled = False) Then
				timeLabelTimer.Start()
			End If
		End If
	End Sub


	''' <summary>
	''' Relabels the form from the loaded Text_ strings, and the title always gets " demo". The
	''' Swedish, English and French items keep fixed English names in every language, and the other
	''' language items are not relabelled here. The toolbar indices match those handled in the two
	''' toolbar click handlers.
	''' </summary>
	Private Sub setText()
		Me.Text = GlobalData.nameOfProgram
		Me.Text &= " demo"
		'buttons
		menuComments.Text = Text_.comHL1

		'menus
		menuFile.Text = Text_.file
		MenuSettings.Text = Text_.settings
		MenuMovie.Text = Text_.playFilm
		menuHelp.Text = Text_.help
		menuOpen.Text = Text_.open
		menuExcel.Text = Text_.exportToExcel
		menuQuit.Text = Text_.quit
		menuLanguage.Text = Text_.language
		menuFollowing.Text = Text_.followingQuestions
		menuSvenska.Text = "Swedish"
		menuEnglish.Text = "English"
		MenuFrench.Text = "French"

		' menu film
		menuStart.Text = Text_.fromCamera
		menuOpenAvi.Text = Text_.fromMediafile

		'menu gartedor file
		menuSave.Text = Text_.save
		menuSaveAs.Text = Text_.saveAs
		menuSaveImage.Text = Text_.saveImage
		menuPrint.Text = Text_.print
		menuPreview.Text = Text_.preview
		menuWord.Text = Text_.exportToMsWord

		'menu help
		menuManual.Text = Text_.userManual
		menuAbout.Text = Text_.about

		'menu situations
		menuPrintSituation.Text = Text_.printSituation
		menuPreviewSituation.Text = Text_.previewSituation
		menuNew.Text = Text_.new_
		menuEdit.Text = Text_.edit
		menuEditSituation.Text = Text_.editSituation
		menuDeleteSituation.Text = Text_.deleteSituation


		'menu obrolia
		menuObroliaWeb.Text = Text_.obrolia

           menuSaveFilmSeq.Text = Text_.saveFilmSequence


		'toolbars
		'toolbarleft
		Me.toolbarLeft.Buttons.Item(0).Text = Text_.filmanalyze
		Me.toolbarLeft.Buttons.Item(1).Text = Text_.opened
		Me.toolbarLeft.Buttons.Item(2).Text = Text_.physical
		Me.toolbarLeft.Buttons.Item(3).Text = Text_.psychosocial

		' toolbarUp
		toolbarUp.Buttons.Item(0).ToolTipText = Text_.new_
		toolbarUp.Buttons.Item(1).ToolTipText = Text_.open
		toolbarUp.Buttons.Item(2).ToolTipText = Text_.save
		toolbarUp.Buttons.Item(3).ToolTipText = Text_.print
		toolbarUp.Buttons.Item(4).ToolTipText = Text_.preview
		toolbarUp.Buttons.Item(5).ToolTipText = Text_.exportToMsWord
		toolbarUp.Buttons.Item(6).ToolTipText = Text_.exportToExcel
		toolbarUp.Buttons.Item(7).ToolTipText = Text_.playFilmFromCamera
           toolbarUp.Buttons.Item(8).ToolTipText = Text_.playFilmFromMedia
           toolbarUp.Buttons.Item(9).ToolTipText = Text_.edit
		toolbarUp.Buttons.Item(10).ToolTipText = Text_.deleteSituation
		toolbarUp.Buttons.Item(11).ToolTipText = Text_.userManual

		'toolbardown
		toolbarDown.Buttons.Item(0).ToolTipText = Text_.fastrewind
		toolbarDown.Buttons.Item(1).ToolTipText = Text_.fastforward
		toolbarDown.Buttons.Item(2).ToolTipText = Text_.play
		toolbarDown.Buttons.Item(3).ToolTipText = Text_.pause
		toolbarDown.Buttons.Item(4).ToolTipText = Text_.steprewind
		toolbarDown.Buttons.Item(5).ToolTipText = Text_.stepforward
           toolbarDown.Buttons.Item(10).ToolTipText = Text_.physicallyDemandingSituation
		toolbarDown.Buttons.Item(11).ToolTipText = Text_.psychosocialDemandingSituation
           toolbarDown.Buttons.Item(16).ToolTipText = "AFS"

           menuDeleteFilmSeq.Text = Text_.deleteFilmSequence


	End Sub

	''' <summary>
	''' Switches to the live camera. If connecting throws, an error box is shown but the setup below
	''' still runs. isFilmInitiated is set only on success, while fromcamera is set either way. The
	''' capture format starts at 640 x 480 and is reset to the panel size by SizeChanged_ on the
	''' next resize.
	''' </summary>
	Public Sub initVideoCap()
		'hide panel
		Panel1.Hide()

		'init aviwindow if fromCamera
		Try
			videoCap.Connected = True
			GlobalData.isFilmInitiated = True
		Catch ex As Exception
			MessageBox.Show(Text_.checkCameraConnection, Text_.cameraError, MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try

		filmStarted()
		videoCap.Preview = True
		videoCap.UseDeinterlace = True
		videoCap.Show()
		videoCap.BringToFront()
		videoCap.Size = Panel1.Size
		videoCap.SetVideoFormat(640, 480)
		videoCap.ColorFormat = 0
		videoCap.Location = Panel1.Location
		fromcamera = True
	End Sub

	''' <summary>
	''' Loads the file into the player in the panel's place and leaves it stopped: PlayerStart
	''' followed at once by PlayerStop opens playback without letting it run. filmStarted comes
	''' first, pushing the film tab and starting the clock.
	''' </summary>
	Public Sub initMedia(ByVal file As String)
		'hide panel
		Panel1.Hide()
		filmStarted()

		videoCap.Size = Panel1.Size
		videoCap.Location = Panel1.Location

		'init aviwindow if fromMediaFile
		videoCap.PlayerOpen(file)
		GlobalData.isFilmInitiated = True
		fromcamera = False
		videoCap.Show()
		videoCap.BringToFront()
		videoCap.PlayerStart()
		videoCap.PlayerStop()

	End Sub

	''' <summary>
	''' Releases whichever source fromcamera marks as active. It does not reset isFilmInitiated;
	''' callers such as new_ and open do that.
	''' </summary>
	Public Sub closeFilm()
		If (fromcamera = True) Then
			videoCap.Connected = False
		Else
			videoCap.PlayerClose()
		End If
	End Sub

	''' <summary>
	''' Play, pause and stop all stop playTimer first, which ends any fast rewind or forward;
	''' mediapause and mediastop run the same two calls.
	''' </summary>
	Private Sub mediaplay()
		playTimer.Stop()
		videoCap.PlayerStart()
	End Sub

	Private Sub mediastop()
		playTimer.Stop()
		videoCap.PlayerStop()
	End Sub

	Private Sub mediapause()
		playTimer.Stop()
		videoCap.PlayerStop()
	End Sub

	''' <summary>
	''' Fast forward and rewind do not use the player's own playback. They start playTimer, whose
	''' ticks move the position 500 ms at a time in the direction stored in forward.
	''' </summary>
	Private Sub mediaforward()
		forward = True
		playTimer.Start()
	End Sub


	Private Sub mediarewind()
		forward = False
		playTimer.Start()
	End Sub

	''' <summary>
	''' Moves 100 ms ahead, capped at the film length: 9950 ms in a 10000 ms film gives 10000.
	''' </summary>
	Private Sub mediastepforward()
		playTimer.Stop()
		Dim lenMS As Long = videoCap.PlayerGetLenMS()
		Dim pos As Long = videoCap.PlayerGetPos()
		pos = pos + 100
		If (pos > lenMS) Then
			pos = lenMS
		End If
		videoCap.PlayerSetPos(pos)
	End Sub

	''' <summary>
	''' Caps the position at the length first, then steps back 100 ms without going below 0: a
	''' position of 50 ms gives 0.
	''' </summary>
	Private Sub mediasteprewind()
		playTimer.Stop()
		Dim lenMS As Long = videoCap.PlayerGetLenMS()
		Dim pos As Long = videoCap.PlayerGetPos()
		If (pos > lenMS) Then
			pos = lenMS
		End If
		pos = pos - 100
		If (pos < 0) Then
			pos = 0
		End If
		videoCap.PlayerSetPos(pos)
	End Sub

	''' <summary>
	''' Builds hh:mm:ss from the camera timecode by reading its hex digits directly as clock digits:
	''' the last two hex digits are dropped and the rest is padded to six. A timecode of
	''' &amp;H12345600 leaves 123456, giving "12:34:56". A one-digit hex value leaves an empty
	''' string, which pads to "00:00:00". CInt(hh) throws when the hour digits include A to F, and
	''' the Catch turns that into "00:00:00".
	''' </summary>
	Private Function videoGetTime() As String
		Try
			Dim pos As Long = videoCap.GetTimecode()
			Dim hexText As String = Hex(pos)
			If (hexText.Length > 1) Then
				hexText = hexText.Substring(0, hexText.Length - 2)
			Else
				hexText = hexText.Substring(0, hexText.Length - 1)
			End If
			While (hexText.Length < 6)
				hexText = "0" & hexText
			End While
			Dim hh As String = hexText.Substring(0, 2)
			Dim mm As String = hexText.Substring(2, 2)
			Dim ss As String = hexText.Substring(4, 2)

			Dim hourNumber As Integer = CInt(hh)
			Return hh & ":" & mm & ":" & ss
		Catch ex As Exception
			Return "00:00:00"
		End Try
	End Function

	''' <summary>
	''' Splits the player position in milliseconds into whole hours and minutes by repeated
	''' subtraction, then rounds the remaining milliseconds to seconds with CInt, which rounds half
	''' to even. Example: 3723400 ms gives 1 hour, then 2 minutes, then 3400 ms rounded to 3
	''' seconds, so "01:02:03". Each part is padded to two digits, and any exception from the player
	''' gives "00:00:00".
	''' </summary>
	Private Function mediaGetTime() As String
		Try
			Dim position As Long = videoCap.PlayerGetPos()
			Dim seconds As Integer
			Dim hours As Integer
			Dim minutes As Integer
			Dim hs As String
			Dim mm As String
			Dim ss As String
			While (position > 3600000)
				hours = hours + 1
				position = position - 3600000
			End While
			While (position > 60000)
				minutes = minutes + 1
				position = position - 60000
			End While
			seconds = CInt((position / 1000))
			hs = CStr(hours)
			mm = CStr(minutes)
			ss = CStr(seconds)
			If (hs.Length = 1) Then
				hs = "0" & hs
			End If
			If (mm.Length = 1) Then
				mm = "0" & mm
			End If
			If (ss.Length = 1) Then
				ss = "0" & ss
			End If
			Return hs & ":" & mm & ":" & ss
		Catch ex As Exception
			Return "00:00:00"
		End Try
	End Function

	''' <summary>
	''' Stores the frame currently shown in the video window on the current situation, so
	''' makeSituation must have run first.
	''' </summary>
	Private Sub capImage()
		Dim image_ As Image = videoCap.GrabFrame()
		SituationManager.getInstance().getSituation().setImage(image_)
	End Sub

	''' <summary>
	''' Each tick moves 500 ms in the stored direction and clamps the result to 0 through the
	''' length; rewinding from 200 ms gives 0. The timer keeps running at either end, setting the
	''' same position on each tick until play, pause or a step stops it.
	''' </summary>
	Private Sub playTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles playTimer.Tick
		Dim pos As Long = videoCap.PlayerGetPos()
		Dim lenMS As Long = videoCap.PlayerGetLenMS()

		If (forward = True) Then
			pos = pos + 500
		Else
			pos = pos - 500
		End If

		If (pos < 0) Then
			pos = 0
		ElseIf (pos > lenMS) Then
			pos = lenMS
		Else
			'don't do anything
		End If
		videoCap.PlayerSetPos(pos)
	End Sub

	'enables or disables printing, preview and Word export (menus and toolbar)
	Public Sub setEnabled(ByVal enabled As Boolean)
		menuPrint.Enabled = enabled
		menuPreview.Enabled = enabled
		menuWord.Enabled = enabled
		menuPrintSituation.Enabled = enabled
		menuPreviewSituation.Enabled = enabled
		toolbarUp.Buttons.Item(3).Enabled = enabled ' print
		toolbarUp.Buttons.Item(4).Enabled = enabled ' preview
		toolbarUp.Buttons.Item(5).Enabled = enabled ' word
	End Sub

	''' <summary>
	''' An empty name shows just the program name, without the " demo" suffix that setText adds.
	''' Otherwise the title shows the demo name, the file path and, while GlobalData.isSaved is
	''' False, the localized unsaved tag.
	''' </summary>
	Public Sub setFilename(ByVal s As String)
		If (s <> "") Then
			Me.Text = "GARTEDOR 4.1 - " & s
			Me.Text = "GARTEDOR 4.1 demo - " & s
			If (GlobalData.isSaved = False) Then
				Me.Text &= " (" & Text_.unsaved & ")"
			End If
		Else
			Me.Text = GlobalData.nameOfProgram
		End If
	End Sub

	Private Sub menuNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuNew.Click
		new_()
	End Sub

	Private Sub menuSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuSave.Click
		save()
	End Sub

	Private Sub menuSaveAs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuSaveAs.Click
		saveAs()
	End Sub

	Private Sub menuSaveImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuSaveImage.Click
		saveCurrentImage()
	End Sub

	''' <summary>
	''' Yes saves first and lets the caller go on once saved, so a cancelled save-as stops it. No
	''' lets the caller go on; Cancel returns False so the caller stops.
	''' </summary>
	Private Function wantToSave() As Boolean
		Dim result As DialogResult = System.Windows.Forms.MessageBox.Show(Text_.doYouWantToSave & "?", Text_.fileNotSaved, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
		If (result = DialogResult.Yes) Then
			save()
			Return GlobalData.isSaved
		ElseIf (result = DialogResult.No) Then
			Return True
		Else
			Return False
		End If
	End Function

	Private Sub menuPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuPrint.Click
		print_()
	End Sub

	Private Sub menuPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuPreview.Click
		preview()
	End Sub

	Private Sub menuWord_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuWord.Click
		word_()
	End Sub

	''' <summary>
	''' Refreshed each time the File menu is selected: Save is enabled only with unsaved changes,
	''' and Save image only while a current situation exists.
	''' </summary>
	Private Sub menuFile_select(ByVal sender As Object, ByVal e As EventArgs) Handles menuFile.Select
		menuSave.Enabled = Not (GlobalData.isSaved)
		If (SituationManager.getInstance().getSituation() Is Nothing) Then
			menuSaveImage.Enabled = False
		Else
			menuSaveImage.Enabled = True
		End If
	End Sub

	Private Sub toolbarUp_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs) Handles toolbarUp.ButtonClick
		' The indices match the tooltips set in setText; buttons 9 and 10 are enabled only on the
		' open tab.
		Dim i As Integer = toolbarUp.Buttons.IndexOf(e.Button)
		Select Case i
			Case 0
				new_()
			Case 1
				open()
			Case 2
				save()
			Case 3
				print_()
			Case 4
				preview()
			Case 5
				word_()
			Case 6
				excel()
			Case 7
				startFilm(True)
			Case 8
				startFilm(False)
			Case 9
				editSituation()
			Case 10
				delete()
			Case 11
				help_()
		End Select
	End Sub

	''' <summary>
	''' Starts an empty analysis once the save prompt allows it. The film is closed, no tab is
	''' pushed, printing is disabled, the info is reset with an empty file name and the movie-dialog
	''' panel is shown. isSaved(True) runs again after the name is cleared so the title shows only
	''' the program name, and the current situation is cleared last.
	''' </summary>
	Private Sub new_()
		Dim wantToSaveFirst As Boolean = True
		If GlobalData.isSaved = False Then
			wantToSaveFirst = wantToSave()
		End If
		If wantToSaveFirst Then
			GlobalData.MISaved = False
			GlobalData.isFilmInitiated = False
			closeFilm()
			isSaved(True)
			setToolbarButtons(-1)
			setFilename("")
			setEnabled(False)
			SituationsAndInfoManager.getInstance().resetInfo()
			SituationsAndInfoManager.getInstance().getInfo().setFileName("")
			isSaved(True)
			currentPanel = New MovieDialogPanel(Me)
			Panel1.Controls.Clear()
			Panel1.Controls.Add(currentPanel)
			Panel1.Show()
			Panel1.BringToFront()
			SituationManager.getInstance().clear()
		End If
	End Sub

	''' <summary>
	''' Prompts to save, then asks for a .vid file; cancelling either step leaves the current
	''' analysis untouched.
	''' </summary>
	Private Sub open()
		Dim wantToSaveFirst As Boolean = True
		If GlobalData.isSaved = False Then
			wantToSaveFirst = wantToSave()
		End If
		If wantToSaveFirst Then
			Dim filename As String
			Dim openDialog As New System.Windows.Forms.OpenFileDialog
			openDialog.Title = Text_.openGartedorFile
			openDialog.Filter = ".vid files (*.vid)|*.vid"
			openDialog.RestoreDirectory = True
			If openDialog.ShowDialog = DialogResult.OK Then
				filename = openDialog.FileName
				open(filename)
			End If
		End If
	End Sub

	''' <summary>
	''' Loads an analysis file with no save prompt of its own, so callers must deal with unsaved
	''' work first.
	''' </summary>
	Private Sub open(ByVal filename As String)
		closeFilm()
		GlobalData.isFilmInitiated = False
		DiscManager.getInstance().getDiscController().openInfo(filename)
		SituationsAndInfoManager.getInstance().getInfo().setFileName(filename)

		' With situations, the open panel is shown and printing is enabled; with none, the movie
		' dialog is shown and printing is disabled. In both cases the analysis counts as saved.
		If SituationsAndInfoManager.getInstance.getInfo.getNumberOfSits > 0 Then

			currentPanel = New OpenPanel(Me, Panel1.Size)
			Panel1.Controls.Clear()
			Panel1.Controls.Add(currentPanel)
			Panel1.Show()
			Panel1.BringToFront()
			setToolbarButtons(1)
			isSaved(True)
			setEnabled(True)
			Dim qecmodified As Boolean = False
			Dim afsmodified As Boolean = False
			Dim sf As SituationAndFilmInfo = SituationsAndInfoManager.getInstance().getInfo()
			Dim i As Integer
			' The loop body reads the info object's own flags rather than anything indexed by i,
			' so it gives the same result as a single check.
			For i = 0 To (sf.getNumberOfSits() - 1)
				If sf.isQECModified Then
					qecmodified = True
				End If
				If sf.isAFSModified Then
					afsmodified = True
				End If
			Next


			If sf.getCommentHint Then
				menuComments.Checked = True
			Else
				menuComments.Checked = False
			End If


			' The file's expert mode is applied only if its menu item is visible. Choosing English
			' hides menuAFS, so an AFS-modified file then opens with expert mode off. QEC takes
			' precedence when both flags are set.
			If qecmodified And menuQEC.Visible Then
                   menuQEC.Checked = True
                   menuAFS.Checked = False
                   menuExpertClicked()

               ElseIf afsmodified And menuAFS.Visible Then
                   menuQEC.Checked = False
                   menuAFS.Checked = True
                   menuExpertClicked()

               Else 'expertModeOff
                   menuQEC.Checked = False
                   menuAFS.Checked = False
                   menuExpertClicked()
               End If
		Else
			currentPanel = New MovieDialogPanel(Me)
			CType(currentPanel, MovieDialogPanel).updatePanel()
			Panel1.Controls.Clear()
			Panel1.Controls.Add(currentPanel)
			Panel1.Show()
			Panel1.BringToFront()
			setToolbarButtons(-1)
			isSaved(True)
			setEnabled(False)
		End If
	End Sub

	''' <summary>
	''' The dialog proposes "temp". The chosen name is stored in the info and the title before save
	''' runs, so save finds a non-empty name and writes the file. Cancelling changes nothing, so
	''' GlobalData.isSaved stays False and wantToSave tells its caller to stop.
	''' </summary>
	Private Sub saveAs()
		Dim saveFileDialog As New SaveFileDialog
		saveFileDialog.Title = Text_.saveGartedorFile
		saveFileDialog.Filter = ".vid files (*.vid)|*.vid"
		saveFileDialog.FileName = "temp"
		saveFileDialog.RestoreDirectory = True

		If saveFileDialog.ShowDialog = DialogResult.OK Then
			SituationsAndInfoManager.getInstance().getInfo().setFileName(saveFileDialog.FileName)
			setFilename(saveFileDialog.FileName)
			save()
		Else
		End If
	End Sub

	''' <summary>
	''' Without a file name this goes through saveAs, which calls back here once the name is set.
	''' Otherwise the analysis is written and marked saved, which updates the title, and then the
	''' movie info is written and flagged separately.
	''' </summary>
	Private Sub save()
		If (SituationsAndInfoManager.getInstance().getInfo().getFileName() = "") Then
			saveAs()
		Else
			DiscManager.getInstance().getDiscController().saveInfo()
			isSaved(True)
			DiscManager.getInstance().getDiscController().saveMovieInfo()
			GlobalData.MISaved = True
		End If
	End Sub

	''' <summary>
	''' The PrinterController argument selects printing (True) or preview (False), as in preview
	''' below and the situation print handlers.
	''' </summary>
	Private Sub print_()
		CType(PrintManager.getInstance.getPrinterController, PrinterController).print(True)
	End Sub

	Private Sub preview()
		CType(PrintManager.getInstance.getPrinterController, PrinterController).print(False)
	End Sub

	''' <summary>
	''' Camera: connects if no film is running, or closes the media player first when one is; if the
	''' camera is already running, nothing happens. Media: always reloads the demo film, whatever is
	''' loaded.
	''' </summary>
	Private Sub startFilm(ByVal startFromCamera As Boolean)
		If startFromCamera Then
			If GlobalData.isFilmInitiated = False Then
				initVideoCap()
			ElseIf Me.fromcamera = False Then
				videoCap.PlayerClose()
				initVideoCap()
			End If

		Else
			initMedia(GlobalData.demoFilm)

		End If
	End Sub

	Private Sub word_()
		CType(PrintManager.getInstance.getWordController, WordController).print()
	End Sub

	''' <summary>
	''' Several .vid files can be picked and are passed together to the Excel controller. The dialog
	''' starts in the root of drive C, and RestoreDirectory puts the process's current directory
	''' back afterwards.
	''' </summary>
	Private Sub excel()
		Dim filenames() As String
		Dim openDialog As New System.Windows.Forms.OpenFileDialog
		openDialog.Title = Text_.openGartedorFilesForMsExcel
		openDialog.InitialDirectory = "c:\"
		openDialog.Filter = ".vid files (*.vid)|*.vid"
		openDialog.RestoreDirectory = True
		openDialog.Multiselect = True
		If openDialog.ShowDialog = DialogResult.OK Then
			filenames = openDialog.FileNames
			'excel
			CType(PrintManager.getInstance.getExcelController, ExcelController).print(filenames)
		End If
	End Sub

	''' <summary>
	''' Asks before deleting the current situation. The OpenPanel cast holds because the delete
	''' button and menu are enabled only on the open tab. Removing the last situation switches to
	''' the movie dialog with printing off and marks the analysis saved, overriding the
	''' isSaved(False) just before.
	''' </summary>
	Private Sub delete()
		If SituationsAndInfoManager.getInstance.getInfo.hasSituation Then
			Dim result As DialogResult = System.Windows.Forms.MessageBox.Show(Text_.areYouSure & "?", Text_.deleteSituation, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
			If (result = DialogResult.Yes) Then
				SituationManager.getInstance().deleteSituation()
				isSaved(False)
				If SituationsAndInfoManager.getInstance.getInfo.hasSituation Then
					CType(currentPanel, OpenPanel).updateScreen()
				Else
					currentPanel = New MovieDialogPanel(Me)
					CType(currentPanel, MovieDialogPanel).updatePanel()
					Panel1.Controls.Clear()
					Panel1.Controls.Add(currentPanel)
					Panel1.Show()
					Panel1.BringToFront()
					setToolbarButtons(-1)
					isSaved(True)
					setEnabled(False)
				End If
			End If
		End If
	End Sub

       ''' <summary>
       ''' Hands the manual path for the current language to xdg-open, which opens it with the
       ''' desktop's default application for that file.
       ''' </summary>
       Private Sub help_()
           System.Diagnostics.Process.Start("xdg-open", GlobalData.manual)
       End Sub

       ''' <summary>
       ''' Creates a situation of the given kind at the film's current point. It grabs the frame,
       ''' optionally records a film sequence, stores the time, adds comment headings when comments
       ''' are on, then shows the situation panel in place of the video. Callers pause the film
       ''' before calling.
       ''' </summary>
       Private Sub newSit(ByVal isPhysical As Boolean)
           'set situation manager variables physical and time
           SituationManager.getInstance().makeSituation(isPhysical)

           'get a frame from aviWindow's player and save it
           capImage()
           ' createSeq runs before the time is read, so a position change it makes on the media
           ' path (1200 ms back) shows in the stored time.
           If Me.menuSaveFilmSeq.Checked Then
               createSeq()
           End If
           'read the time and save it
           Dim pos As String

           If (fromcamera = True) Then
               pos = videoGetTime()
           Else
               pos = mediaGetTime()
           End If

           'save h:m:s to situation object
           SituationManager.getInstance().getSituation().setPosition(pos)

           'if comments are on, add the comment headings
           If Me.menuComments.Checked Then
               ' When comments are enabled, the three localized headings start the situation's
               ' comment.
               Dim comment As String() = {Text_.comHL2, Text_.comHL3, Text_.comHL4}
               SituationManager.getInstance().getSituation().setComment(comment)
           End If

           'create a new situation panel
           If (SituationManager.getInstance().getSituation().isPhysical() = True) Then
               currentPanel = New PhysicalSituationPanel(True, Me, pos, Panel1.Size, SituationManager.getInstance().getSituation(), False, False, True)
           Else
               currentPanel = New PsychicSituationPanel(True, Me, pos, Panel1.Size, SituationManager.getInstance().getSituation(), False)
           End If
           Panel1.Controls.Clear()
           Panel1.Controls.Add(currentPanel)

           'update videoCap and panel
           videoCap.Hide()
           Panel1.BringToFront()
           Panel1.Show()

           'update toolbar
           If SituationManager.getInstance().getSituation().isPhysical() = True Then
               setToolbarButtons(2)
           Else
               setToolbarButtons(3)
           End If
       End Sub


       ''' <summary>
       ''' Same steps as newSit for a physical situation, but it pauses the source itself and builds
       ''' the physical panel with different trailing flags; the tab is always the physical one.
       ''' </summary>
       Private Sub newSitAfs()
           'set situation manager variables physical and time
           If (fromcamera = True) Then
               videoCap.VCRSetMode(3)
           Else
               mediapause()
           End If
           SituationManager.getInstance().makeSituation(True)

           'get a frame from aviWindow's player and save it
           capImage()

           If Me.menuSaveFilmSeq.Checked Then
               createSeq()
           End If

           'read the time and save it
           Dim pos As String

           If (fromcamera = True) Then
               pos = videoGetTime()
           Else
               pos = mediaGetTime()
           End If

           'save h:m:s to situation object
           SituationManager.getInstance().getSituation().setPosition(pos)

           'if comments are on, add the comment headings
           If Me.menuComments.Checked Then
               Dim comment As String() = {Text_.comHL2, Text_.comHL3, Text_.comHL4}
               SituationManager.getInstance().getSituation().setComment(comment)
           End If

           'create a new physical situation panel
           currentPanel = New PhysicalSituationPanel(True, Me, pos, Panel1.Size, SituationManager.getInstance().getSituation(), False, True, False)

           Panel1.Controls.Clear()
           Panel1.Controls.Add(currentPanel)

           'update videoCap and panel
           videoCap.Hide()
           Panel1.BringToFront()
           Panel1.Show()

           'update toolbar
           setToolbarButtons(2)

       End Sub


	''' <summary>
	''' Rebuilds the physical panel for the current situation at its stored position, passing
	''' hasbody through, and pushes the physical tab.
	''' </summary>
	Public Sub showPhysicalSit(ByVal hasbody As Boolean)


		'create a new physical situation panel
		currentPanel = New PhysicalSituationPanel(True, Me, SituationManager.getInstance().getSituation().getPosition(), Panel1.Size, SituationManager.getInstance().getSituation(), False, True, hasbody)
		Panel1.Controls.Clear()
		Panel1.Controls.Add(currentPanel)

		'update videoCap and panel
           videoCap.Hide()
		Panel1.BringToFront()
		Panel1.Show()

		'update toolbar
		setToolbarButtons(2)
	End Sub

	''' <summary>
	''' True always sets the flag and refreshes the title. False acts only on the change away from
	''' saved, so repeated edits do not rebuild the title each time.
	''' </summary>
	Public Sub isSaved(ByVal isSaved As Boolean)
		If (isSaved) Then
			GlobalData.isSaved = True
			setFilename(SituationsAndInfoManager.getInstance().getInfo().getFileName())
		Else
			If (GlobalData.isSaved) Then
				GlobalData.isSaved = False
				setFilename(SituationsAndInfoManager.getInstance().getInfo().getFileName())
			End If
		End If
	End Sub

	Private Sub menuPrintSituation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuPrintSituation.Click
		CType(PrintManager.getInstance.getPrinterController, PrinterController).printSituation(True)
	End Sub

	Private Sub toolbarLeft_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs) Handles toolbarLeft.ButtonClick
		Dim i As Integer = toolbarLeft.Buttons.IndexOf(e.Button)
		Select Case i
			Case 0
				' Film: returns to the video only if the film tab is not already pushed and a film
				' has been initiated.
				If ((Not toolbarLeft.Buttons.Item(0).Pushed) And GlobalData.isFilmInitiated) Then 'if film is not pushed and film is running
					backToFilm()
				End If
			Case 1
				' Open: acts only when the open tab is not already pushed and the analysis has
				' situations; a running film is paused first.
				If ((Not toolbarLeft.Buttons.Item(1).Pushed) And SituationsAndInfoManager.getInstance.getInfo.getNumberOfSits > 0) Then 'if open file is not pushed then open file panel
					If toolbarLeft.Buttons.Item(0).Pushed Then
						If (fromcamera = True) Then
							videoCap.VCRSetMode(3)
						Else
							mediapause()

						End If
                       End If
                       Dim sitisnew As Boolean
                       Try
                           ' When currentPanel is not a SituationPanel the cast throws, the Catch
                           ' ignores it, and sitisnew keeps its default of False.
                           sitisnew = CType(currentPanel, SituationPanel).getIsNew()
                       Catch
                       End Try

                       ' Leaving the editor for an existing situation goes through
                       ' situationEdited. Otherwise the situations are sorted, setPointer returns
                       ' the situation to make current, and a fresh open panel is shown.
                       If (toolbarLeft.Buttons.Item(2).Pushed Or toolbarLeft.Buttons.Item(3).Pushed) And Not sitisnew Then
                           'situation is edited
                           situationEdited(False)
                       Else
                           'new file
                           SituationsAndInfoManager.getInstance().getInfo().sort()
                           Dim sit As Situation = SituationsAndInfoManager.getInstance().getInfo().setPointer()

                           SituationManager.getInstance.setSituation(sit)

                           currentPanel = New OpenPanel(Me, Panel1.Size)
                           Panel1.Controls.Clear()
                           Panel1.Controls.Add(currentPanel)
                           Panel1.Show()
                           Panel1.BringToFront()
                           setToolbarButtons(1)
                       End If

                   End If
			Case 2 ' physical

				' Physical: from the film tab it pauses and creates a new physical situation; from
				' the open tab it edits the current situation only if that situation is physical.
				' The psychosocial case below mirrors this.
				If (toolbarLeft.Buttons.Item(0).Pushed = True) Then
					If (fromcamera = True) Then
						videoCap.VCRSetMode(3)
					Else
						mediapause()
					End If
					newSit(True)
				ElseIf toolbarLeft.Buttons.Item(1).Pushed And SituationsAndInfoManager.getInstance.getInfo.hasSituation Then
					If SituationManager.getInstance().getSituation().isPhysical() Then
						editSituation()
					End If
				End If
			Case 3 ' psycosocial
				If (toolbarLeft.Buttons.Item(0).Pushed = True) Then
					If (fromcamera = True) Then
						videoCap.VCRSetMode(3)
					Else
						mediapause()
					End If
					newSit(False)
				ElseIf (toolbarLeft.Buttons.Item(1).Pushed = True) And (SituationsAndInfoManager.getInstance.getInfo.hasSituation) Then
					If Not SituationManager.getInstance().getSituation().isPhysical() Then
						editSituation()
					End If
				End If
		End Select
	End Sub

	Private Sub menuPreviewSituation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuPreviewSituation.Click
		CType(PrintManager.getInstance.getPrinterController, PrinterController).printSituation(False)
	End Sub

	''' <summary>
	''' Hides the panel and shows the video at the panel's size; setToolbarButtons(0) then enables
	''' the transport buttons and shows the clock label.
	''' </summary>
	Public Sub backToFilm()
		Panel1.Hide()
		videoCap.Size = Panel1.Size
		videoCap.Show()
		setToolbarButtons(0)
	End Sub

	Private Sub menuEditSituation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuEditSituation.Click
		editSituation()
	End Sub

	Private Sub menuDeleteSituation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuDeleteSituation.Click
		delete()
	End Sub

	Private Sub menuObroliaWeb_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuObroliaWeb.Click
		System.Diagnostics.Process.Start("xdg-open", GlobalData.aliWeb)
	End Sub

	''' <summary>
	''' Shows the camera timecode or the media position, depending on the active source.
	''' </summary>
	Private Sub timeLabelTimer_Tick(ByVal Sender As Object, ByVal e As EventArgs) Handles timeLabelTimer.Tick
		If fromcamera Then
			timeLabel.Text = videoGetTime()
		Else
			timeLabel.Text = mediaGetTime()
		End If
	End Sub

	''' <summary>
	''' Starts and at once stops a capture, then stores on the current situation the film sequence
	''' that the disc controller reports.
	''' </summary>
	Private Sub record()
		videoCap.StartCapture()
		videoCap.StopCapture()
		SituationManager.getInstance().getSituation().setFilmSeq(DiscManager.getInstance().getDiscController().getFilmSeq())
	End Sub

	''' <summary>
	''' Camera: sends mode code 15 and records when recordTimer1 fires, the tick first sending code
	''' 3, as the pause button does. Media: moves the player 1200 ms back and records at once.
	''' </summary>
	Private Sub createSeq()
		'if camera
		If fromcamera Then
			recordTimer1.Start()
			videoCap.VCRSetMode(15)
		Else
			Dim pos As Long = videoCap.PlayerGetPos()
			pos = pos - 1200
			videoCap.PlayerSetPos(pos)
			record()
		End If
	End Sub

	Private Sub recordTimer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles recordTimer1.Tick
		' The timer stops itself first, so the recording runs once per createSeq call.
		recordTimer1.Stop()
		videoCap.VCRSetMode(3)
		record()
	End Sub

	Private Sub menuSaveFilmSeq_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuSaveFilmSeq.Click
		menuSaveFilmSeq.Checked = Not (menuSaveFilmSeq.Checked)
	End Sub

	Private Sub recordTimer2_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles recordTimer2.Tick
		videoCap.StopCapture()
	End Sub

	Private Sub menuDeleteFilmSeq_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuDeleteFilmSeq.Click
		Dim result As DialogResult = System.Windows.Forms.MessageBox.Show(Text_.areYouSure & "?", Text_.deleteFilmSequence, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
		If (result = DialogResult.Yes) Then
			' This OpenPanel cast has no Try, so the open panel is expected to be the one shown.
			CType(currentPanel, OpenPanel).deleteSequence()
		End If
	End Sub

	Private Sub menuDanish_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuDanish.Click
		Text_.Danish()
		changeLanguage(GlobalData.danishFile)
	End Sub



	''' <summary>
	''' Replaces the panel with an ExpertPanel and leaves the pushed tab unchanged, so code
	''' elsewhere that casts by tab meets an ExpertPanel there.
	''' </summary>
	Public Sub setQecMode()
		currentPanel = New ExpertPanel(Me, True, False, True)
           Panel1.Controls.Clear()
           Panel1.Controls.Add(currentPanel)
	End Sub 'setQecMode

	Public Sub setAfsMode(ByVal fromPhysForm As Boolean, ByVal hasbody As Boolean)
           ' As setQecMode, but for AFS; fromPhysForm and hasbody are passed through to the panel.
           currentPanel = New ExpertPanel(Me, False, fromPhysForm, hasbody)
           Panel1.Controls.Clear()
           Panel1.Controls.Add(currentPanel)
	End Sub 'setAfsMode

	''' <summary>
	''' The left and right arrow keys step like toolbarDown 4 and
	''' 5; up and down do nothing.
	''' </summary>
	Private Sub keyPressed(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
		If e.KeyValue = Keys.Up Then
		ElseIf e.KeyValue = Keys.Down Then
		ElseIf e.KeyValue = Keys.Left Then
			If (fromcamera = True) Then
				videoCap.VCRSetMode(11)
			Else
				mediasteprewind()
			End If

		ElseIf e.KeyValue = Keys.Right Then
			If (fromcamera = True) Then
				videoCap.VCRSetMode(10)
			Else
				mediastepforward()
			End If

		End If
	End Sub

	''' <summary>
	''' Proposes "image" with the .jpg filter and lets the disc controller write the current image
	''' to the chosen path; cancelling does nothing.
	''' </summary>
	Public Sub saveCurrentImage()
		Dim saveFileDialog As New SaveFileDialog
		saveFileDialog.Title = "Save image"
		saveFileDialog.Filter = ".jpg files (*.jpg)|*.jpg"
		saveFileDialog.FileName = "image"
		saveFileDialog.RestoreDirectory = True
		If saveFileDialog.ShowDialog = DialogResult.OK Then
			DiscManager.getInstance().getDiscController().saveCurrentImage(saveFileDialog.FileName)
		Else
		End If
	End Sub
End Class
