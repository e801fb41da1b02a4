' Abstract tab page base: subclasses call addPictureBox and addLinkLabel to place the shared
' picture and link controls and override setText; clicking the link opens an external page through
' xdg-open.
Partial Public MustInherit Class ExpertTabPage
    Inherits System.Windows.Forms.TabPage


    Public Overridable Sub setText()

    End Sub

    Protected Sub addPictureBox()

        Controls.Add(pictureBox)
    End Sub

    Protected Sub addLinkLabel()

        Controls.Add(LinkLabel1)
    End Sub


    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        System.Diagnostics.Process.Start("xdg-open", "http://www.av.se/lagochratt/afs/afs1998_01.aspx")
    End Sub

End Class
