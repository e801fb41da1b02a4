Option Strict Off
Option Explicit On
Public Class AFSHelp5
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		'Add any initialization after the InitializeComponent() call
	End Sub

	Private Sub Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button1.Click
		' Disposing destroys this instance, so showing the help again needs a new AFSHelp5.
		Me.Dispose()
	End Sub
	
	Private Sub AFSHelp5_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
	End Sub
End Class
