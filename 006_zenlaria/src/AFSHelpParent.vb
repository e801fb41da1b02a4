Option Strict Off
Option Explicit On

''' <summary>
''' Plain form with no controls; InitializeComponent only sets its caption.
''' </summary>
Public Class AFSHelpParent
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		'Add any initialization after the InitializeComponent() call
	End Sub
End Class
