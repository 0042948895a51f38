''' <summary>
''' Shows hairdressing order headers from 美容记录 in ListView1. By default it lists only orders whose
''' 状态 is '未审', and it lets the user add, edit, delete, approve, find and print them. While the form
''' is loaded or active it hands its menu items, timer and list to MainFrm so the main toolbar
''' drives them, and it clears those links on close. Reloads go through Timer1: refresh and delete
''' enable it, and its tick switches itself off and calls FillData. Edit and add replace the window
''' held in Access.HairdressingOrderMessageEdit with a new HairdressingOrderEdit. Every query keyed
''' on 单号 doubles single quotes before quoting the value.
''' </summary>
Public Class HairdressingOrder
#Region "公共变量"
    ''' <summary>
    ''' Helper on the shared connection that the delete, edit, click and approve handlers use for
    ''' their lookups, readers, deletes and updates keyed on 单号.
    ''' </summary>
    Dim OperatData As New Almenex.Operation(Access.Connection.Connect)
#End Region
    ''' <summary>
    ''' Rebuilds the list from scratch with unapproved orders only, so an order approved since the
    ''' last load drops out. Clear runs after Fill, so a failed query leaves the old rows in place.
    ''' A failure inside the loop leaves the rows added so far.
    ''' </summary>
    Public Sub FillData()
        Dim SearchRecordString As String = "select 单号,会员卡号,客户名称 ,业务员,总额,已收,日期,状态,说明 from 美容记录 Where 状态='未审'"
        Try
            Dim da As New OleDb.OleDbDataAdapter(SearchRecordString, Access.Connection.Connect)
            Dim ds As New DataSet
            da.Fill(ds)
            '清空listview所有的条目
            ListView1.Items.Clear()
            ' Column 0, 单号, becomes the item text, and the delete, edit, click and approve
            ' handlers read it back through FocusedItem.Text as the key. The row number is also
            ' passed as the image index.
            For row As Integer = 0 To ds.Tables(0).Rows.Count - 1
                '创建每一行的第一个单元格
                Dim listVi As New ListViewItem(Trim(ds.Tables(0).Rows(row).Item(0)), row)
                ' The remaining columns become sub-items in the query's order, 会员卡号 through 说明.
                ' The print header relies on that order.
                For col As Integer = 1 To ds.Tables(0).Columns.Count - 1
                    '创建余下的单元格
                    ' Only 总额 and 已收 (columns 4 and 5) go through CDbl; a card, name or remark of
                    ' digits keeps its leading zeros.
                    If col >= 4 And col <= 5 And IsNumeric(Trim(ds.Tables(0).Rows(row).Item(col) & "")) Then
                        ' A numeric amount is reformatted through Double, so a stored 120.50 shows
                        ' as 120.5 and 080 shows as 80.
                        listVi.SubItems.Add(CDbl(ds.Tables(0).Rows(row).Item(col) & ""))
                    Else
                        ' Appending "" turns a DBNull field into an empty string before it is
                        ' trimmed.
                        listVi.SubItems.Add(Trim(ds.Tables(0).Rows(row).Item(col) & ""))
                    End If
                Next
                '将创建好的行添加到ListView1控件中''
                Me.ListView1.Items.AddRange(New ListViewItem() {listVi})
            Next row
        Catch ex As Exception
            ' Every exception from the fill or the row loop ends here with the same connection
            ' message.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
    ''' <summary>
    ''' Switching itself off first means each enable gives exactly one reload, and the reload runs
    ''' after the handler that enabled the timer has returned.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        FillData()
    End Sub
    ''' <summary>
    ''' Repeats the wiring done in Load so that, after switching between windows, MainFrm's toolbar
    ''' targets this form's menu items again. Add, find and print start on, while edit and delete
    ''' stay off until a row is picked with the mouse. The Link entries copy those flags after they
    ''' are set.
    ''' </summary>
    Private Sub HairdressingOrder_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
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

    ''' <summary>
    ''' Gives the last column whatever width the others leave, less 20. For example, a list 800 wide
    ''' whose other columns total 600 gets a last column of 180. The list needs at least one column.
    ''' </summary>
    Private Sub HairdressingOrder_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim ColIndex As Integer = 0
        Dim TotalWidth As Integer = 0
        For ColIndex = 0 To Me.ListView1.Columns.Count - 2
            TotalWidth += Me.ListView1.Columns(ColIndex).Width
        Next
        Me.ListView1.Columns(Me.ListView1.Columns.Count - 1).Width = ListView1.Width - TotalWidth - 20
    End Sub
    ''' <summary>
    ''' Same wiring as Activated, for the first time the form is shown.
    ''' </summary>
    Private Sub HairdressingOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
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
        ' The window in Access.HairdressingOrderMessageEdit is disposed and replaced, so that
        ' field must hold a window before this runs. The new window is left as created, for a new
        ' order.
        Access.HairdressingOrderMessageEdit.Dispose()
        Access.HairdressingOrderMessageEdit = New HairdressingOrderEdit()
        Access.HairdressingOrderMessageEdit.Show()
    End Sub
    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' Reload is deferred to the next Timer1 tick.
        ' The reload leaves no row picked, so edit and delete and their side links go off.
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Works on the focused row, so a row must be focused. The toolbar's delete is only enabled
    ''' after a mouse selection.
    ''' </summary>
    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        ' Only a stored status of 已审 stops the delete; any other value lets it go on.
        If Trim(OperatData.GetUniqueValue("Select 状态 From 美容记录 Where 单号='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'")) = "已审" Then
            MsgBox("该记录已审核，无法删除！", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "删除") = MsgBoxResult.Yes Then
            Dim OrderNo As String = Trim(ListView1.FocusedItem.Text & "")
            ' The order's service lines go first, and their count is not checked, so an order with
            ' no lines still goes on to the header delete.
            OperatData.DeleteRecords("delete * from  美容记录项目 where 单号='" & Replace(OrderNo, "'", "''") & "'")
            ' Only a deleted header row turns edit and delete off and schedules a reload. If no
            ' header row is removed, the lines deleted just above stay deleted.
            If OperatData.DeleteRecords("delete * from 美容记录 where 单号='" & Replace(OrderNo, "'", "''") & "'") > 0 Then
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
                MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
                MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
                Timer1.Enabled = True
            Else
                MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
            End If
        End If
    End Sub

    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        '查找 
        Dim FindDlg As New HairdressingOrderFind()
        ' Modal and owned by this form; the list stays as it is until the dialog closes.
        FindDlg.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Opens a fresh edit window and fills it from the database, not from the grid row. An order
    ''' deleted since the list was loaded leaves it empty, as for a new order.
    ''' </summary>
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Access.HairdressingOrderMessageEdit.Dispose()
        Access.HairdressingOrderMessageEdit = New HairdressingOrderEdit()
        Access.HairdressingOrderMessageEdit.Show()
        ' Reads the header again by the focused row's 单号 rather than copying the grid cells.
        Dim SearchInRecordString As String = "select 单号,会员卡号,客户名称 ,业务员,总额,已收,日期,状态,说明 from 美容记录 Where 单号='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim dr As OleDb.OleDbDataReader = OperatData.GetRecords(SearchInRecordString)
        If dr.Read Then
            Access.HairdressingOrderMessageEdit.OrderID.Text = (dr("单号") & "")
            ' The stored card number is added to the combo's items before Text is set, so the
            ' value is among its choices.
            Access.HairdressingOrderMessageEdit.CmbMemberCard.Items.Add(dr("会员卡号") & "")
            Access.HairdressingOrderMessageEdit.CmbMemberCard.Text = (dr("会员卡号") & "")
            Access.HairdressingOrderMessageEdit.GuestName.Text = (dr("客户名称") & "")
            Access.HairdressingOrderMessageEdit.CmbDutyMan.Text = (dr("业务员") & "")
            Access.HairdressingOrderMessageEdit.AllCount.Text = (dr("总额") & "")
            Access.HairdressingOrderMessageEdit.AlreadyGet.Text = (dr("已收") & "")
            Access.HairdressingOrderMessageEdit.DTHappen.Text = (dr("日期") & "")
            Access.HairdressingOrderMessageEdit.Explain.Text = (dr("说明") & "")
            ' Marks the window as editing an existing order. KeyString keeps the original 单号,
            ' which also keys the line query below.
            Access.HairdressingOrderMessageEdit.IsAddRecord = False
            Access.HairdressingOrderMessageEdit.KeyString = (dr("单号") & "")
        End If
        ' Closed before the line query runs.
        dr.Close()
        '填充
        Dim SearchString As String = "select 项目编号,项目名称,次数,单价,总额 ,计费方式 from 美容记录项目 Where 单号='" & Replace(Access.HairdressingOrderMessageEdit.KeyString, "'", "''") & "'"
        ' Loads the order's lines with 项目编号 as the item text, followed by 项目名称, 次数, 单价, 总额 and
        ' 计费方式.
        Try
            Dim da As New OleDb.OleDbDataAdapter(SearchString, Access.Connection.Connect)
            Dim ds As New DataSet
            da.Fill(ds)
            '清空listview所有的条目
            Access.HairdressingOrderMessageEdit.ListView1.Items.Clear()
            For row As Integer = 0 To ds.Tables(0).Rows.Count - 1
                '创建每一行的第一个单元格
                Dim listVi As New ListViewItem(Trim(ds.Tables(0).Rows(row).Item(0)), row)
                For col As Integer = 1 To ds.Tables(0).Columns.Count - 1
                    '创建余下的单元格
                    ' Only 次数, 单价 and 总额 (columns 2 to 4) go through CDbl; a service name of
                    ' digits keeps its leading zeros when the lines are saved again.
                    If col >= 2 And col <= 4 And IsNumeric(Trim(ds.Tables(0).Rows(row).Item(col) & "")) Then
                        ' For example, a stored 次数 of 3.0 shows as 3 and a 单价 of 45.50 as 45.5.
                        listVi.SubItems.Add(CDbl(ds.Tables(0).Rows(row).Item(col) & ""))
                    Else
                        listVi.SubItems.Add(Trim(ds.Tables(0).Rows(row).Item(col) & ""))
                    End If
                Next
                '将创建好的行添加到ListView1控件中''
                Access.HairdressingOrderMessageEdit.ListView1.Items.AddRange(New ListViewItem() {listVi})
            Next row
        Catch ex As Exception
            ' Header fields already filled above stay filled when the line query fails.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try

    End Sub

    ''' <summary>
    ''' Shows the focused order's header in this form's detail fields. It does nothing when no item
    ''' has focus, and nothing changes when the order is no longer found.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If ListView1.FocusedItem Is Nothing Then Exit Sub
        Dim SearchInRecordString As String = "select 单号,会员卡号,客户名称 ,业务员,总额,已收,日期,状态,说明 from 美容记录 Where 单号='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim dr As OleDb.OleDbDataReader = OperatData.GetRecords(SearchInRecordString)
        If dr.Read Then
            Me.OrderID.Text = (dr("单号") & "")
            Me.CmbMemberCard.Text = (dr("会员卡号") & "")
            Me.GuestName.Text = (dr("客户名称") & "")
            Me.CmbDutyMan.Text = (dr("业务员") & "")
            Me.AllCount.Text = (dr("总额") & "")
            Me.AlreadyGet.Text = (dr("已收") & "")
            Me.DTHappen.Text = (dr("日期") & "")
            Me.Explain.Text = (dr("说明") & "")
        End If
        dr.Close()
    End Sub
    ''' <summary>
    ''' A right click enables context items 1, 2, 4 and 8 only when a row is selected. Any button
    ''' then syncs the toolbar's edit and delete with the selection and copies all flags into the
    ''' Link entries.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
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

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub


    ''' <summary>
    ''' Runs context menu item 1, the same item MouseUp enables for a selection.
    ''' </summary>
    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        If ListView1.SelectedItems.Count > 0 Then
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    Private Sub 审核CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 审核CToolStripMenuItem.Click
        ' Refuses an order already approved; any other stored status goes on to the prompt.
        If Trim(OperatData.GetUniqueValue("Select 状态 From 美容记录 Where 单号='" & Replace(ListView1.FocusedItem.Text, "'", "''") & "'")) = "已审" Then
            MsgBox("该记录已审核！", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        If MsgBox("审核后的信息将无法修改，您是否审核该记录并确认无误！", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton1, "提示") = MsgBoxResult.Yes Then
            '审核模块
            If OperatData.UpdateRecords("Update 美容记录 Set 状态='已审' Where 单号='" & Replace(ListView1.FocusedItem.Text, "'", "''") & "'") > 0 Then
                ' MainFrm.ToolMenuReFresh points at this form's refresh item, because Load and
                ' Activated set it. The click turns edit and delete off and enables Timer1.
                MainFrm.ToolMenuReFresh.PerformClick()
                MsgBox("审核信息成功！", MsgBoxStyle.Information, "提示")
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
            End If
        End If
    End Sub
    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        ' Eight widths, one per name in the header below, from 单号 to 状态. 说明 is not printed.
        MainFrm.PrinterFieldsSize("80,85,105,80,80,65,65,60", 8)                                        '设置打印的字段宽度
        MainFrm.Printer("美容记录", "单号            会员卡号      客户名称         业务员        总额           已收          日期        状态 ", Me.ListView1)    '调用打印函数
    End Sub

    ''' <summary>
    ''' Clears every reference MainFrm holds to this form's items, timer and list, and turns all
    ''' toolbar buttons and their Link flags off, so the toolbar no longer drives a closed form.
    ''' </summary>
    Private Sub HairdressingOrder_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ' Runs the click handler so that moving with the keys also updates the detail fields. It
        ' does not change the toolbar's edit and delete state, which only MouseUp sets.
        ListView1_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Same fill as FillData but without the status filter, so approved orders appear too. The next
    ''' Timer1 reload goes back to unapproved orders only.
    ''' </summary>
    Private Sub 显示全部AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示全部AToolStripMenuItem.Click
        Dim SearchRecordString As String = "select 单号,会员卡号,客户名称 ,业务员,总额,已收,日期,状态,说明 from 美容记录 "
        Try
            Dim da As New OleDb.OleDbDataAdapter(SearchRecordString, Access.Connection.Connect)
            Dim ds As New DataSet
            da.Fill(ds)
            '清空listview所有的条目
            ListView1.Items.Clear()
            For row As Integer = 0 To ds.Tables(0).Rows.Count - 1
                '创建每一行的第一个单元格
                Dim listVi As New ListViewItem(Trim(ds.Tables(0).Rows(row).Item(0)), row)
                For col As Integer = 1 To ds.Tables(0).Columns.Count - 1
                    '创建余下的单元格
                    ' Only 总额 and 已收 (columns 4 and 5) go through CDbl; a card, name or remark of
                    ' digits keeps its leading zeros.
                    If col >= 4 And col <= 5 And IsNumeric(Trim(ds.Tables(0).Rows(row).Item(col) & "")) Then
                        listVi.SubItems.Add(CDbl(ds.Tables(0).Rows(row).Item(col) & ""))
                    Else
                        listVi.SubItems.Add(Trim(ds.Tables(0).Rows(row).Item(col) & ""))
                    End If
                Next
                '将创建好的行添加到ListView1控件中''
                Me.ListView1.Items.AddRange(New ListViewItem() {listVi})
            Next row
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try

    End Sub
End Class
