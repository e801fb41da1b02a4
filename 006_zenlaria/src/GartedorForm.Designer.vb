Partial Class GartedorForm
	Inherits System.Windows.Forms.Form

	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

		MyBase.Dispose(disposing)

	End Sub 'Dispose

	Private components As System.ComponentModel.IContainer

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
