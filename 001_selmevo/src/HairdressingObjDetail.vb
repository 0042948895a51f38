' Totals services from the 美容记录项目详细 records into ListView1, one row per service and billing
' method, and lets the user add, edit, delete or print services. FillData reloads the list and
' runs only from Timer1, which delete and refresh switch on so the reload comes on the next tick.
' Load and Activated hand this form's menu items, timer and list to MainFrm so the shared toolbar
' drives this form, and FormClosed takes them back and turns the buttons off. Edit and delete key
' on the focused row's first column, the service number, and reach the 美容项目 table through
' OperatData.
Imports System.Data.OleDb
Imports System.Windows.Forms

Public Class HairdressingObjDetail
    ''' <summary>
    ''' Shared by delete and edit to run their statements on the same connection that FillData's
    ''' adapter uses.
    ''' </summary>
    Dim OperatData As New Almenex.Operation(Connection.Connect)
    Public Sub FillData()
        Dim Sql As String

        ' A service appears once per billing method, its orders of every date added up. The
        ' discount is in tenths: 折扣 8 on 总额 100 gives 80; as in the order's own total, a 折扣
        ' outside 1 to 9 (0 for a customer without a card) leaves 总额 whole. The select order
        ' matches the five list columns.
        Sql = "select 项目编号,项目名称,sum(次数),sum(iif(折扣>0 and 折扣<10,折扣*总额/10,总额)) ,计费方式 from 美容记录项目详细 Group by 项目编号,计费方式,项目名称"

        Try
            Dim da As New OleDbDataAdapter(Sql, Connection.Connect)
            Dim ds As New DataSet
            da.Fill(ds)

            ' Clear comes after Fill, so if the query fails the message box shows and the previous
            ' rows stay on screen.
            ListView1.Items.Clear()
            Dim idx As Integer
            For idx = 0 To ds.Tables(0).Rows.Count - 1
                ' The service number becomes the item text, which edit and delete later read back
                ' as their key; idx is also passed as the image index.
                Dim item = New ListViewItem(Trim(ds.Tables(0).Rows(idx).Item(0)), idx)
                Dim j As Integer
                For j = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns DBNull into an empty string, which is not numeric, so
                    ' null cells are added as blank text instead of reaching CDbl. Only the sums
                    ' (columns 2 and 3) go through CDbl; a name of digits keeps its leading zeros.
                    If j >= 2 And j <= 3 And IsNumeric(Trim(ds.Tables(0).Rows(idx).Item(j) & "")) = True Then
                        item.SubItems.Add(CDbl(ds.Tables(0).Rows(idx).Item(j) & ""))
                    Else
                        item.SubItems.Add(Trim(ds.Tables(0).Rows(idx).Item(j) & ""))
                    End If
                Next
                Me.ListView1.Items.AddRange(New ListViewItem() {item})
            Next idx
        Catch ex As Exception
            ' Any failure lands here, including one partway through the loop, in which case only
            ' the rows added so far remain.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    ''' <summary>
    ''' The timer works as a one-shot deferred refresh: enabling it causes one FillData on the next
    ''' tick, before which it switches itself off. It starts enabled, so the first fill happens
    ''' shortly after the form opens.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        FillData()
    End Sub

    Private Sub HairdressingObjDetail_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Load registers the same items; doing it again on every activation means MainFrm's single
        ' set of references always points at the child form activated last.
        MainFrm.ToolMenuAdd = Me.添加AToolStripMenuItem
        MainFrm.ToolMenuEdit = Me.修改EToolStripMenuItem
        MainFrm.ToolMenuDel = Me.删除DToolStripMenuItem
        MainFrm.ToolMenuDetailed = Me.详细XToolStripMenuItem
        MainFrm.ToolMenuPrint = Me.打印PToolStripMenuItem
        MainFrm.ToolMenuFind = Me.查找FToolStripMenuItem
        MainFrm.ToolMenuReFresh = Me.刷新RToolStripMenuItem
        MainFrm.ToolMenuTimer = Timer1
        MainFrm.ToolMenuListView = ListView1
        ' Add and print start on, while edit, delete and find stay off until a row is picked; each
        ' Link entry is then copied from its button so both controls agree.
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

    Private Sub HairdressingObjDetail_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Drops MainFrm's references to this form's menu items, timer and list so none of them
        ' points at the closed form.
        MainFrm.ToolMenuAdd = Nothing
        MainFrm.ToolMenuEdit = Nothing
        MainFrm.ToolMenuDel = Nothing
        MainFrm.ToolMenuDetailed = Nothing
        MainFrm.ToolMenuPrint = Nothing
        MainFrm.ToolMenuFind = Nothing
        MainFrm.ToolMenuReFresh = Nothing
        MainFrm.ToolMenuTimer = Nothing
        MainFrm.ToolMenuListView = Nothing
        ' Every button goes off here, add and print included, and the Link entries copy those off
        ' states.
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

    Private Sub HairdressingObjDetail_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim i As Integer = 0
        Dim w As Integer = 0
        ' The last column takes the width the others leave, less 20: columns of 100, 125, 100 and
        ' 150 in a list 700 wide give 700 - 475 - 20 = 205. The list needs at least one column, as
        ' the last index is Count - 1.
        For i = 0 To ListView1.Columns.Count - 2
            w = w + ListView1.Columns(i).Width
        Next
        ListView1.Columns(ListView1.Columns.Count - 1).Width = ListView1.Width - w - 20
    End Sub

    Private Sub HairdressingObjDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MainFrm.ToolMenuAdd = Me.添加AToolStripMenuItem
        MainFrm.ToolMenuEdit = Me.修改EToolStripMenuItem
        MainFrm.ToolMenuDel = Me.删除DToolStripMenuItem
        MainFrm.ToolMenuDetailed = Me.详细XToolStripMenuItem
        MainFrm.ToolMenuPrint = Me.打印PToolStripMenuItem
        MainFrm.ToolMenuFind = Me.查找FToolStripMenuItem
        MainFrm.ToolMenuReFresh = Me.刷新RToolStripMenuItem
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

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Context entries 1, 2 and 4 are found by position, so they depend on the menu's item
        ' order; they are set only on a right click and stay usable only while a row is selected.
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
        ' Runs for any mouse button: edit and delete follow the selection, add stays on, and find
        ' and print keep whatever state they already had when copied to the Links.
        If ListView1.SelectedItems.Count > 0 Then
            MainFrm.ToolDel.Enabled = True
            MainFrm.ToolEdit.Enabled = True
            MainFrm.ToolAdd.Enabled = True
        Else
            MainFrm.ToolDel.Enabled = False
            MainFrm.ToolEdit.Enabled = False
            MainFrm.ToolAdd.Enabled = True
        End If
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
            Dim Sql As String
            Dim ObjKey As String
            ' The focused item supplies the key, not each selected one; quotes in it are doubled
            ' so the value stays inside the SQL string literal.
            ObjKey = Trim(ListView1.FocusedItem.Text & "")
            Sql = "delete * from 美容项目 where 项目编号=" & "'" & Replace(ObjKey, "'", "''") & "'"
            ' A positive count means a row was removed, so edit and delete go off and the timer
            ' schedules the reload; a count of 0 shows the failure message and leaves the list
            ' unchanged.
            If OperatData.DeleteRecords(Sql) > 0 Then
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

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' The reload leaves no row picked, so edit and delete and their side links go off.
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        Timer1.Enabled = True
    End Sub

    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Dim Sql As String
        ' The editor is shown before its fields are filled; if no 美容项目 row matches, its boxes keep
        ' whatever the editor set and IsAddRecord is left untouched.
        Dim OpenEdit As New HairdressingEdit
        OpenEdit.Show()
        ' Same quote doubling as in delete, keyed on the focused row's service number.
        Sql = "select 项目编号,项目名称,工时,标准价 ,最低价,计费方式,保养周期,备注  from 美容项目 Where 项目编号=" & "'" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim objread As OleDbDataReader = OperatData.GetRecords(Sql)
        If objread.Read Then
            ' Each value is appended to "" so a null column fills its box with empty text instead
            ' of raising an error.
            OpenEdit.ObjID.Text = objread("项目编号") & ""
            OpenEdit.ObjName.Text = objread("项目名称") & ""
            OpenEdit.CmbJobTime.Text = objread("工时") & ""
            OpenEdit.StandardValue.Text = objread("标准价") & ""
            OpenEdit.MinValue.Text = objread("最低价") & ""
            OpenEdit.CmbComputStyle.Text = objread("计费方式") & ""
            OpenEdit.CmbMaintainPeriod.Text = objread("保养周期") & ""
            OpenEdit.Explain.Text = objread("备注") & ""
            ' IsAddRecord False marks this as an edit, and KeyString keeps the number as read,
            ' apart from the ObjID box the user may change.
            OpenEdit.IsAddRecord = False
            OpenEdit.KeyString = objread("项目编号") & ""
        End If
        ' Closed whether or not a row was found.
        objread.Close()
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        ' A fresh editor with no fields, key or IsAddRecord set from here.
        Dim OpenEdit As New HairdressingEdit
        OpenEdit.Show()
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        ' Five widths for the five list columns, in the order of the header text passed next; the
        ' printed rows come from GetListViewAll over the whole ListView1.
        MainFrm.PrinterFieldsSize("100,125,100,150,80", 5)
        MainFrm.Printer("美容记录项目统计", "项目编号          项目名称             次数                 总额(未折)                    计费方式", GetListViewAll(ListView1))
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub
End Class
