''' <summary>
''' Turns a panel of picture boxes and link labels into shortcuts for MainFrm's menu. Each handler
''' calls PerformClick on one menu item, so the real work stays in that item's Click handler on
''' MainFrm and nothing is duplicated here. Controls come in pairs: a picture box and the link label
''' numbered one lower fire the same item. MainFrm is reached through its default form instance, so
''' the items clicked belong to that instance.
''' </summary>
Public Class BackPicture

    ''' <summary>
    ''' PerformClick raises the item's Click only while the item is enabled, so disabling a menu
    ''' item on MainFrm also silences its shortcut here.
    ''' </summary>
    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        MainFrm.ToolStripMenuItem10.PerformClick()
    End Sub

    ''' <summary>
    ''' Shares its target with PictureBox9; change both handlers together or the icon and its label
    ''' will open different things.
    ''' </summary>
    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        MainFrm.ToolStripMenuItem10.PerformClick()
    End Sub

    ''' <summary>
    ''' Refers to the menu item by its designer field name, so renaming that item on MainFrm breaks
    ''' this line and its LinkLabel4 twin at compile time.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        MainFrm.配件档案ToolStripMenuItem.PerformClick()
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        MainFrm.配件档案ToolStripMenuItem.PerformClick()
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        MainFrm.ToolStripMenuItem9.PerformClick()
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        MainFrm.ToolStripMenuItem9.PerformClick()
    End Sub

    ''' <summary>
    ''' The PictureBox8 and LinkLabel7 pair forwards to the same item.
    ''' </summary>
    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        MainFrm.配件采购CToolStripMenuItem.PerformClick()
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        MainFrm.配件采购CToolStripMenuItem.PerformClick()
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        MainFrm.ToolStripMenuItem3.PerformClick()
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        MainFrm.ToolStripMenuItem3.PerformClick()
    End Sub

    ''' <summary>
    ''' PictureBox2 pairs with LinkLabel1, following the same offset-by-one numbering.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        MainFrm.ToolStripMenuItem11.PerformClick()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        MainFrm.ToolStripMenuItem11.PerformClick()
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        MainFrm.ToolStripMenuItem13.PerformClick()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        MainFrm.ToolStripMenuItem13.PerformClick()
    End Sub

    ''' <summary>
    ''' PictureBox4 and LinkLabel3 share this target.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        MainFrm.库存CToolStripMenuItem.PerformClick()
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        MainFrm.库存CToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' The last pair, PictureBox10 and LinkLabel9, follows the same forwarding pattern.
    ''' </summary>
    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        MainFrm.财务ToolStripMenuItem.PerformClick()
    End Sub

    Private Sub LinkLabel9_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        MainFrm.财务ToolStripMenuItem.PerformClick()
    End Sub
End Class
