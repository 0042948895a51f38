' Lists the rows of 采购记录 in ListView1 and shows the focused row's fields in this form's own text
' boxes. On load and on each activation, the form hands its menu items, Timer1 and ListView1 to
' MainFrm and sets MainFrm's toolbar buttons and their Tools1/Tools2 links. On close it clears all
' of these again. Every reload goes through Timer1: a handler enables it, and its tick turns it
' off and calls FillData. Edit fills a new BuyEdit held in Access.BuyTargetForm with the header
' and its 采购配件材料 lines. Delete and approve first re-read 状态 and refuse when it is "已审".
Imports System.Data.OleDb
Imports System.Windows.Forms
Public Class Buy
    ''' <summary>
    ''' The reads, deletes and updates in this form all go through OperatData, which is built on the
    ''' same Access.Connection.Connect that the data adapters use.
    ''' </summary>
    Dim OperatData As New Almenex.Operation(Access.Connection.Connect)
    Public Sub FillData()
        Dim sqlStr As String
        ' The column order drives the list: column 0 (单号) becomes each item's text, and the
        ' remaining seven become subitems in this order.
        sqlStr = "select 单号,供应商名称,导购员 ,总额,已付,日期,状态,说明 from 采购记录"
        Try
            Dim myDataAdapter As New OleDbDataAdapter(sqlStr, Access.Connection.Connect)
            Dim myData As New DataSet()
            myDataAdapter.Fill(myData)
            Dim myItem As ListViewItem
            ' The list is cleared only after Fill succeeds. A failed query therefore leaves the
            ' old rows in place, while an error inside the loop leaves a partly rebuilt list.
            Me.ListView1.Items.Clear()
            For M = 0 To myData.Tables(0).Rows.Count - 1
                ' The row index M is also passed as the item's image index.
                myItem = New ListViewItem(Trim(myData.Tables(0).Rows(M)(0)), M)
                For N = 1 To myData.Tables(0).Columns.Count - 1
                    ' Appending "" turns a DBNull into an empty string before the test. Numeric
                    ' text is passed through CDbl and back to a string, so a stored "12.50" shows
                    ' as "12.5". Text that IsNumeric rejects, such as a date, is kept as trimmed
                    ' text.
                    If IsNumeric(Trim(myData.Tables(0).Rows(M)(N) & "")) Then
                        myItem.SubItems.Add(CStr(CDbl(myData.Tables(0).Rows(M)(N) & "")))
                    Else
                        myItem.SubItems.Add(Trim(myData.Tables(0).Rows(M)(N) & ""))
                    End If
                Next
                Me.ListView1.Items.AddRange(New ListViewItem() {myItem})
            Next
        Catch ex As Exception
            ' Any exception from the query or the row loop ends up here and shows the same
            ' message.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    ''' <summary>
    ''' Timer1 starts enabled, so the first load runs just after the form opens. It switches itself
    ''' off before each load, so a failed load's message box can't let it tick again. Refresh,
    ''' delete and approve re-enable it to reload the list once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        FillData()
    End Sub

    ''' <summary>
    ''' The same setup as Buy_Load runs every time the form is activated, so MainFrm's shared slots
    ''' and buttons point at this form again after activation.
    ''' </summary>
    Private Sub Buy_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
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
        ' Edit and delete start disabled and are turned on by ListView1_MouseUp once a row is
        ' selected.
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.ToolFind.Enabled = True
        MainFrm.ToolPrint.Enabled = True

        ' The Link entries copy the Enabled values just set, so they must come after them. Tools1
        ' indexes 1 to 4 follow add, edit, delete and find, and Tools2 index 4 follows print.
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    Private Sub Buy_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim M, wid As Integer
        ' Adds up the widths of every column except the last, and the last column takes the rest
        ' of the list's width less 20. For example, a 600-wide list whose other columns total 480
        ' gives the last column 100.
        For M = 0 To Me.ListView1.Columns.Count - 2
            wid = wid + Me.ListView1.Columns(M).Width
        Next
        Me.ListView1.Columns.Item(Me.ListView1.Columns.Count - 1).Width = Me.ListView1.Width - wid - 20
    End Sub

    Private Sub Buy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ' The BuyEdit previously held in Access.BuyTargetForm is disposed before a fresh one
        ' replaces it.
        Access.BuyTargetForm.Dispose()
        Access.BuyTargetForm = New BuyEdit()
        Access.BuyTargetForm.Show()
    End Sub

    ''' <summary>
    ''' The reload clears the selection, so edit and delete go off until a row is clicked again.
    ''' </summary>
    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        Timer1.Enabled = True
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        Dim StrSql, OrderID As String
        ' The status is read from the table, not from the list. Single quotes in the order number
        ' are doubled for the SQL literal, so O'K becomes O''K. The call needs a focused item.
        If Trim(OperatData.GetUniqueValue("Select 状态 From 采购记录 Where 单号='" & Replace(Trim(Me.ListView1.FocusedItem.Text & ""), "'", "''") & "'")) = "已审" Then
            MsgBox("该记录已审核，无法删除！", MsgBoxStyle.Information, "提示")
        Else
            If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
                OrderID = Replace(Trim(Me.ListView1.FocusedItem.Text & ""), "'", "''")
                ' The detail lines are deleted before the header row, and their count is not
                ' checked, so an order with no lines can still be deleted. Only the header delete
                ' decides success.
                OperatData.DeleteRecords("delete * from  采购配件材料 where 单号='" & OrderID & "'")
                StrSql = "delete * from 采购记录 where 单号='" & OrderID & "'"
                ' A count above zero means the header row is gone. The buttons are then switched
                ' off and Timer1 reloads the list once.
                If OperatData.DeleteRecords(StrSql) > 0 Then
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

    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        ' The find dialog is modal, so this handler waits until it closes.
        Dim TargetFind As New BuyFind() '显示新界面
        TargetFind.ShowDialog()
    End Sub

    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Dim StrSql, StrSqlDetail As String

        ' The edit form is shown first and then filled in place.
        Access.BuyTargetForm.Dispose()
        Access.BuyTargetForm = New BuyEdit
        Access.BuyTargetForm.Show()

        StrSql = "select 单号,供应商名称,导购员 ,总额,已付,日期,说明 from 采购记录 Where 单号='" & Replace(Trim(Me.ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim myData As OleDb.OleDbDataReader
        myData = OperatData.GetRecords(StrSql)
        ' With no matching row the new form keeps its defaults, and IsAddRecord and KeyString are
        ' left as BuyEdit sets them.
        If myData.Read Then
            Access.BuyTargetForm.OrderID.Text = myData("单号") & ""
            Access.BuyTargetForm.ProviderName.Text = myData("供应商名称") & ""
            Access.BuyTargetForm.CmbDutyMan.Text = myData("导购员") & ""
            Access.BuyTargetForm.AllCount.Text = myData("总额") & ""
            Access.BuyTargetForm.AlreadyGet.Text = myData("已付") & ""
            Access.BuyTargetForm.DTHappen.Text = myData("日期") & ""
            Access.BuyTargetForm.Explain.Text = myData("说明") & ""
            ' IsAddRecord = False puts the form in edit mode, and KeyString keeps the 单号 that was
            ' loaded as the key of the row being edited.
            Access.BuyTargetForm.IsAddRecord = False
            Access.BuyTargetForm.KeyString = myData("单号") & ""  '主键
        End If
        myData.Close()

        ' The detail lines use the same number formatting as FillData. An order gone from the
        ' table leaves KeyString empty, so no lines are loaded.
        StrSqlDetail = "select 配件编号,配件名称,数量,单价,总额 from 采购配件材料 Where 单号='" & Replace(Access.BuyTargetForm.KeyString, "'", "''") & "'"

        Try
            Dim myDataAdapter As New OleDbDataAdapter(StrSqlDetail, Access.Connection.Connect)
            Dim myData1 As New DataSet()
            myDataAdapter.Fill(myData1)
            Dim myItem As ListViewItem
            Access.BuyTargetForm.ListView1.Items.Clear()

            For M = 0 To myData1.Tables(0).Rows.Count - 1
                myItem = New ListViewItem(Trim(myData1.Tables(0).Rows(M)(0)), M)
                For N = 1 To myData1.Tables(0).Columns.Count - 1
                    If IsNumeric(Trim(myData1.Tables(0).Rows(M)(N) & "")) Then
                        myItem.SubItems.Add(CStr(CDbl(myData1.Tables(0).Rows(M)(N) & "")))
                    Else
                        myItem.SubItems.Add(Trim(myData1.Tables(0).Rows(M)(N) & ""))
                    End If
                Next
                Access.BuyTargetForm.ListView1.Items.AddRange(New ListViewItem() {myItem})
            Next

        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try

    End Sub

    Private Sub ListView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        '快速读取记录
        If Me.ListView1.FocusedItem Is Nothing Then Exit Sub
        Dim StrSql As String
        Dim Reader As OleDb.OleDbDataReader
        ' This is the same header query as edit, but the values go into this form's own controls
        ' for a quick view.
        StrSql = "select 单号,供应商名称,导购员 ,总额,已付,日期,说明 from 采购记录 Where 单号='" & Replace(Trim(Me.ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Reader = OperatData.GetRecords(StrSql)
        ' If the order is no longer in the table, the controls keep the values of the previously
        ' viewed row.
        If Reader.Read Then
            Me.OrderID.Text = Reader("单号") & ""
            Me.ProviderName.Text = Reader("供应商名称") & ""
            Me.CmbDutyMan.Text = Reader("导购员") & ""
            Me.AllCount.Text = Reader("总额") & ""
            Me.AlreadyGet.Text = Reader("已付") & ""
            Me.DTHappen.Text = Reader("日期") & ""
            Me.Explain.Text = Reader("说明") & ""
        End If
        Reader.Close()
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp

        ' On a right-click, context menu items 1, 2, 4 and 8 (by position) are turned on only when
        ' a row is selected. The toolbar update below runs for any mouse button.
        If e.Button = MouseButtons.Right Then
            If Me.ListView1.SelectedItems.Count > 0 Then
                ContextMenuStrip1.Items(1).Enabled = True
                ContextMenuStrip1.Items(2).Enabled = True '删除
                ContextMenuStrip1.Items(4).Enabled = True
                ContextMenuStrip1.Items(8).Enabled = True
            Else
                ContextMenuStrip1.Items(1).Enabled = False
                ContextMenuStrip1.Items(2).Enabled = False '删除
                ContextMenuStrip1.Items(4).Enabled = False
                ContextMenuStrip1.Items(8).Enabled = False
            End If
        End If

        ' The selection state drives edit and delete on MainFrm's toolbar, and all five links are
        ' then recopied from the buttons.
        If Me.ListView1.SelectedItems.Count > 0 Then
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

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        If ListView1.SelectedItems.Count > 0 Then
            ' A double-click runs whatever handler sits at position 1 of ContextMenuStrip1, and
            ' only when a row is selected.
            Me.ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    Private Sub 审核CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 审核CToolStripMenuItem.Click
        ' As with delete, the status is re-read from the table before any change, so a row
        ' approved elsewhere is caught here.
        If Trim(OperatData.GetUniqueValue("Select 状态 From 采购记录 Where 单号='" & Replace(Me.ListView1.FocusedItem.Text, "'", "''") & "'")) = "已审" Then
            MsgBox("该记录已审核！", MsgBoxStyle.Information, "提示")
        Else
            If MsgBox("审核后的信息将无法修改，您是否审核该记录并确认无误！", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                ' A count above zero means the update matched the row, and only then are the
                ' refresh and the success message shown.
                If OperatData.UpdateRecords("Update 采购记录 Set 状态='已审' Where 单号='" & Replace(Me.ListView1.FocusedItem.Text, "'", "''") & "'") > 0 Then ''已审
                    ' MainFrm.ToolMenuReFresh was pointed at this form's refresh item on load or
                    ' activation. Clicking it enables Timer1 and turns off edit and delete with
                    ' their links.
                    MainFrm.ToolMenuReFresh.PerformClick()
                    MsgBox("审核信息成功！", MsgBoxStyle.Information, "提示")
                    MainFrm.ToolDel.Enabled = False
                    MainFrm.ToolEdit.Enabled = False

                End If
            End If
        End If
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        ' Seven widths are given, one for each of the seven names in the print header below.
        MainFrm.PrinterFieldsSize("80,125,80,90,90,80,60", 7)
        MainFrm.Printer("采购记录", "单号        供应商名称               导购员        总额              已付               日期            状态", Me.ListView1)
    End Sub

    Private Sub Buy_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '退出窗体，则按钮均不可用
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

        ' With every button now off, the links are recopied so that Tools1 and Tools2 also show
        ' everything disabled.
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled

    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ' Keyboard moves in the list reuse the click handler, so the text boxes follow the focused
        ' row. The KeyEventArgs is passed through as plain EventArgs.
        Me.ListView1_Click(sender, e)
    End Sub
End Class
