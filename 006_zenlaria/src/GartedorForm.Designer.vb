Partial Class GartedorForm
	Inherits System.Windows.Forms.Form

	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

		MyBase.Dispose(disposing)

	End Sub 'Dispose

	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.mainMenu = New System.Windows.Forms.MainMenu
		Me.menuFile = New System.Windows.Forms.MenuItem
		Me.menuNew = New System.Windows.Forms.MenuItem
		Me.menuOpen = New System.Windows.Forms.MenuItem
		Me.menuSave = New System.Windows.Forms.MenuItem
		Me.menuSaveAs = New System.Windows.Forms.MenuItem
		Me.menuSaveImage = New System.Windows.Forms.MenuItem
		Me.menuPrint = New System.Windows.Forms.MenuItem
		Me.menuPreview = New System.Windows.Forms.MenuItem
		Me.menuWord = New System.Windows.Forms.MenuItem
		Me.menuExcel = New System.Windows.Forms.MenuItem
		Me.menuQuit = New System.Windows.Forms.MenuItem
		Me.menuEdit = New System.Windows.Forms.MenuItem
		Me.menuEditSituation = New System.Windows.Forms.MenuItem
		Me.menuDeleteSituation = New System.Windows.Forms.MenuItem
		Me.menuPrintSituation = New System.Windows.Forms.MenuItem
		Me.menuPreviewSituation = New System.Windows.Forms.MenuItem
		Me.menuDeleteFilmSeq = New System.Windows.Forms.MenuItem
		Me.MenuMovie = New System.Windows.Forms.MenuItem
		Me.menuStart = New System.Windows.Forms.MenuItem
		Me.menuOpenAvi = New System.Windows.Forms.MenuItem
		Me.MenuSettings = New System.Windows.Forms.MenuItem
		Me.menuLanguage = New System.Windows.Forms.MenuItem
		Me.menuSvenska = New System.Windows.Forms.MenuItem
		Me.menuEnglish = New System.Windows.Forms.MenuItem
		Me.MenuFrench = New System.Windows.Forms.MenuItem
		Me.menuDanish = New System.Windows.Forms.MenuItem
		Me.menuDutch = New System.Windows.Forms.MenuItem
		Me.menuKorean = New System.Windows.Forms.MenuItem
		Me.menuFinnish = New System.Windows.Forms.MenuItem
		Me.menuFollowing = New System.Windows.Forms.MenuItem
		Me.menuComments = New System.Windows.Forms.MenuItem
		Me.menuQEC = New System.Windows.Forms.MenuItem
		Me.menuAFS = New System.Windows.Forms.MenuItem
		Me.menuSaveFilmSeq = New System.Windows.Forms.MenuItem
		Me.menuHelp = New System.Windows.Forms.MenuItem
		Me.menuManual = New System.Windows.Forms.MenuItem
		Me.menuAbout = New System.Windows.Forms.MenuItem
		Me.menuObroliaWeb = New System.Windows.Forms.MenuItem
		Me.toolbarLeft = New System.Windows.Forms.ToolBar
		Me.toolbarUp = New System.Windows.Forms.ToolBar
		Me.toolbarDown = New System.Windows.Forms.ToolBar
		Me.imageListUp = New System.Windows.Forms.ImageList(Me.components)
		Me.imageListDown = New System.Windows.Forms.ImageList(Me.components)
		Me.playTimer = New System.Windows.Forms.Timer(Me.components)
		Me.timeLabelTimer = New System.Windows.Forms.Timer(Me.components)
		Me.recordTimer1 = New System.Windows.Forms.Timer(Me.components)
		Me.recordTimer2 = New System.Windows.Forms.Timer(Me.components)
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.timeLabel = New System.Windows.Forms.Label
		Me.VideoCap = New AxVIDEOCAPXLib.AxVideoCapX
		Me.SuspendLayout()
		'
		'mainMenu
		'
		Me.mainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuFile, Me.menuEdit, Me.MenuMovie, Me.MenuSettings, Me.menuHelp})
		Me.menuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuNew, Me.menuOpen, Me.menuSave, Me.menuSaveAs, Me.menuSaveImage, Me.menuPrint, Me.menuPreview, Me.menuWord, Me.menuExcel, Me.menuQuit})
		Me.menuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuEditSituation, Me.menuDeleteSituation, Me.menuPrintSituation, Me.menuPreviewSituation, Me.menuDeleteFilmSeq})
		Me.MenuMovie.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuStart, Me.menuOpenAvi})
		Me.MenuSettings.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuLanguage, Me.menuFollowing, Me.menuComments, Me.menuQEC, Me.menuAFS, Me.menuSaveFilmSeq})
		Me.menuLanguage.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuSvenska, Me.menuEnglish, Me.MenuFrench, Me.menuDanish, Me.menuDutch, Me.menuKorean, Me.menuFinnish})
		Me.menuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuManual, Me.menuAbout, Me.menuObroliaWeb})
		Me.menuDanish.Text = "Danish"
		Me.menuDutch.Text = "Dutch"
		Me.menuKorean.Text = "Korean"
		Me.menuFinnish.Text = "Finnish"
		Me.menuFollowing.Checked = True
		Me.menuQEC.Text = "QEC"
		Me.menuAFS.Text = "AFS"
		'
		'imageListUp, imageListDown: blank placeholder images, one a button
		'
		Me.imageListUp.ImageSize = New System.Drawing.Size(16, 16)
		Me.imageListDown.ImageSize = New System.Drawing.Size(16, 16)
		For i As Integer = 0 To 16
			Me.imageListUp.Images.Add(New System.Drawing.Bitmap(16, 16))
			Me.imageListDown.Images.Add(New System.Drawing.Bitmap(16, 16))
		Next
		'
		'toolbarLeft
		'
		Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
		Me.toolbarLeft.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4})
		Me.toolbarLeft.Dock = System.Windows.Forms.DockStyle.Left
		Me.toolbarLeft.ButtonSize = New System.Drawing.Size(120, 100)
		Me.toolbarLeft.Name = "toolbarLeft"
		Me.toolbarLeft.Size = New System.Drawing.Size(120, 600)
		'
		'toolbarUp
		'
		Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton14 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton15 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton16 = New System.Windows.Forms.ToolBarButton
		Me.toolbarUp.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton5, Me.ToolBarButton6, Me.ToolBarButton7, Me.ToolBarButton8, Me.ToolBarButton9, Me.ToolBarButton10, Me.ToolBarButton11, Me.ToolBarButton12, Me.ToolBarButton13, Me.ToolBarButton14, Me.ToolBarButton15, Me.ToolBarButton16})
		Me.toolbarUp.ImageList = Me.imageListUp
		For i As Integer = 0 To 11
			Me.toolbarUp.Buttons.Item(i).ImageIndex = i
		Next
		Me.toolbarUp.ShowToolTips = True
		Me.toolbarUp.Name = "toolbarUp"
		'
		'toolbarDown: 6 to 9 and 12 to 15 are separators
		'
		Me.ToolBarButton17 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton18 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton19 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton20 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton21 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton22 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton23 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton24 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton25 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton27 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton28 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton29 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton30 = New System.Windows.Forms.ToolBarButton
		Me.ToolBarButton31 = New System.Windows.Forms.ToolBarButton
		Me.toolbarDown.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton17, Me.ToolBarButton18, Me.ToolBarButton19, Me.ToolBarButton20, Me.ToolBarButton21, Me.ToolBarButton22, Me.ToolBarButton23, Me.ToolBarButton24, Me.ToolBarButton25, New System.Windows.Forms.ToolBarButton, Me.ToolBarButton27, Me.ToolBarButton28, Me.ToolBarButton29, Me.ToolBarButton30, Me.ToolBarButton31, New System.Windows.Forms.ToolBarButton, New System.Windows.Forms.ToolBarButton})
		Me.toolbarDown.ImageList = Me.imageListDown
		For i As Integer = 0 To 16
			If (i >= 6 And i <= 9) Or (i >= 12 And i <= 15) Then
				Me.toolbarDown.Buttons.Item(i).Style = System.Windows.Forms.ToolBarButtonStyle.Separator
			Else
				Me.toolbarDown.Buttons.Item(i).ImageIndex = i
			End If
		Next
		Me.toolbarDown.Buttons.Item(16).Visible = False
		Me.toolbarDown.Dock = System.Windows.Forms.DockStyle.None
		Me.toolbarDown.ShowToolTips = True
		Me.toolbarDown.Location = New System.Drawing.Point(120, 700)
		Me.toolbarDown.Size = New System.Drawing.Size(868, 44)
		Me.toolbarDown.Name = "toolbarDown"
		'
		'timers
		'
		Me.playTimer.Interval = 500
		Me.timeLabelTimer.Interval = 200
		Me.recordTimer1.Interval = 2000
		Me.recordTimer2.Interval = 2000
		'
		'Panel1
		'
		Me.Panel1.Location = New System.Drawing.Point(124, 30)
		Me.Panel1.Size = New System.Drawing.Size(840, 612)
		Me.Panel1.Name = "Panel1"
		'
		'VideoCap
		'
		Me.VideoCap.Location = New System.Drawing.Point(124, 30)
		Me.VideoCap.Size = New System.Drawing.Size(840, 612)
		Me.VideoCap.Name = "VideoCap"
		'
		'PictureBox1, timeLabel
		'
		Me.PictureBox1.Size = New System.Drawing.Size(104, 48)
		Me.PictureBox1.Name = "PictureBox1"
		Me.timeLabel.Size = New System.Drawing.Size(80, 20)
		Me.timeLabel.Text = "00:00:00"
		Me.timeLabel.Name = "timeLabel"
		'
		'GartedorForm
		'
		Me.ClientSize = New System.Drawing.Size(1000, 780)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.VideoCap, Me.Panel1, Me.timeLabel, Me.PictureBox1, Me.toolbarDown, Me.toolbarLeft, Me.toolbarUp})
		Me.KeyPreview = True
		Me.Menu = Me.mainMenu
		Me.Name = "GartedorForm"
		Me.ResumeLayout(False)
	End Sub

	Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
	Friend WithEvents ToolBarButton31 As System.Windows.Forms.ToolBarButton
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents VideoCap As AxVIDEOCAPXLib.AxVideoCapX
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents ToolBarButton30 As System.Windows.Forms.ToolBarButton
	Friend WithEvents toolbarLeft As System.Windows.Forms.ToolBar
	Friend WithEvents menuDeleteFilmSeq As System.Windows.Forms.MenuItem
	Friend WithEvents menuEnglish As System.Windows.Forms.MenuItem
	Friend WithEvents menuDanish As System.Windows.Forms.MenuItem
	Friend WithEvents MenuFrench As System.Windows.Forms.MenuItem
	Friend WithEvents menuSvenska As System.Windows.Forms.MenuItem
	Friend WithEvents recordTimer2 As System.Windows.Forms.Timer
	Friend WithEvents menuAFS As System.Windows.Forms.MenuItem
	Friend WithEvents menuQEC As System.Windows.Forms.MenuItem
	Friend WithEvents timeLabel As System.Windows.Forms.Label
	Friend WithEvents menuOpen As System.Windows.Forms.MenuItem
	Friend WithEvents menuHelp As System.Windows.Forms.MenuItem
	Friend WithEvents menuSaveFilmSeq As System.Windows.Forms.MenuItem
	Friend WithEvents imageListDown As System.Windows.Forms.ImageList
	Friend WithEvents timeLabelTimer As System.Windows.Forms.Timer
	Friend WithEvents menuQuit As System.Windows.Forms.MenuItem
	Friend WithEvents MenuSettings As System.Windows.Forms.MenuItem
	Friend WithEvents menuLanguage As System.Windows.Forms.MenuItem
	Friend WithEvents recordTimer1 As System.Windows.Forms.Timer
	Friend WithEvents menuFollowing As System.Windows.Forms.MenuItem
	Friend WithEvents menuComments As System.Windows.Forms.MenuItem
	Friend WithEvents MenuMovie As System.Windows.Forms.MenuItem
	Friend WithEvents menuStart As System.Windows.Forms.MenuItem
	Friend WithEvents menuObroliaWeb As System.Windows.Forms.MenuItem
       Friend WithEvents menuFile As System.Windows.Forms.MenuItem
       Friend WithEvents menuExcel As System.Windows.Forms.MenuItem
       Friend WithEvents menuDutch As System.Windows.Forms.MenuItem
       Friend WithEvents menuKorean As System.Windows.Forms.MenuItem
       Friend WithEvents ToolBarButton29 As System.Windows.Forms.ToolBarButton
       Friend WithEvents menuFinnish As System.Windows.Forms.MenuItem
       Friend WithEvents menuManual As System.Windows.Forms.MenuItem
       Friend WithEvents menuOpenAvi As System.Windows.Forms.MenuItem
       Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
       Friend WithEvents menuAbout As System.Windows.Forms.MenuItem
       Friend WithEvents ToolBarButton28 As System.Windows.Forms.ToolBarButton
       Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
       Friend WithEvents toolbarDown As System.Windows.Forms.ToolBar
       Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
       Friend WithEvents menuDeleteSituation As System.Windows.Forms.MenuItem
       Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
       Friend WithEvents menuEditSituation As System.Windows.Forms.MenuItem
       Friend WithEvents ToolBarButton12 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton13 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton14 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton15 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton16 As System.Windows.Forms.ToolBarButton
       Friend WithEvents menuEdit As System.Windows.Forms.MenuItem
       Friend WithEvents ToolBarButton17 As System.Windows.Forms.ToolBarButton
       Friend WithEvents playTimer As System.Windows.Forms.Timer
       Friend WithEvents mainMenu As System.Windows.Forms.MainMenu
       Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
       Friend WithEvents menuPreviewSituation As System.Windows.Forms.MenuItem
       Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
       Friend WithEvents menuNew As System.Windows.Forms.MenuItem
       Friend WithEvents menuPrintSituation As System.Windows.Forms.MenuItem
       Friend WithEvents menuSave As System.Windows.Forms.MenuItem
       Friend WithEvents menuSaveAs As System.Windows.Forms.MenuItem
       Friend WithEvents menuSaveImage As System.Windows.Forms.MenuItem
       Friend WithEvents menuPrint As System.Windows.Forms.MenuItem
       Friend WithEvents menuPreview As System.Windows.Forms.MenuItem
       Friend WithEvents menuWord As System.Windows.Forms.MenuItem
       Friend WithEvents toolbarUp As System.Windows.Forms.ToolBar
       Friend WithEvents ToolBarButton18 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton19 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton20 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton21 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton22 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton23 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton24 As System.Windows.Forms.ToolBarButton
       Friend WithEvents ToolBarButton25 As System.Windows.Forms.ToolBarButton
       Friend WithEvents imageListUp As System.Windows.Forms.ImageList
       Friend WithEvents ToolBarButton27 As System.Windows.Forms.ToolBarButton

End Class
