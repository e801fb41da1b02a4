''' <summary>
''' The demo notice the main window shows at start, owned by it and closed with OK.
''' </summary>
Public Class DemoPopUp
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button

    ''' <summary>
    ''' The whole window is built in code here: a fixed-size dialog centred on screen, with the
    ''' label above the button.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Size = New System.Drawing.Size(304, 64)
        ' Two line breaks after the program name give a title line, a blank line, then the
        ' sentence; the 64-pixel label height fits these three lines.
        Me.Label1.Text = GlobalData.nameOfProgram & " demo" & ControlChars.NewLine & ControlChars.NewLine & _
            "This demo opens the demo analysis and the demo film."
        ' Left edge 136 plus half the 60-pixel width is 166, close to the middle (168) of the
        ' 336-pixel client area.
        Me.Button1.Location = New System.Drawing.Point(136, 88)
        Me.Button1.Size = New System.Drawing.Size(60, 25)
        Me.Button1.Text = Text_.ok
        Me.ClientSize = New System.Drawing.Size(336, 128)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = GlobalData.nameOfProgram & " demo"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' No DialogResult is set, so a caller using ShowDialog gets Cancel.
        Me.Close()
    End Sub
End Class
