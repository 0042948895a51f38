' Shows a grid of hairdressing record items loaded from the database, and lends this form's menu
' items, timer and list to MainFrm so the main window's shared toolbar can act on them. Load and
' Activated register those controls and set which toolbar buttons are on, and FormClosed clears
' them again. Refresh and delete never reload the list directly: they switch on Timer1, whose Tick
' turns itself off and calls FillData. Add and edit open HairdressingEdit, and edit first fills it
' from the 美容项目 table through OperatData. After every change to a toolbar button, Tools1.Link and
' Tools2.Link are set to match it.
Imports System.Data.OleDb

Public Class HairdressingObjList

    ''' <summary>
    ''' Built once for each form instance on Access.Connection.Connect, and shared by the delete and
    ''' edit handlers.
    ''' </summary>
    Dim OperatData As New Almenex.Operation(Access.Connection.Connect)
    '从数据库中填充数据
    Public Sub FillData()
        Dim strSQL As String
        ' The column order matters elsewhere: column 0 becomes the item text that delete and edit
        ' read back as the key, columns 2 to 5 get numeric formatting below, and the print header
        ' lists the same eight columns in this order.
        strSQL = "select  项目编号,项目名称,次数,单价,折扣,总额,计费方式,日期 from 美容记录项目详细"
        Try
            '创建数据适配器
            Dim da As New OleDbDataAdapter(strSQL, Access.Connection.Connect)
            Dim ds As New DataSet()
            da.Fill(ds)
            Dim item As ListViewItem
            Dim i, j As Integer
            '清空ListView
            ListView1.Items.Clear()
            '遍历数据集中的记录集
            For i = 0 To ds.Tables(0).Rows.Count - 1
                '向第一列添加内容
                item = New ListViewItem(Trim(CStr(ds.Tables(0).Rows(i).Item(0))), i)
                '向第二.三.N列添加内容
                For j = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns DBNull into an empty string. The numbers (columns 2 to 5)
                    ' are passed through CDbl, so "35.50" shows as "35.5"; text of digits keeps
                    ' its leading zeros.
                    If j >= 2 And j <= 5 And IsNumeric(Trim(CStr(ds.Tables(0).Rows(i).Item(j) & ""))) Then
                        item.SubItems.Add(CStr(CDbl(ds.Tables(0).Rows(i).Item(j) & "")))
                    Else
                        item.SubItems.Add(Trim(CStr(ds.Tables(0).Rows(i).Item(j) & "")))
                    End If
                Next
                '将行添加到ListView中
                ListView1.Items.AddRange(New ListViewItem() {item})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off before loading makes each tick one-shot, so each time the timer is
        ' enabled the list reloads once.
        Timer1.Enabled = False
        FillData()
    End Sub

    Private Sub HairdressingObjList_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Repeats the Load registration so that when this window becomes active again, MainFrm's
        ' shared slots point back at its controls; whichever form was activated last owns them.
        MainFrm.ToolMenuAdd = 添加AToolStripMenuItem
        MainFrm.ToolMenuEdit = 修改EToolStripMenuItem
        MainFrm.ToolMenuDel = 删除DToolStripMenuItem
        MainFrm.ToolMenuDetailed = 详细XToolStripMenuItem
        MainFrm.ToolMenuPrint = 打印PToolStripMenuItem
        MainFrm.ToolMenuFind = 查找FToolStripMenuItem
        MainFrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        MainFrm.ToolMenuTimer = Timer1
        MainFrm.ToolMenuListView = ListView1

        ' Edit and delete start off because no row is selected yet; MouseUp turns them on.
        MainFrm.ToolAdd.Enabled = True
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.ToolFind.Enabled = False
        MainFrm.ToolPrint.Enabled = True
        ' Tools1 slots 1 to 4 follow Add, Edit, Delete and Find, and Tools2 slot 4 follows Print.
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled

    End Sub

    Private Sub HairdressingObjList_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releasing the references stops MainFrm from acting on this closed form's controls.
        MainFrm.ToolMenuAdd = Nothing
        MainFrm.ToolMenuEdit = Nothing
        MainFrm.ToolMenuDel = Nothing
        MainFrm.ToolMenuDetailed = Nothing
        MainFrm.ToolMenuPrint = Nothing
        MainFrm.ToolMenuFind = Nothing
        MainFrm.ToolMenuReFresh = Nothing
        MainFrm.ToolMenuTimer = Nothing
        MainFrm.ToolMenuListView = Nothing

        ' With no list window open, every shared toolbar action is disabled.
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

    Private Sub HairdressingObjList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim i, TotalWidth As Integer
        TotalWidth = 0
        ' Adds up the widths of every column except the last. The last one then takes the
        ' remaining width less 20; for example, a list 700 wide with 580 used gives it 100.
        For i = 0 To ListView1.Columns.Count - 2
            TotalWidth = TotalWidth + ListView1.Columns(i).Width
        Next i
        ListView1.Columns(ListView1.Columns.Count - 1).Width = ListView1.Width - TotalWidth - 20
    End Sub

    ''' <summary>
    ''' Does the same registration as Activated, so the toolbar is correct even before the first
    ''' activation.
    ''' </summary>
    Private Sub HairdressingObjList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp

        ' Only context menu items 1, 2 and 4 follow the selection; the other entries are left as
        ' they are.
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
        ' This runs for any mouse button, and Add stays on whether or not a row is selected.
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
        Dim ID As String
        If MsgBox("确认要删除这条记录吗？", vbQuestion + vbYesNo, "删除") = vbYes Then
            ' The key comes from the focused row's text, which is column 0 (项目编号).
            ID = Trim(ListView1.FocusedItem.Text + "")
            ' Quotes in the key are doubled for the SQL literal, so A'1 becomes 'A''1'. A count
            ' above zero counts as success, and the reload is then left to the timer tick.
            If OperatData.DeleteRecords("delete * from 美容项目 where 项目编号='" + Replace(ID, "'", "''") + "'") > 0 Then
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
        ' The reload itself happens on the next Timer1 tick, through FillData.
        Timer1.Enabled = True
    End Sub

    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Dim ID, strSQL As String
        Dim dr As OleDbDataReader
        Dim ObjForm As New HairdressingEdit
        ' The edit form is shown before its fields are filled. If no row matches, it stays open
        ' with its fields, IsAddRecord and KeyString untouched.
        ObjForm.Show()
        ID = Trim(ListView1.FocusedItem.Text + "")
        ' Looks up the full record in 美容项目 by the same 项目编号 that the list shows.
        strSQL = "select 项目编号,项目名称,工时,标准价 ,最低价,计费方式,保养周期,备注  from 美容项目 Where 项目编号='" + Replace(ID, "'", "''") + "'"
        dr = OperatData.GetRecords(strSQL)
        If dr.Read() Then
            ObjForm.ObjID.Text = dr.Item("项目编号") & ""
            ObjForm.ObjName.Text = dr.Item("项目名称") & ""
            ObjForm.CmbJobTime.Text = dr.Item("工时") & ""
            ObjForm.StandardValue.Text = dr.Item("标准价") & ""
            ObjForm.MinValue.Text = dr.Item("最低价") & ""
            ObjForm.CmbComputStyle.Text = dr.Item("计费方式") & ""
            ObjForm.CmbMaintainPeriod.Text = dr.Item("保养周期") & ""
            ObjForm.Explain.Text = dr.Item("备注") & ""
            ' Marks the form as editing an existing record and keeps the original key in
            ' KeyString, so a changed 项目编号 can still find the row.
            ObjForm.IsAddRecord = False
            ObjForm.KeyString = dr.Item("项目编号") & ""
        End If
        ' Runs whether or not a row was read, so the reader is closed on both paths.
        dr.Close()

    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        ' Unlike edit, this sets neither IsAddRecord nor any fields, so the form opens in its own
        ' default state.
        Dim ObjForm As New HairdressingEdit
        ObjForm.Show()
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        ' Eight widths, one for each printed column, in the same order as the header text below.
        MainFrm.PrinterFieldsSize("85,90,75,80,80,75,75,60", 8)
        ' The header spacing is aligned by hand, and the rows come from every item in ListView1
        ' through Access.GetListViewAll.
        MainFrm.Printer("美容记录项目清单", "项目编号      项目名称      次数         单价            折扣             总额          计费方式     日期 ", Access.GetListViewAll(Me.ListView1))
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
End Class
