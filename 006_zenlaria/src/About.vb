' Shows the about window with the program name, localized captions and a metafile logo; clicking
' the button disposes the form.
Option Explicit
Imports System.Drawing.Imaging

Public Class About


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Captions are set only after InitializeComponent has created Button1 and Label1.
        setText()

        Dim Metafile1 As New Metafile(GlobalData.vidarlogo2)
        PictureBox1.Image = Metafile1


    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.dispose()

    End Sub

    Private Sub setText()
        Me.Text = Text_.about
        Button1.Text = Text_.ok
        Label1.Text = GlobalData.nameOfProgram
    End Sub
End Class
