''' <summary>
''' Lists member cards from the 会员信息 table in ListView1, shows the chosen card's full record in the
''' form's detail fields, and opens the MemberEdit and MemberFind dialogs for adding, editing and
''' searching. On Load and on each Activated, the form hands its menu items, Timer1 and ListView1 to
''' shared fields on MainFrm and sets the toolbar enable flags. FormClosed clears those fields and
''' turns the toolbar off again. Every reload goes through Timer1: delete and refresh enable it, and
''' its tick calls FillData. A click or key-up fills the detail panel, and a mouse-up sets whether
''' edit and delete are enabled.
''' </summary>
Public Class MemberCard
    '创建数据操作
    Dim OperatData As Almenex.Operation = New Almenex.Operation(Access.Connection.Connect)
    Public Sub FillData()
        '显示会员资料
        Dim sqlcmd As String
        ' Column order matters: column 0 becomes the item text and the rest become subitems in
        ' this order, so the ListView columns and the print header follow it.
        sqlcmd = "select 卡号,卡类型,客户名称,发卡日期,卡余额 ,折扣,状态,备注 from 会员信息"
        Try
            '置SELECT命令
            Dim da As New OleDb.OleDbDataAdapter(sqlcmd, Access.Connection.Connect)
            '创建数据集
            Dim ds As New DataSet()
            ' If Fill throws, the catch shows a message and the list keeps its previous rows,
            ' because Clear only runs after a successful fill.
            da.Fill(ds)
            ListView1.Items.Clear()
            Dim i, j As Integer
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' The trimmed card number becomes the item text, and the row index is also passed
                ' as the image index.
                Dim it As New ListViewItem(Trim(CStr(ds.Tables(0).Rows(i).Item(0))), i)
                For j = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns a DBNull into an empty string, so Trim and IsNumeric
                    ' never get a null. Numeric values go through CDbl and back to text, which
                    ' drops trailing zeros, so a stored "0.90" shows as "0.9". Non-numeric text is
                    ' only trimmed.
                    If IsNumeric(Trim(ds.Tables(0).Rows(i).Item(j) & "")) Then
                        it.SubItems.Add(CDbl(ds.Tables(0).Rows(i).Item(j) & ""))
                    Else
                        it.SubItems.Add(Trim(ds.Tables(0).Rows(i).Item(j) & ""))
                    End If

                Next
                ListView1.Items.AddRange(New ListViewItem() {it})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try

    End Sub

    ''' <summary>
    ''' Timer1 is a one-shot deferred reload. It starts enabled, so the list loads on the first tick
    ''' after the form opens. Delete and refresh re-enable it, and it switches itself off before each
    ''' fill.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        FillData()
    End Sub

    Private Sub MemberCard_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Load sets the same values. Repeating them on Activated means MainFrm holds the controls
        ' of whichever form was activated last.
        MainFrm.ToolMenuAdd = 添加AToolStripMenuItem
        MainFrm.ToolMenuEdit = 修改EToolStripMenuItem
        MainFrm.ToolMenuDel = 删除DToolStripMenuItem
        MainFrm.ToolMenuDetailed = 详细XToolStripMenuItem
        MainFrm.ToolMenuPrint = 打印PToolStripMenuItem
        MainFrm.ToolMenuFind = 查找FToolStripMenuItem
        MainFrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        MainFrm.ToolMenuTimer = Timer1
        MainFrm.ToolMenuListView = ListView1

        ' Add, find and print are on. Edit and delete start off because no row is selected yet.
        ' Tools1 Link 1 to 4 copy the add, edit, delete and find flags, and Tools2 Link 4 copies
        ' print, so each pair stays in step.
        MainFrm.ToolAdd.Enabled = True
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.ToolFind.Enabled = True
        MainFrm.ToolPrint.Enabled = True
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    Private Sub MemberCard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clearing every reference on close means MainFrm no longer holds this closed form's
        ' controls. All five buttons and their links stay off until another form sets them.
        MainFrm.ToolMenuAdd = Nothing
        MainFrm.ToolMenuEdit = Nothing
        MainFrm.ToolMenuDel = Nothing
        MainFrm.ToolMenuDetailed = Nothing
        MainFrm.ToolMenuPrint = Nothing
        MainFrm.ToolMenuFind = Nothing
        MainFrm.ToolMenuReFresh = Nothing
        MainFrm.ToolMenuTimer = Nothing
        MainFrm.ToolMenuListView = Nothing

        MainFrm.ToolAdd.Enabled = False
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.ToolFind.Enabled = False
        MainFrm.ToolPrint.Enabled = False
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    Private Sub MemberCard_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim i As Integer = 0
        Dim total As Integer = 0
        '设置ListView的列宽与宽度一致
        For i = 0 To ListView1.Columns.Count - 2
            total += ListView1.Columns(i).Width
        Next i
        ' The last column takes the remaining width minus 20 pixels. For example, a list 800 wide
        ' whose other columns total 615 gives the last column 165.
        ListView1.Columns(ListView1.Columns.Count - 1).Width = ListView1.Width - total - 20
    End Sub

    ''' <summary>
    ''' Same registration as Activated, so the toolbar is set before the first activation.
    ''' </summary>
    Private Sub MemberCard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MainFrm.ToolMenuAdd = 添加AToolStripMenuItem
        MainFrm.ToolMenuEdit = 修改EToolStripMenuItem
        MainFrm.ToolMenuDel = 删除DToolStripMenuItem
        MainFrm.ToolMenuDetailed = 详细XToolStripMenuItem
        MainFrm.ToolMenuPrint = 打印PToolStripMenuItem
        MainFrm.ToolMenuFind = 查找FToolStripMenuItem
        MainFrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        MainFrm.ToolMenuTimer = Timer1
        MainFrm.ToolMenuListView = ListView1

        MainFrm.ToolAdd.Enabled = True
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.ToolFind.Enabled = True
        MainFrm.ToolPrint.Enabled = True
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        Dim frm As New MemberEdit
        frm.ShowDialog(Me)
    End Sub

    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        '创建子窗体实例
        Dim frm As New MemberEdit
        '查找记录
        Dim sqlcmd As String
        ' Single quotes in the card number are doubled before it goes inside the literal, so a
        ' number such as A'1 becomes 'A''1'.
        sqlcmd = "select 卡号,卡类型,客户名称,发卡日期,身份证号,电话,地址,折扣,状态,卡余额,备注 from 会员信息 Where 卡号='" & Trim(ListView1.FocusedItem.Text & "").Replace("'", "''") & "'"
        Dim Reader As OleDb.OleDbDataReader = OperatData.GetRecords(sqlcmd)
        ' With no matching row the dialog still opens, with empty fields, and IsAddRecord keeps
        ' whatever value MemberEdit gives it.
        If Reader.Read Then
            frm.MemberCard.Text = Reader.Item("卡号")
            ' The stored card type is added as an entry before Text is set, so the value is among
            ' the combo's items.
            frm.CmbCardType.Items.Add(Reader.Item("卡类型") & "")
            frm.CmbCardType.Text = Reader.Item("卡类型") & ""
            frm.GuestName.Text = Reader.Item("客户名称") & ""
            frm.DTIssueCard.Text = Reader.Item("发卡日期") & ""
            frm.IDCard.Text = Reader.Item("身份证号") & ""
            frm.Phone.Text = Reader.Item("电话") & ""
            frm.Address.Text = Reader.Item("地址") & ""
            frm.Discount.Text = Reader.Item("折扣") & ""
            frm.CardStatus.Text = Reader.Item("状态") & ""
            frm.Balance.Text = Reader.Item("卡余额") & ""
            frm.Explain.Text = Reader.Item("备注") & ""
            frm.IsAddRecord = False
            ' KeyString keeps the card number as it was read, apart from the editable MemberCard
            ' text box.
            frm.KeyString = Reader.Item("卡号")
        End If
        ' Closing the reader before ShowDialog keeps it from staying open while the modal dialog
        ' runs.
        Reader.Close()
        frm.ShowDialog(Me)
    End Sub

    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        ' A click on empty space leaves no focused item. Returning here keeps the detail fields as
        ' they were.
        If ListView1.FocusedItem Is Nothing Then
            Exit Sub
        End If
        Dim sqlcmd As String
        ' Same query and quote doubling as the edit handler, but the values go into this form's
        ' own detail controls.
        sqlcmd = "select 卡号,卡类型,客户名称,发卡日期,身份证号,电话,地址,折扣,状态,卡余额,备注 from 会员信息 Where 卡号='" & Trim(ListView1.FocusedItem.Text & "").Replace("'", "''") & "'"
        Dim Reader As OleDb.OleDbDataReader = OperatData.GetRecords(sqlcmd)
        If Reader.Read Then
            MemberCardID.Text = Reader.Item("卡号")
            CmbCardType.Text = Reader.Item("卡类型") & ""
            GuestName.Text = Reader.Item("客户名称") & ""
            DTIssueCard.Text = Reader.Item("发卡日期") & ""
            IDCard.Text = Reader.Item("身份证号") & ""
            Phone.Text = Reader.Item("电话") & ""
            Address.Text = Reader.Item("地址") & ""
            Discount.Text = Reader.Item("折扣") & ""
            CardStatus.Text = Reader.Item("状态") & ""
            Balance.Text = Reader.Item("卡余额") & ""
            Explain.Text = Reader.Item("备注") & ""
        End If
        Reader.Close()

    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Context items 1, 2 and 4 follow the selection only when the right button is released,
        ' just before the context menu is used.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
                ContextMenuStrip1.Items(1).Enabled = True
                ContextMenuStrip1.Items(2).Enabled = True
                ContextMenuStrip1.Items(4).Enabled = True
            Else
                ContextMenuStrip1.Items(1).Enabled = False
                ContextMenuStrip1.Items(2).Enabled = False
                ContextMenuStrip1.Items(4).Enabled = False
            End If
        End If
        ' For any button, the toolbar's edit and delete follow the selection, and all five links
        ' are copied again.
        If ListView1.SelectedItems.Count > 0 Then
            MainFrm.ToolDel.Enabled = True
            MainFrm.ToolEdit.Enabled = True
        Else
            MainFrm.ToolDel.Enabled = False
            MainFrm.ToolEdit.Enabled = False
        End If
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        '是否删除记录
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "删除") = MsgBoxResult.Yes Then
            '删除指定记录
            Dim PKey As String = Trim(ListView1.FocusedItem.Text & "")
            ' A count above zero counts as success. Zero, for example when the card no longer
            ' exists, shows the failure message and leaves the list as it is.
            If OperatData.DeleteRecords("delete * from 会员信息 where 卡号='" & PKey.Replace("'", "''") & "'") > 0 Then
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
                MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
                MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
                ' The list is not refilled here; the next Timer1 tick does it.
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' The reload leaves no row picked, so edit and delete and their side links go off.
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        ' Enabling Timer1 puts FillData off until its next tick instead of calling it directly.
        Timer1.Enabled = True
    End Sub

    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        Dim frm As New MemberFind
        ' Opened without an owner, unlike the edit dialog.
        frm.ShowDialog()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub


    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick

        ' Double-clicking a selected row runs the handler of the context menu's second entry, the
        ' same item MouseUp enables when a row is selected.
        If ListView1.SelectedItems.Count > 0 Then
            '响应菜单的点击事件
            ContextMenuStrip1.Items(1).PerformClick()
        End If

    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        ' Seven widths in a comma-separated string with the count 7, in the same order as the
        ' seven titles in the header string below.
        MainFrm.PrinterFieldsSize("80,75,150,115,75,60,60", 7)
        MainFrm.Printer("会员档案", "卡号             卡类型      客户名称                     发卡日期           卡余额        折扣       状态", ListView1)
    End Sub

    Private Sub ListView1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SizeChanged

    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ' Key-up reuses the click handler, so moving with the arrow keys also refreshes the detail
        ' fields.
        ListView1_Click(sender, e)
    End Sub
End Class
