''' <summary>
''' Lists the 调拨记录 headers in ListView1 and handles adding, editing, deleting, approving, finding
''' and printing them, both from its own menus and toolbar and from the shared toolbar on MainFrm.
''' Load and Activated register this form's menu items, Timer1 and ListView1 on MainFrm, and
''' FormClosed clears them again, so the main-window buttons act on whichever form registered last.
''' Reloads go through Timer1: handlers that change data enable it, and its tick switches itself off
''' and calls FillData once. Editing builds a fresh ManoeuvreEdit from the focused row's 单号, fills
''' its header fields and its material list, and then shows it modally.
''' </summary>
Public Class Manoeuvre
    ''' <summary>
    ''' Shared helper on Connection.Connect, used for the reader query, the single-value status
    ''' lookups, the deletes and the approval update. The list fills use their own OleDbDataAdapter
    ''' on the same connection.
    ''' </summary>
    Private OperatData As New Almenex.Operation(Connection.Connect)

    ''' <summary>
    ''' Rebuilds ListView1 from every 调拨记录 row: column 0 becomes the item text and the remaining
    ''' columns become sub-items in query order.
    ''' </summary>
    Public Sub FillData()
        ' The column order fixes the sub-item indices: 单号 is the item text and 状态 is SubItems(5).
        ' This is what the gray check below and the six print columns depend on.
        Dim sqlstring As String = "select 单号,业务员,客户名称,总额,日期,状态 from 调拨记录"
        Try
            Dim DataBaseAdapterDetail As New OleDb.OleDbDataAdapter(sqlstring, Connection.Connect)
            Dim SetData As New DataSet
            ' Fill runs before Items.Clear, so a failed query jumps to the Catch and leaves the
            ' previous list on screen.
            DataBaseAdapterDetail.Fill(SetData)
            Dim ListItem As ListViewItem
            Dim TempStrings As String
            Dim TotalRows As Integer
            Dim TurnRows As Integer
            Dim TotalColumns As Integer
            Dim TurnColumns As Integer
            ListView1.Items.Clear()
            TotalRows = SetData.Tables(0).Rows.Count - 1
            For TurnRows = 0 To TotalRows
                TempStrings = Trim(SetData.Tables(0).Rows(TurnRows)(0))
                ' The second argument is the image index, here the row number.
                ListItem = New ListViewItem(TempStrings, TurnRows)
                TotalColumns = SetData.Tables(0).Columns.Count() - 1
                For TurnColumns = 1 To TotalColumns
                    ' Numeric text goes through CDbl and back to a string when added, so "0012.50"
                    ' shows as "12.5". Appending "" turns a DBNull into "", which is not numeric
                    ' and so gives an empty cell. Dates usually fail IsNumeric and keep their
                    ' trimmed text.
                    If IsNumeric(Trim(SetData.Tables(0).Rows(TurnRows)(TurnColumns) & "")) Then
                        ListItem.SubItems.Add(CDbl(SetData.Tables(0).Rows(TurnRows)(TurnColumns) & ""))
                    Else
                        ListItem.SubItems.Add(Trim(SetData.Tables(0).Rows(TurnRows)(TurnColumns) & ""))
                    End If
                Next
                Me.ListView1.Items.AddRange(New ListViewItem() {ListItem})
                ' Items(TurnRows) is the item just added, because the list was cleared and exactly
                ' one item is added per row. Rows whose 状态 is "已审" are drawn in dark gray.
                If Trim(Me.ListView1.Items(TurnRows).SubItems(5).Text) = "已审" Then
                    Me.ListView1.Items(TurnRows).ForeColor = System.Drawing.Color.DarkGray
                End If
            Next
        Catch ep As Exception
            ' Any error ends the loop early; rows already added stay in the list, and the only
            ' feedback is the message box.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Switching the timer off before reloading makes each enable give exactly one FillData
        ' call.
        Timer1.Enabled = False
        FillData()
    End Sub

    ''' <summary>
    ''' Re-registers this form's menu items, timer and list on MainFrm each time it becomes active,
    ''' so main-window commands reach this form. Edit and delete start disabled because no row is
    ''' taken as picked.
    ''' </summary>
    Private Sub Manoeuvre_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
      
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
        ' Link 1 to 4 of Tools1 mirror add, edit, delete and find, and Link 4 of Tools2 mirrors
        ' print. They are copied after every change to those buttons.
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    ''' <summary>
    ''' Stretches the last column to fill the remaining width. For example, a 700-pixel list whose
    ''' other columns total 525 gives the last column 700 - 525 - 20 = 155.
    ''' </summary>
    Private Sub Manoeuvre_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim ListViewTemp As Integer = 0
        Dim ListColumnWidth As Integer = 0
        For ListViewTemp = 0 To ListView1.Columns.Count - 2
            ListColumnWidth += ListView1.Columns.Item(ListViewTemp).Width
        Next
        ListView1.Columns.Item(ListView1.Columns.Count - 1).Width = ListView1.Width - ListColumnWidth - 20
    End Sub

    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
 
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Only a right click updates context entries 1, 2, 4 and 8, enabling them only when a row
        ' is selected.
        If e.Button = MouseButtons.Right Then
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
        ' For any button, edit and delete on both toolbars follow whether a row is selected, and
        ' the links are then resynced.
        If ListView1.SelectedItems.Count > 0 Then
            MainFrm.ToolDel.Enabled = True
            MainFrm.ToolEdit.Enabled = True
            ToolDel.Enabled = True
            ToolEdit.Enabled = True
        Else
            MainFrm.ToolDel.Enabled = False
            MainFrm.ToolEdit.Enabled = False
            ToolDel.Enabled = False
            ToolEdit.Enabled = False
        End If
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    ''' <summary>
    ''' Disposes the previous edit form and opens a new one, so nothing from an earlier edit carries
    ''' over. IsAddRecord is not set here and keeps ManoeuvreEdit's own default.
    ''' </summary>
    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        ManoeuvreTargetForm.Dispose()
        ManoeuvreTargetForm = New ManoeuvreEdit
        ManoeuvreTargetForm.ShowDialog(Me)
    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        If ListView1.SelectedItems.Count > 0 Then
            ' Runs the handler of context entry 1, one of the entries MouseUp enables only when a
            ' row is selected.
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' Re-enabling the timer reloads the list once on its next tick. The reload leaves no row
        ' picked, so edit and delete go off on both toolbars and the side links.
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        ToolDel.Enabled = False
        ToolEdit.Enabled = False
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads the focused row's header and its 调拨记录材料 lines into a fresh ManoeuvreEdit, marks it as
    ''' an edit, and shows it.
    ''' </summary>
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        ManoeuvreTargetForm.Dispose()
        ManoeuvreTargetForm = New ManoeuvreEdit
        ' Trimmed list text with single quotes doubled, so A'B is sent as A''B inside the literal.
        Dim Sql As String = "select 单号,客户名称,业务员 ,总额,日期,说明 from 调拨记录 Where 单号='" & _
        Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim Reader As OleDb.OleDbDataReader = OperatData.GetRecords(Sql)
        Dim SqlDetail As String
        ' With no matching row, the edit form keeps its defaults, and IsAddRecord and KeyString
        ' are left untouched.
        If Reader.Read Then
            ManoeuvreTargetForm.OrderID.Text = Reader("单号") & ""
            ManoeuvreTargetForm.GuestName.Text = Reader("客户名称") & ""
            ' The salesperson is added to the combo's items first, so the text set next is one of
            ' its choices.
            ManoeuvreTargetForm.CmbDutyMan.Items.Add(Reader("业务员") & "")
            ManoeuvreTargetForm.CmbDutyMan.Text = Reader("业务员") & ""
            ManoeuvreTargetForm.AllCount.Text = Reader("总额") & ""
            ManoeuvreTargetForm.DTHappen.Text = Reader("日期") & ""
            ManoeuvreTargetForm.Explain.Text = Reader("说明") & ""
            ManoeuvreTargetForm.IsAddRecord = False
            ManoeuvreTargetForm.KeyString = Reader("单号") & ""
        End If
        ' The reader is closed before the adapter below uses the same connection.
        Reader.Close()
        ' The material lines are looked up by the 单号 read from the database (KeyString), not by
        ' the list text; a record gone since the list was filled leaves it empty and lists no line.
        SqlDetail = "select 材料编号,材料名称,数量,单价,金额 from 调拨记录材料 Where 单号='" & _
         Replace(ManoeuvreTargetForm.KeyString, "'", "''") & "'"
        Try
            Dim DataBaseAdapterSelect As New OleDb.OleDbDataAdapter(SqlDetail, Connection.Connect)
            Dim SetData As New DataSet
            DataBaseAdapterSelect.Fill(SetData)
            Dim ListItem As ListViewItem
            Dim TempStrings As String
            Dim TotalRows As Integer
            Dim TurnRows As Integer
            Dim TotalColumns As Integer
            Dim TurnColumns As Integer
            ' Same cell conversion as FillData, but with no gray marking, since material lines
            ' carry no status.
            ManoeuvreTargetForm.ListView1.Items.Clear()
            TotalRows = SetData.Tables(0).Rows.Count - 1
            For TurnRows = 0 To TotalRows
                TempStrings = Trim(SetData.Tables(0).Rows(TurnRows)(0))
                ListItem = New ListViewItem(TempStrings, TurnRows)
                TotalColumns = SetData.Tables(0).Columns.Count() - 1
                For TurnColumns = 1 To TotalColumns
                    If IsNumeric(Trim(SetData.Tables(0).Rows(TurnRows)(TurnColumns) & "")) Then
                        ListItem.SubItems.Add(CDbl(SetData.Tables(0).Rows(TurnRows)(TurnColumns) & ""))
                    Else
                        ListItem.SubItems.Add(Trim(SetData.Tables(0).Rows(TurnRows)(TurnColumns) & ""))
                    End If
                Next
                ManoeuvreTargetForm.ListView1.Items.AddRange(New ListViewItem() {ListItem})
            Next
        Catch ep As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
        ' Shown modally; the instance stays in ManoeuvreTargetForm until the next add or edit
        ' disposes it.
        ManoeuvreTargetForm.ShowDialog(Me)

    End Sub

    ''' <summary>
    ''' Refuses when the stored 状态 is "已审"; otherwise, after a Yes, deletes the record's material
    ''' lines and then its header.
    ''' </summary>
    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        If Trim(OperatData.GetUniqueValue("Select 状态 From 调拨记录 Where 单号='" & Replace(ListView1.FocusedItem.Text, "'", "''") & "'")) = "已审" Then
            MsgBox("该记录已审核，无法删除！", MsgBoxStyle.Information, "提示")
        Else
            If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
                Dim CurrentKey As String
                CurrentKey = Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''")
                ' The material lines go first and their count is not checked. Only the header
                ' delete decides between a reload and the error message.
                OperatData.DeleteRecords("delete * from  调拨记录材料 where 单号='" & CurrentKey & "'")
                If OperatData.DeleteRecords("delete * from 调拨记录 where 单号='" & CurrentKey & "'") > 0 Then
                    MainFrm.ToolDel.Enabled = False
                    MainFrm.ToolEdit.Enabled = False
                    ToolDel.Enabled = False
                    ToolEdit.Enabled = False
                    MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
                    MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
                    ' After a successful delete no row is selected, so edit and delete are
                    ' switched off and the timer reloads the list on its next tick.
                    Timer1.Enabled = True
                Else
                    MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets 状态 to "已审" for the focused record after a Yes, unless it is already set. Rows with that
    ''' status are grayed by FillData and refused by the delete handlers.
    ''' </summary>
    Private Sub 审核CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 审核CToolStripMenuItem.Click
        If Trim(OperatData.GetUniqueValue("Select 状态 From 调拨记录 Where 单号='" & Replace(ListView1.FocusedItem.Text, "'", "''") & "'")) = "已审" Then
            MsgBox("该记录已审核！", MsgBoxStyle.Information, "提示")
        Else
            If MsgBox("审核后的信息将无法修改，您是否审核该记录并确认无误！", MsgBoxStyle.Question + _
           MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                If OperatData.UpdateRecords("Update 调拨记录 Set 状态='已审' Where 单号='" & _
                Replace(ListView1.FocusedItem.Text, "'", "''") & "'") > 0 Then
                    ' ToolMenuReFresh was pointed at this form's 刷新R item by Load and Activated,
                    ' so this runs the refresh handler above, which clears edit and delete and
                    ' enables the timer.
                    MainFrm.ToolMenuReFresh.PerformClick()
                    MsgBox("审核信息成功！", MsgBoxStyle.Information, "提示")
                    ' Only MainFrm's buttons are turned off again here; the refresh handler has
                    ' already turned off the local ones and their links.
                    MainFrm.ToolDel.Enabled = False
                    MainFrm.ToolEdit.Enabled = False
                End If
            End If
        End If
    End Sub
  
    ''' <summary>
    ''' Releases every reference this form placed on MainFrm and disables the main toolbar, so
    ''' main-window commands no longer reach a closed form.
    ''' </summary>
    Private Sub Manoeuvre_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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

    ''' <summary>
    ''' Does the same registration as Activated and also sets this form's own toolbar, which
    ''' Activated leaves alone.
    ''' </summary>
    Private Sub Manoeuvre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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

        ToolAdd.Enabled = True
        ToolDel.Enabled = False
        ToolEdit.Enabled = False
        ToolFind.Enabled = True
        ToolPrint.Enabled = True

        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click, ToolPrint.Click
        ' Six widths for the six list columns; the count argument has to match the number of
        ' entries.
        MainFrm.PrinterFieldsSize("90,115,100,110,110,100", 6)
        ' The header text is spaced to line up with those widths, and the rows come from whatever
        ' ListView1 currently shows.
        MainFrm.Printer("材料自用", "单号              业务员                  提货方            总额                    日期                    状态", _
        GetListViewAll(ListView1))
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ListView1_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Same steps as the 添加A menu item.
    ''' </summary>
    Private Sub ToolAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolAdd.Click
        ManoeuvreTargetForm.Dispose()
        ManoeuvreTargetForm = New ManoeuvreEdit
        ManoeuvreTargetForm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Same steps as the 修改E menu item; only the error text differs.
    ''' </summary>
    Private Sub ToolEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolEdit.Click
        ManoeuvreTargetForm.Dispose()
        ManoeuvreTargetForm = New ManoeuvreEdit
        Dim Sql As String = "select 单号,客户名称,业务员 ,总额,日期,说明 from 调拨记录 Where 单号='" & _
        Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim Reader As OleDb.OleDbDataReader = OperatData.GetRecords(Sql)
        Dim SqlDetail As String
        If Reader.Read Then
            ManoeuvreTargetForm.OrderID.Text = Reader("单号") & ""
            ManoeuvreTargetForm.GuestName.Text = Reader("客户名称") & ""
            ManoeuvreTargetForm.CmbDutyMan.Items.Add(Reader("业务员") & "")
            ManoeuvreTargetForm.CmbDutyMan.Text = Reader("业务员") & ""
            ManoeuvreTargetForm.AllCount.Text = Reader("总额") & ""
            ManoeuvreTargetForm.DTHappen.Text = Reader("日期") & ""
            ManoeuvreTargetForm.Explain.Text = Reader("说明") & ""
            ManoeuvreTargetForm.IsAddRecord = False
            ManoeuvreTargetForm.KeyString = Reader("单号") & ""
        End If
        Reader.Close()
        SqlDetail = "select 材料编号,材料名称,数量,单价,金额 from 调拨记录材料 Where 单号='" & _
         Replace(ManoeuvreTargetForm.KeyString, "'", "''") & "'"
        Try
            Dim DataBaseAdapterSelect As New OleDb.OleDbDataAdapter(SqlDetail, Connection.Connect)
            Dim SetData As New DataSet
            DataBaseAdapterSelect.Fill(SetData)
            Dim ListItem As ListViewItem
            Dim TempStrings As String
            Dim TotalRows As Integer
            Dim TurnRows As Integer
            Dim TotalColumns As Integer
            Dim TurnColumns As Integer
            ManoeuvreTargetForm.ListView1.Items.Clear()
            TotalRows = SetData.Tables(0).Rows.Count - 1
            For TurnRows = 0 To TotalRows
                TempStrings = Trim(SetData.Tables(0).Rows(TurnRows)(0))
                ListItem = New ListViewItem(TempStrings, TurnRows)
                TotalColumns = SetData.Tables(0).Columns.Count() - 1
                For TurnColumns = 1 To TotalColumns
                    If IsNumeric(Trim(SetData.Tables(0).Rows(TurnRows)(TurnColumns) & "")) Then
                        ListItem.SubItems.Add(CDbl(SetData.Tables(0).Rows(TurnRows)(TurnColumns) & ""))
                    Else
                        ListItem.SubItems.Add(Trim(SetData.Tables(0).Rows(TurnRows)(TurnColumns) & ""))
                    End If
                Next
                ManoeuvreTargetForm.ListView1.Items.AddRange(New ListViewItem() {ListItem})
            Next
        Catch ep As Exception
            MsgBox("无法打开数据库1！", MsgBoxStyle.Information, " 连接数据库")
        End Try
        ManoeuvreTargetForm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Same steps as the 删除D menu item, including the status check and the detail-then-header
    ''' delete order.
    ''' </summary>
    Private Sub ToolDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolDel.Click
        If Trim(OperatData.GetUniqueValue("Select 状态 From 调拨记录 Where 单号='" & Replace(ListView1.FocusedItem.Text, "'", "''") & "'")) = "已审" Then
            MsgBox("该记录已审核，无法删除！", MsgBoxStyle.Information, "提示")
        Else
            If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
                Dim CurrentKey As String
                CurrentKey = Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''")
                OperatData.DeleteRecords("delete * from  调拨记录材料 where 单号='" & CurrentKey & "'")
                If OperatData.DeleteRecords("delete * from 调拨记录 where 单号='" & CurrentKey & "'") > 0 Then
                    MainFrm.ToolDel.Enabled = False
                    MainFrm.ToolEdit.Enabled = False
                    ToolDel.Enabled = False
                    ToolEdit.Enabled = False
                    MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
                    MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
                    Timer1.Enabled = True
                Else
                    MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
                End If
            End If
        End If
    End Sub

    Private Sub ToolHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolHelp.Click
        ' The help file is looked up in the application's startup folder.
        Help.ShowHelp(Me.Parent, Application.StartupPath & "\美容美发.chm")
    End Sub

    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        ' A new search form is created on each call and shown modally over this one.
        Dim form As New ManoeuvreFind
        form.ShowDialog(Me)
    End Sub

    Private Sub ToolFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolFind.Click
        Dim form As New ManoeuvreFind
        form.ShowDialog(Me)
    End Sub

End Class
