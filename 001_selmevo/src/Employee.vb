' Shows the employee records table (员工档案) in a list, fills detail boxes for the focused row, and
' opens EmployeeEdit to add or edit one. FillData loads the list through an OleDbDataAdapter.
' Single-row lookups and deletes go through OperatData, and each matches on the name column 姓名.
' While the form is open it gives its menu items, timer and list to MainFrm and keeps MainFrm's
' toolbar buttons and Link slots in step with the selection. Delete and refresh set Timer1
' running, and its next tick reloads the list.
Imports System.Data.OleDb
Public Class Employee
    ''' <summary>
    ''' Shared by the row lookup, edit and delete handlers. Each call builds its SQL as a string,
    ''' with single quotes doubled.
    ''' </summary>
    Dim OperatData As New Almenex.Operation(selmevo.Access.Connection.Connect)
    ''' <summary>
    ''' Rebuilds the list from every row of the table. Column 0 (姓名) becomes the item text and
    ''' columns 1 to 6 become sub-items in SELECT order, so 7 columns show in all. A failure in the
    ''' fill shows a message and leaves the old list alone. A failure part-way through the rows
    ''' leaves the list partly filled.
    ''' </summary>
    Sub FillData()
        Dim sSQL As String
        sSQL = "select 姓名,性别,电话,手机,身份证 ,地址,说明 from 员工档案"
        Try
            Dim adapter As New OleDbDataAdapter(sSQL, Access.Connection.Connect)
            Dim ds As New DataSet()
            adapter.Fill(ds)
            Dim i, j As Integer
            ListView1.Items.Clear()
            Dim lvt As ListViewItem
            For i = 0 To ds.Tables(0).Rows.Count - 1
                Dim s As String = Trim(ds.Tables(0).Rows(i)(0))
                ' The row index is also passed as the item's image index.
                lvt = New ListViewItem(s, i)
                For j = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns a DBNull field into an empty string before Trim.
                    lvt.SubItems.Add(Trim(ds.Tables(0).Rows(i)(j) & ""))
                Next
                ListView1.Items.AddRange(New ListViewItem() {lvt})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off first makes each arming cause a single reload.
        Timer1.Enabled = False  '取消定时功能(重要)
        FillData()
    End Sub

    ''' <summary>
    ''' Repeats the Load registration, so MainFrm's references point back at this form's controls
    ''' each time it becomes active.
    ''' </summary>
    Private Sub Employee_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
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
        ' Delete, edit and find start off because no row is selected yet. Add and print need no
        ' selection.
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.ToolFind.Enabled = False
        MainFrm.ToolPrint.Enabled = True

        ' Link slots 1 to 4 of Tools1 and slot 4 of Tools2 copy the button states just set, so
        ' both stay in step.
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    ''' <summary>
    ''' Clears every reference given to MainFrm and turns all five buttons off, so MainFrm keeps no
    ''' handle to this closed form's controls.
    ''' </summary>
    Private Sub Employee_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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
    ''' Stretches the last column to fill the rest of the list. For example, a list 800 wide whose
    ''' other columns total 600 gives the last column 800 - 600 - 20 = 180. The list needs at least
    ''' one column.
    ''' </summary>
    Private Sub Employee_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim i As Integer = 0
        Dim w As Integer = 0
        For i = 0 To ListView1.Columns.Count - 2
            w = w + ListView1.Columns(i).Width
        Next i
        ListView1.Columns(ListView1.Columns.Count - 1).Width = ListView1.Width - w - 20
    End Sub

    ''' <summary>
    ''' Hands this form's menu items, timer and list to MainFrm and sets the starting toolbar state.
    ''' </summary>
    Private Sub Employee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        MainFrm.ToolFind.Enabled = False
        MainFrm.ToolPrint.Enabled = True

        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    ''' <summary>
    ''' Loads the focused row's full record into the detail boxes, looked up again by name. If names
    ''' repeat, only the first matching row is shown.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If ListView1.FocusedItem Is Nothing Then Exit Sub
        Dim Query As String, Ole As OleDbDataReader
        ' Single quotes in the name are doubled for SQL, so O'Neil becomes O''Neil.
        Query = "select 姓名,性别,电话,手机,身份证,地址,说明 from 员工档案 Where 姓名='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Ole = OperatData.GetRecords(Query)
        If Ole.Read Then
            EmployeeName.Text = Ole.Item("姓名") & ""
            Sex.Text = Ole.Item("性别") & ""
            Phone.Text = Ole.Item("电话") & ""
            MobilePhone.Text = Ole.Item("手机") & ""
            IDCard.Text = Ole.Item("身份证") & ""
            Address.Text = Ole.Item("地址") & ""
            Explain.Text = Ole.Item("说明") & ""
        End If
        ' The reader is closed even when no row matched, and the boxes then keep their old values.
        Ole.Close()
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Context items 1, 2 and 4 are chosen by position, so reordering the menu changes which
        ' entries this turns on or off.
        If e.Button = MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
                Me.ContextMenuStrip1.Items(1).Enabled = True : Me.ContextMenuStrip1.Items(2).Enabled = True : Me.ContextMenuStrip1.Items(4).Enabled = True
            Else
                Me.ContextMenuStrip1.Items(1).Enabled = False : Me.ContextMenuStrip1.Items(2).Enabled = False : Me.ContextMenuStrip1.Items(4).Enabled = False
            End If
        End If

        ' The toolbar edit and delete buttons follow the selection on any mouse button, not only
        ' the right one.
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

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        Dim EmployeeEditForm As New EmployeeEdit
        EmployeeEditForm.Show()
    End Sub

    ''' <summary>
    ''' Deletes every row whose name equals the focused item's text. Rows with the same name go
    ''' together.
    ''' </summary>
    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
            Dim PersonName As String = Trim(ListView1.FocusedItem.Text & "")
            ' A count above zero means a row was removed. The buttons are then turned off and the
            ' timer reloads the list on its next tick.
            If OperatData.DeleteRecords("delete * from 员工档案 where 姓名='" & Replace(PersonName, "'", "''") & "'") > 0 Then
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

    ''' <summary>
    ''' Opens the edit form first and then fills it. IsAddRecord and KeyString are set only when the
    ''' lookup finds the row.
    ''' </summary>
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Dim EmployeeEditForm As New EmployeeEdit
        EmployeeEditForm.Show()
        Dim Query As String, Ole As OleDbDataReader
        Query = "select 姓名,性别,电话,手机,身份证,地址,说明 from 员工档案 Where 姓名='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Ole = OperatData.GetRecords(Query)
        If Ole.Read Then
            EmployeeEditForm.EmployeeName.Text = Ole.Item("姓名") & ""
            EmployeeEditForm.Sex.Text = Ole.Item("性别") & ""
            EmployeeEditForm.Phone.Text = Ole.Item("电话") & ""
            EmployeeEditForm.MobilePhone.Text = Ole.Item("手机") & ""
            EmployeeEditForm.IDCard.Text = Ole.Item("身份证") & ""
            EmployeeEditForm.Address.Text = Ole.Item("地址") & ""
            EmployeeEditForm.Explain.Text = Ole.Item("说明") & ""
            EmployeeEditForm.IsAddRecord = False
            ' Keeps the name as loaded, separate from the EmployeeName box the user can change.
            EmployeeEditForm.KeyString = Ole.Item("姓名") & ""
        End If
        Ole.Close()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        If ListView1.SelectedItems.Count > 0 Then  '判断再执行
            ' Clicks context item 1, the same item MouseUp turns on when a row is selected.
            Me.ContextMenuStrip1.Items(1).PerformClick() '获取焦点,执行方法
        End If
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' Re-arming the timer reloads the list on its next tick instead of calling FillData
        ' directly. The reload leaves no row picked, so edit and delete and their links go off.
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        Timer1.Enabled = True '重新激活timer1使其重载记录
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        ' Seven widths, one for each list column, in the same order as FillData's SELECT.
        MainFrm.PrinterFieldsSize("60,35,90,85,125,245,124", 7)
        ' The header text uses spaces to line each title up with the column widths above.
        MainFrm.Printer("员工档案", "姓名      性别  电话               手机             身份证                    地址                 ", Me.ListView1)
    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ' Runs the click handler so the detail boxes also follow keyboard moves through the list.
        ListView1_Click(sender, e)
    End Sub
End Class
