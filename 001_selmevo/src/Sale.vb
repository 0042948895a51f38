''' <summary>
''' Lists sale orders from the database in ListView1 and shows the focused order's header fields in
''' the detail panel. While the form is loaded or active, it hands its menu items, Timer1 and
''' ListView1 to MainFrm and sets the shared toolbar buttons and their Tools1 and Tools2 links;
''' closing the form clears them and disables the buttons. Reloads go through Timer1: delete and
''' refresh switch it on, and its tick runs FillData once. Add and edit replace SaleTargetForm with
''' a new SaleEdit, and edit fills that form with the order header and its material lines. Delete
''' and approve read the order's status from the database first and refuse an order whose status is
''' 已审.
''' </summary>
Public Class Sale

#Region "显示销售表"
    '**********************************************
    '*函数名：Sub FillData()                      *
    '*功能：向列表显示销售记录信息                *
    '*创建时间：2006-11                           *
    '**********************************************

    Public Sub FillData()
        '建立命令串1，以填充销售记录
        Dim ComStr1 As String = "select 单号,会员卡号,客户名称,业务员 ,总额,已收,日期,状态,说明 from 销售记录"
        ' If Fill fails, the list is not cleared and keeps its earlier rows; a failure inside the
        ' loop keeps the rows already added. Either way one message box is shown.
        Try
            Dim adapter As New OleDb.OleDbDataAdapter(ComStr1, Access.Connection.Connect)  '连接 
            Dim dataset As New DataSet
            adapter.Fill(dataset)    '填充数据
            ListView1.Items.Clear()
            Dim i, j As Integer
            For i = 0 To dataset.Tables(0).Rows.Count - 1
                ' The order number becomes the item text. Click, edit, delete and approve all read
                ' it back through FocusedItem.Text to build their Where clauses.
                Dim ListItem As New ListViewItem(Trim(dataset.Tables(0).Rows(i)(0)), i)   'i作为图标
                ' j starts at 1 because column 0 is already the item text, so subitems line up
                ' with the remaining eight selected fields.
                For j = 1 To dataset.Tables(0).Columns.Count - 1
                    ' Column order follows the select list and must match the nine ListView
                    ' headers. Numbers pass through CDbl, so 120.50 shows as 120.5; the card
                    ' number (column 1) is kept as text, so 007 stays 007. DBNull becomes an
                    ' empty string, which IsNumeric rejects, so it is added as text.
                    If j <> 1 And IsNumeric(Trim(dataset.Tables(0).Rows(i)(j) & "")) Then
                        ListItem.SubItems.Add(CDbl(dataset.Tables(0).Rows(i)(j) & ""))   '取相应字段的值
                    Else
                        ListItem.SubItems.Add(Trim(dataset.Tables(0).Rows(i)(j) & ""))   '取相应字段的值
                    End If
                Next
                '程序每次执行，增加一个条目
                ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListItem})
            Next
        Catch err As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Timer1 starts enabled and turns itself off before each fill, so it works as a one-shot reload.
    ''' Refresh, delete and approve set Enabled again to reload the list.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False   '停止计时器
        FillData()
    End Sub

    ''' <summary>
    ''' Built when the form instance is created, on the same connection the data adapters use.
    ''' GetRecords, GetUniqueValue, DeleteRecords and UpdateRecords all go through it.
    ''' </summary>
    Private OperatData As New Almenex.Operation(Access.Connection.Connect)

    ''' <summary>
    ''' Repeats the hookup done in Load, so MainFrm's shared menu, timer and list references point
    ''' back at this form each time it becomes active. Delete and edit start disabled here because
    ''' the selection is not checked; MouseUp turns them on again.
    ''' </summary>
    Private Sub Sale_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        '获得子窗体的每一项
        MainFrm.ToolMenuAdd = 添加AToolStripMenuItem
        MainFrm.ToolMenuEdit = 修改EToolStripMenuItem
        MainFrm.ToolMenuDel = 删除DToolStripMenuItem
        MainFrm.ToolMenuDetailed = 详细XToolStripMenuItem
        MainFrm.ToolMenuPrint = 打印PToolStripMenuItem
        MainFrm.ToolMenuFind = 查找FToolStripMenuItem
        MainFrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        MainFrm.ToolMenuTimer = Timer1
        MainFrm.ToolMenuListView = ListView1
        '*************************************************
        MainFrm.ToolAdd.Enabled = True
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.ToolFind.Enabled = True
        MainFrm.ToolPrint.Enabled = True
        ' Link slots mirror the button states: on Tools1, 1 is add, 2 is edit, 3 is delete and 4
        ' is find; on Tools2, 4 is print.
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    ''' <summary>
    ''' Clears every reference taken in Load and Activated, so MainFrm holds none of this closed
    ''' form's controls, and turns the shared buttons and links off.
    ''' </summary>
    Private Sub Sale_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        '注销子窗体的每一项控件
        MainFrm.ToolMenuAdd = Nothing
        MainFrm.ToolMenuEdit = Nothing
        MainFrm.ToolMenuDel = Nothing
        MainFrm.ToolMenuDetailed = Nothing
        MainFrm.ToolMenuPrint = Nothing
        MainFrm.ToolMenuFind = Nothing
        MainFrm.ToolMenuReFresh = Nothing
        MainFrm.ToolMenuTimer = Nothing
        MainFrm.ToolMenuListView = Nothing
        '*************************************************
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

    ''' <summary>
    ''' Stretches the last column over the width the other columns leave, less 20 pixels. For
    ''' example, a list 800 wide with the other columns summing to 600 gives the last column 180. At
    ''' least one column is required.
    ''' </summary>
    Private Sub Sale_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim i As Integer = 0
        Dim intSum As Integer = 0
        For i = 0 To ListView1.Columns.Count - 2  '除最后1列
            intSum = intSum + ListView1.Columns(i).Width
        Next
        ListView1.Columns(ListView1.Columns.Count - 1).Width = ListView1.Width - intSum - 20
    End Sub

    ''' <summary>
    ''' Does the same hookup as Activated when the form first loads, before any activation.
    ''' </summary>
    Private Sub Sale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '获得子窗体的每一项
        MainFrm.ToolMenuAdd = 添加AToolStripMenuItem
        MainFrm.ToolMenuEdit = 修改EToolStripMenuItem
        MainFrm.ToolMenuDel = 删除DToolStripMenuItem
        MainFrm.ToolMenuDetailed = 详细XToolStripMenuItem
        MainFrm.ToolMenuPrint = 打印PToolStripMenuItem
        MainFrm.ToolMenuFind = 查找FToolStripMenuItem
        MainFrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        MainFrm.ToolMenuTimer = Timer1
        MainFrm.ToolMenuListView = ListView1
        '*************************************************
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

    ''' <summary>
    ''' Reloads the detail panel from the database by order number, with single quotes doubled. If
    ''' no row matches, or no row is focused, the panel keeps the old values.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click

        If ListView1.FocusedItem Is Nothing Then Exit Sub
        Dim ComStr As String

        ' The order number comes from the focused item's text, which FillData set to column 0 of
        ' the row.
        ComStr = "select 单号,会员卡号,客户名称,业务员 ,总额,已收,日期,说明 from 销售记录 Where 单号='" + Replace(Trim(ListView1.FocusedItem.Text + ""), "'", "''") + "'"
        Dim Reader As OleDb.OleDbDataReader = OperatData.GetRecords(ComStr)
        If Reader.Read Then
            OrderID.Text = Reader("单号") & ""
            CmbGuestID.Text = Reader("会员卡号") & ""
            GuestName.Text = Reader("客户名称") & ""
            CmbDutyMan.Text = Reader("业务员") & ""
            AllCount.Text = Reader("总额") & ""
            AlreadyGet.Text = Reader("已收") & ""
            ' The value is turned into a string with &, so a stored date appears in the current
            ' culture's format.
            DTHappen.Text = Reader("日期") & ""
            Explain.Text = Reader("说明") & ""
        End If
        Reader.Close()

    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Context item indexes 1, 2, 4 and 8 are positions in ContextMenuStrip1, so reordering or
        ' inserting entries changes which items get toggled.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' SelectedItems.Count is used as a Boolean, so any nonzero count counts as True.
            If ListView1.SelectedItems.Count Then
                ContextMenuStrip1.Items(1).Enabled = True
                ContextMenuStrip1.Items(2).Enabled = True
                ContextMenuStrip1.Items(4).Enabled = True
                ContextMenuStrip1.Items(8).Enabled = True

            Else
                ContextMenuStrip1.Items(1).Enabled = False
                ContextMenuStrip1.Items(2).Enabled = False
                ContextMenuStrip1.Items(4).Enabled = False
                ContextMenuStrip1.Items(8).Enabled = False
            End If
        End If
        ' The toolbar state is refreshed on every mouse button, not only on right clicks.
        If ListView1.SelectedItems.Count Then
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

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        ' The previous SaleTargetForm is disposed before a new SaleEdit is made, so only one edit
        ' window is held through this variable. SaleTargetForm must already refer to a form.
        SaleTargetForm.Dispose()
        SaleTargetForm = New SaleEdit
        SaleTargetForm.Show()
    End Sub

    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        ' The find window opens modally, and this handler returns only after it closes.
        Dim TargetFind As New SaleFind
        TargetFind.ShowDialog()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        ' A double-click with a selection runs context item 1, the same action as picking it from
        ' the right-click menu; with no selection it does nothing.
        If ListView1.SelectedItems.Count Then
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click

        ' Eight widths match the eight titles in the header string, which name the first eight
        ' list columns; 说明 has no title.
        MainFrm.PrinterFieldsSize("80,85,105,80,80,65,65,60", 8)
        MainFrm.Printer("零售记录", "单号            会员卡号      客户名称         业务员        总额           已收          日期        状态 ", ListView1)
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' The reload leaves no row picked, so edit and delete and their side links go off.
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Requires a focused list item, since FocusedItem.Text is read below without a check.
    ''' </summary>
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        SaleTargetForm.Dispose()
        SaleTargetForm = New SaleEdit
        SaleTargetForm.Show()

        Dim ComStr As String
        ComStr = "select 单号,会员卡号,客户名称,业务员 ,总额,已收,日期,说明 from 销售记录 Where 单号='" + Replace(Trim(ListView1.FocusedItem.Text + ""), "'", "''") + "'"
        Dim Reader As OleDb.OleDbDataReader = OperatData.GetRecords(ComStr)
        If Reader.Read Then
            SaleTargetForm.OrderID.Text = Reader("单号") & ""
            ' The card number is added to the combo's items before Text is set, so the value is
            ' present in the list even when the combo only accepts listed entries.
            SaleTargetForm.CmbGuestID.Items.Add(Reader("会员卡号") & "")
            SaleTargetForm.CmbGuestID.Text = Reader("会员卡号") & ""
            SaleTargetForm.GuestName.Text = Reader("客户名称") & ""
            SaleTargetForm.CmbDutyMan.Text = Reader("业务员") & ""
            SaleTargetForm.AllCount.Text = Reader("总额") & ""
            SaleTargetForm.AlreadyGet.Text = Reader("已收") & ""
            SaleTargetForm.DTHappen.Text = Reader("日期") & ""
            SaleTargetForm.Explain.Text = Reader("说明") & ""
            ' IsAddRecord False, together with KeyString, marks the SaleEdit form as editing this
            ' existing order, keyed by the number exactly as read.
            SaleTargetForm.IsAddRecord = False
            SaleTargetForm.KeyString = Reader("单号") & ""
        End If
        Reader.Close()

        ' Loads the order's material lines into the edit form, in its column order, by the number
        ' read above (KeyString); an order gone since the list was filled leaves it empty.
        Dim ComStr1 As String = "select 材料编号,材料名称,数量,单价,金额 from 销售记录材料 Where 单号='" & Replace(SaleTargetForm.KeyString, "'", "''") & "'" '选择视图将要填充信息的各字段
        Try
            Dim adapter As New OleDb.OleDbDataAdapter(ComStr1, Access.Connection.Connect)  '连接 
            Dim dataset As New DataSet
            adapter.Fill(dataset)    '填充数据
            SaleTargetForm.ListView1.Items.Clear()
            Dim i, j As Integer
            For i = 0 To dataset.Tables(0).Rows.Count - 1
                Dim ListItem As New ListViewItem(Trim(dataset.Tables(0).Rows(i)(0)), i)   'i作为图标
                For j = 1 To dataset.Tables(0).Columns.Count - 1
                    ' Unlike FillData, every column here is tested, so a numeric material code
                    ' loses leading zeros: 007 shows as 7, and 12.50 shows as 12.5.
                    If IsNumeric(Trim(dataset.Tables(0).Rows(i)(j) & "")) Then
                        ListItem.SubItems.Add(CDbl(dataset.Tables(0).Rows(i)(j) & ""))   '取相应字段的值
                    Else
                        ListItem.SubItems.Add(Trim(dataset.Tables(0).Rows(i)(j) & ""))   '取相应字段的值
                    End If
                Next
                '程序每次执行，增加一个条目
                SaleTargetForm.ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListItem})
            Next

        Catch err As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try


    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        ' The status is read from the database, not from the list, so an order approved since the
        ' last fill is still refused. Trim lets padded status text match.
        If Trim(OperatData.GetUniqueValue("Select 状态 From 销售记录 Where 单号='" & Replace(ListView1.FocusedItem.Text, "'", "''") & "'")) = "已审" Then
            MsgBox("该记录已审核，无法删除！", MsgBoxStyle.Information, "提示")
        Else
            If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
                ' CurrentKey already has its single quotes doubled, so both deletes below insert
                ' it as-is.
                Dim CurrentKey As String = Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''")
                ' The material lines go first, and their count is not checked, so an order with no
                ' lines still deletes. Only the header delete's count decides success.
                OperatData.DeleteRecords("delete * from  销售记录材料 where 单号='" & CurrentKey & "'")
                If OperatData.DeleteRecords("delete * from 销售记录 where 单号='" & CurrentKey & "'") > 0 Then
                    MainFrm.ToolDel.Enabled = False
                    MainFrm.ToolEdit.Enabled = False
                    MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
                    MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
                    Timer1.Enabled = True
                Else
                    MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
                End If
            End If
        End If
    End Sub

    Private Sub 审核CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 审核CToolStripMenuItem.Click
        ' Uses the same database status check as delete, so approving twice only shows a message.
        If Trim(OperatData.GetUniqueValue("Select 状态 From 销售记录 Where 单号='" & Replace(ListView1.FocusedItem.Text, "'", "''") & "'")) = "已审" Then
            MsgBox("该记录已审核！", MsgBoxStyle.Information, "提示")
        Else
            If MsgBox("审核后的信息将无法修改，您是否审核该记录并确认无误！", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                ' Reloads through MainFrm.ToolMenuReFresh, which points at this form's refresh
                ' item while this form is hooked up. Nothing happens when no row is updated.
                If OperatData.UpdateRecords("Update 销售记录 Set 状态='已审' Where 单号='" & Replace(ListView1.FocusedItem.Text, "'", "''") & "'") > 0 Then
                    MainFrm.ToolMenuReFresh.PerformClick()
                    MsgBox("审核信息成功！", MsgBoxStyle.Information, "提示")
                    MainFrm.ToolDel.Enabled = False
                    MainFrm.ToolEdit.Enabled = False
                End If
            End If
        End If
    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ' Moving the focus with the arrow keys reloads the detail panel the same way a click does.
        ' The key arguments are passed on as plain EventArgs, which Click does not read.
        ListView1_Click(sender, e)
    End Sub

End Class
