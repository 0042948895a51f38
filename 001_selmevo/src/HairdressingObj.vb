' Lists the rows of table 美容项目 in ListView1 and shows the focused row's fields in the detail
' boxes. It offers add, edit, delete, refresh and print through its menu items. On Load and on
' each activation, the form hands its menu items, Timer1 and ListView1 to MainFrm's shared slots
' and sets MainFrm's toolbar buttons and their Link mirrors; on close it clears them again.
' Reloads are never run directly: delete and refresh enable Timer1, whose tick turns itself off
' and calls FillData.
Imports Almenex
Imports System.Data.OleDb

Public Class HairdressingObj
    ''' <summary>
    ''' Shared by the click, edit and delete handlers for single-record reads and deletes. FillData
    ''' instead builds its own adapter on the same Access.Connection.Connect.
    ''' </summary>
    Dim OperatData As New Operation(Access.Connection.Connect)
    Sub FillData()
        Dim Adapter As OleDb.OleDbDataAdapter
        Dim Ssql = "select 项目编号,项目名称,工时,标准价 ,最低价,计费方式,保养周期,备注 from 美容项目"
        Try
            ' If Fill fails, the old list stays, because Clear runs only after it. A failure
            ' inside the loop leaves the rows added so far.
            Adapter = New OleDb.OleDbDataAdapter(Ssql, Access.Connection.Connect)
            Dim MyDs As New DataSet
            Adapter.Fill(MyDs)
            ListView1.Items.Clear()
            Dim Row, Col As Integer
            For Row = 0 To MyDs.Tables(0).Rows.Count - 1
                ' Column 0 becomes the item text, and Row is passed as the image index. A null key
                ' fails CStr and falls into the Catch below.
                Dim Item = New ListViewItem(Trim(CStr(MyDs.Tables(0).Rows(Row).Item(0))), Row)
                For Col = 1 To MyDs.Tables(0).Columns.Count - 1
                    ' Appending "" turns DBNull into an empty string. The prices (columns 3 and 4)
                    ' are rewritten through CDbl, so "35.50" shows as "35.5"; text of digits
                    ' keeps its leading zeros.
                    If Col >= 3 And Col <= 4 And IsNumeric(Trim(CStr(MyDs.Tables(0).Rows(Row).Item(Col) & ""))) Then
                        Item.SubItems.Add(CStr(CDbl(MyDs.Tables(0).Rows(Row).Item(Col) & "")))
                    Else
                        Item.SubItems.Add(Trim(CStr(MyDs.Tables(0).Rows(Row).Item(Col) & "")))
                    End If
                Next Col
                ListView1.Items.AddRange(New ListViewItem() {Item})
            Next Row
        Catch ex As Exception
            ' Every failure, whether connection, query or conversion, ends here with the same
            ' message.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling first makes each enable of Timer1 cause exactly one reload.
        Timer1.Enabled = False
        Call FillData()
    End Sub
    Private Sub HairdressingObj_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Repeats Load's assignments on every activation, so MainFrm's slots name this form's
        ' items and list whenever it becomes active. Edit and delete start disabled even if a row
        ' is selected, and come back on the next mouse-up in the list.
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
        ' The Link slots mirror the buttons: Tools1 index 1 is add, 2 is edit, 3 is delete, 4 is
        ' find, and Tools2 index 4 is print. They copy the Enabled values, so they must be written
        ' after those.
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    Private Sub HairdressingObj_FormClosed(ByVal sender As Object, _
                                           ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                                           Handles Me.FormClosed
        ' Setting every slot to Nothing and all five buttons off leaves MainFrm holding none of
        ' this closed form's controls.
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
    Private Sub HairdressingObj_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Gives the last column whatever width the others leave, minus 20. For example, a 700-wide
        ' list whose other columns total 560 gets a 120-wide last column.
        Dim i As Integer = 0
        Dim W As Integer = 0
        For i = 0 To ListView1.Columns.Count - 2
            W = W + ListView1.Columns(i).Width
        Next
        ListView1.Columns(ListView1.Columns.Count - 1).Width = ListView1.Width - W - 20
    End Sub
    Private Sub HairdressingObj_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.Load
        ' Load does not call FillData itself; a reload happens only when Timer1 ticks.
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
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        If ListView1.FocusedItem Is Nothing Then Exit Sub
        ' Quotes in the key are doubled so that a key with an apostrophe stays inside the string
        ' literal.
        Dim Ssql As String = "select 项目编号,项目名称,工时,标准价 ,最低价,计费方式,保养周期,备注 " & _
        " from 美容项目 Where 项目编号='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim OleRst As OleDbDataReader
        OleRst = OperatData.GetRecords(Ssql)
        ' Only the first matching row is read. When there is no match, the boxes keep their
        ' previous values. Appending "" turns DBNull fields into empty text.
        If OleRst.Read = True Then
            ObjID.Text = OleRst("项目编号") & ""
            ObjName.Text = OleRst("项目名称") & ""
            CmbJobTime.Text = OleRst("工时") & ""
            StandardValue.Text = OleRst("标准价") & ""
            MinValue.Text = OleRst("最低价") & ""
            CmbComputStyle.Text = OleRst("计费方式") & ""
            CmbMaintainPeriod.Text = OleRst("保养周期") & ""
            Explain.Text = OleRst("备注") & ""
        End If
        OleRst.Close()
    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ' Lets arrow-key moves through the list refresh the detail boxes the same way a click
        ' does.
        Call ListView1_Click(sender, e)
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' On a right-click only, context items 1, 2 and 4 follow whether a row is selected. The
        ' toolbar edit and delete buttons follow the selection on any button.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
                Me.ContextMenuStrip1.Items(1).Enabled = True
                Me.ContextMenuStrip1.Items(2).Enabled = True
                Me.ContextMenuStrip1.Items(4).Enabled = True
            Else
                Me.ContextMenuStrip1.Items(1).Enabled = False
                Me.ContextMenuStrip1.Items(2).Enabled = False
                Me.ContextMenuStrip1.Items(4).Enabled = False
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

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        If MsgBox("确认要删除这条记录吗？", vbYesNo + vbQuestion, "删除") = vbYes Then
            ' Deletes the focused row, which may differ from the selected one.
            Dim strkey As String = Trim(ListView1.FocusedItem.Text & "")
            ' Only a count above zero counts as success. Success turns off edit and delete, since
            ' the row is gone, and schedules a reload through Timer1.
            If OperatData.DeleteRecords("delete * from 美容项目 where 项目编号='" & Replace(strkey, "'", "''") & "'") > 0 Then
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
        Dim Ssql As String
        Dim EditForm As HairdressingEdit = New HairdressingEdit()
        ' The edit form is shown first and filled afterward.
        EditForm.Show()
        Ssql = "select 项目编号,项目名称,工时,标准价 ,最低价,计费方式,保养周期,备注 " & _
        " from 美容项目 Where 项目编号='" & Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") & "'"
        Dim OleRst As OleDbDataReader
        OleRst = OperatData.GetRecords(Ssql)
        If OleRst.Read = True Then
            EditForm.ObjID.Text = OleRst("项目编号") & ""
            EditForm.ObjName.Text = OleRst("项目名称") & ""
            EditForm.CmbJobTime.Text = OleRst("工时") & ""
            EditForm.StandardValue.Text = OleRst("标准价") & ""
            EditForm.MinValue.Text = OleRst("最低价") & ""
            EditForm.CmbComputStyle.Text = OleRst("计费方式") & ""
            EditForm.CmbMaintainPeriod.Text = OleRst("保养周期") & ""
            EditForm.Explain.Text = OleRst("备注") & ""
            ' KeyString keeps the key as read, separate from the ObjID box, which the user may
            ' change. If no row is read, the form stays blank and IsAddRecord keeps its default.
            EditForm.IsAddRecord = False
            EditForm.KeyString = OleRst("项目编号") & ""
        End If
        OleRst.Close()
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        ' Sets neither IsAddRecord nor KeyString, so both keep whatever defaults HairdressingEdit
        ' gives them.
        Dim EditForm As HairdressingEdit = New HairdressingEdit()
        EditForm.Show()
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        ' Seven widths for seven printed columns, matching the count 7. The header names the first
        ' seven of the eight queried columns and leaves out 备注.
        MainFrm.PrinterFieldsSize("80,95,75,80,80,90,60", 7)
        MainFrm.Printer("美容项目", "项目编号    项目名称        工时        标准价          最低价        计费方式       保养周期", ListView1)
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
End Class
