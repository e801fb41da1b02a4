Partial Class ExpertTabPage
    Inherits System.Windows.Forms.TabPage

    Friend WithEvents pictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The page picture is a blank placeholder at the top right; the pages that add it open their
    ''' help window when it is clicked. The link names the regulation the AFS pages follow.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Protected Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pictureBox = New System.Windows.Forms.PictureBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        '
        'pictureBox
        '
        Me.pictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pictureBox.Image = New System.Drawing.Bitmap(20, 20)
        Me.pictureBox.Location = New System.Drawing.Point(468, 3)
        Me.pictureBox.Name = "pictureBox"
        Me.pictureBox.Size = New System.Drawing.Size(20, 20)
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(5, 5)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(150, 16)
        Me.LinkLabel1.Text = "AFS 1998:1"
    End Sub

End Class
