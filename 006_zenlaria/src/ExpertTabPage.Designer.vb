Partial Class ExpertTabPage
    Inherits System.Windows.Forms.TabPage

    Friend WithEvents pictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Private components As System.ComponentModel.IContainer

End Class
