Public Class Seq
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' The relative path is resolved against the working directory.
    ''' </summary>
    Private Sub Seq_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'open a file 
        VideoCap.PlayerOpen("temp.avi")

        'start playing file
        VideoCap.PlayerStart()
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Ticks every 2500 ms, per the Interval set in the designer. The form is only hidden, not
    ''' closed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        VideoCap.PlayerClose()
        Me.Hide()
    End Sub
End Class
