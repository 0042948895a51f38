''' <summary>
''' Builds a four-row money summary. On each timer tick the form queries the purchase, sales,
''' transfer and beauty record tables through one shared Operation object, fills ListView1, and then
''' rewrites the 财务统计 table from the rows it shows. Load and Activated give MainFrm this form's menu
''' items, Timer1 and ListView1, and set the toolbars so only printing is enabled. Closing clears
''' those references and turns printing off again. Refresh and Print both act through these same
''' handles: refresh re-enables the timer, and print passes ListView1 to MainFrm's printer routine.
''' </summary>
Public Class CountMoney
    ''' <summary>
    ''' Created with Access.Connection.Connect when the form is built. Every count, sum, delete and
    ''' insert in this form goes through this single object.
    ''' </summary>
    Dim OperatData As New Almenex.Operation(Access.Connection.Connect)

    ''' <summary>
    ''' Runs each time the form regains focus. It repeats the registration from Load so MainFrm
    ''' again points at this form's menus, timer and list, and it resets MainFrm's toolbar and this
    ''' form's own toolbar to print-only.
    ''' </summary>
    Private Sub CountMoney_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        MainFrm.ToolMenuAdd = 添加AToolStripMenuItem
        MainFrm.ToolMenuEdit = 修改EToolStripMenuItem
        MainFrm.ToolMenuDel = 删除DToolStripMenuItem
        MainFrm.ToolMenuDetailed = 详细XToolStripMenuItem
        MainFrm.ToolMenuPrint = 打印PToolStripMenuItem
        MainFrm.ToolMenuFind = 查找FToolStripMenuItem
        MainFrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        MainFrm.ToolMenuTimer = Timer1
        MainFrm.ToolMenuListView = ListView1
        MainFrm.ToolAdd.Enabled = False
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.ToolFind.Enabled = False
        MainFrm.ToolPrint.Enabled = True
        Me.ToolAdd.Enabled = False
        Me.ToolDel.Enabled = False
        Me.ToolEdit.Enabled = False
        Me.ToolFind.Enabled = False
        Me.ToolPrint.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets every handle MainFrm holds for this form back to Nothing, so it keeps no controls of
    ''' the closed form. Unlike Activated, this also disables Print.
    ''' </summary>
    Private Sub CountMoney_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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
    End Sub

    Private Sub CountMoney_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MainFrm.ToolMenuAdd = 添加AToolStripMenuItem
        MainFrm.ToolMenuEdit = 修改EToolStripMenuItem
        MainFrm.ToolMenuDel = 删除DToolStripMenuItem
        MainFrm.ToolMenuDetailed = 详细XToolStripMenuItem
        MainFrm.ToolMenuPrint = 打印PToolStripMenuItem
        MainFrm.ToolMenuFind = 查找FToolStripMenuItem
        MainFrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        MainFrm.ToolMenuTimer = Timer1
        MainFrm.ToolMenuListView = ListView1
        MainFrm.ToolAdd.Enabled = False
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.ToolFind.Enabled = False
        MainFrm.ToolPrint.Enabled = True
        ' Copies the enabled flags set just above into the link slots. Tools1 slots 1 to 4 receive
        ' False, and Tools2 slot 4 receives True.
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled

        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes each tick run the calculation exactly once, until
        ' refresh turns the timer back on.
        Timer1.Enabled = False
        ListView1.Items.Clear()
        Dim i As Integer
        For i = 0 To 3
            ' Each row has its text plus four blank subitems, giving five cells, and uses the row
            ' number as its image index. Only cells 0 to 3 are filled below.
            Dim lv1 As New ListViewItem(" ", i)
            Dim j As Integer
            For j = 1 To 4
                lv1.SubItems.Add(" ")
            Next
            ListView1.Items.AddRange(New ListViewItem() {lv1})
        Next i
        ListView1.Items.Item(0).SubItems(0).Text = "采购"
        ListView1.Items.Item(0).SubItems(2).Text = "付出"
        ' Count(*) is checked before summing. When the table has rows, the sum of 总额 goes to cell
        ' 1 and the paid or received sum goes to cell 3. For an empty 采购记录, both cells show "0"
        ' and the sums are never queried.
        If OperatData.GetUniqueValue("Select Count(*) from 采购记录") > 0 Then
            ListView1.Items.Item(0).SubItems(1).Text = OperatData.GetUniqueValue("select sum(总额) from 采购记录 ")
            ListView1.Items.Item(0).SubItems(3).Text = OperatData.GetUniqueValue("select sum(已付) from 采购记录 ")
        Else
            ListView1.Items.Item(0).SubItems(1).Text = "0"
            ListView1.Items.Item(0).SubItems(3).Text = "0"
        End If
        ListView1.Items.Item(1).SubItems(0).Text = "销售"
        ListView1.Items.Item(1).SubItems(2).Text = "收入"
        If OperatData.GetUniqueValue("Select Count(*) from 销售记录") > 0 Then
            ListView1.Items.Item(1).SubItems(1).Text = OperatData.GetUniqueValue("select sum(总额) from 销售记录 ")
            ListView1.Items.Item(1).SubItems(3).Text = OperatData.GetUniqueValue("select sum(已收) from 销售记录 ")
        Else
            ListView1.Items.Item(1).SubItems(1).Text = "0"
            ListView1.Items.Item(1).SubItems(3).Text = "0"
        End If
        ListView1.Items.Item(2).SubItems(0).Text = "调拨"
        ListView1.Items.Item(2).SubItems(2).Text = "自用"

        ' Transfers sum only 总额. Cell 3 is "0" in both branches.
        If OperatData.GetUniqueValue("Select Count(*) from 调拨记录") > 0 Then
            ListView1.Items.Item(2).SubItems(1).Text = OperatData.GetUniqueValue("select sum(总额) from 调拨记录 ")
            ListView1.Items.Item(2).SubItems(3).Text = "0"
        Else
            ListView1.Items.Item(2).SubItems(1).Text = "0"
            ListView1.Items.Item(2).SubItems(3).Text = "0"
        End If
        ListView1.Items.Item(3).SubItems(0).Text = "美容"
        ListView1.Items.Item(3).SubItems(2).Text = "收入"

        If OperatData.GetUniqueValue("Select Count(*) from 美容记录") > 0 Then
            ListView1.Items.Item(3).SubItems(1).Text = OperatData.GetUniqueValue("select sum(总额) from 美容记录 ")
            ListView1.Items.Item(3).SubItems(3).Text = OperatData.GetUniqueValue("select sum(已收) from 美容记录 ")
        Else
            ListView1.Items.Item(3).SubItems(1).Text = "0"
            ListView1.Items.Item(3).SubItems(3).Text = "0"
        End If
        ' Deleting first and then inserting one row per list item leaves 财务统计 holding exactly the
        ' four rows now on screen.
        OperatData.DeleteRecords("Delete * from 财务统计")
        For i = 0 To ListView1.Items.Count - 1
            ' Cells 0 and 2 are written inside quotes as text, while cells 1 and 3 are spliced in
            ' without quotes. An empty purchase table, for example, gives the values
            ' ('采购',0,'付出',0).
            OperatData.InsertRecords("Insert into 财务统计 (项目用途,金额,类型,交易) Values ( '" _
                                 & ListView1.Items.Item(i).SubItems(0).Text & "'," _
                                 & ListView1.Items.Item(i).SubItems(1).Text & ",'" _
                                 & ListView1.Items.Item(i).SubItems(2).Text & "'," _
                                 & ListView1.Items.Item(i).SubItems(3).Text & ")")
        Next
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click, ToolPrint.Click
        ' Field sizes are set before printing. Printer then receives the title, a spaced header
        ' line for the four columns, and ListView1.
        MainFrm.PrinterFieldsSize("99,96,91,106", 4)
        MainFrm.Printer("财务统计", "项目用途          金额              类型             交易", ListView1)
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' Refresh only re-enables Timer1. The totals and the 财务统计 table are recalculated on the
        ' next tick, not at once.
        Timer1.Enabled = True
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Repeats the link copy from Load after every mouse release on the list.
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled

        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub ToolHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolHelp.Click
        ' Opens the help file in the application's startup folder, with the form's parent as the
        ' owner control.
        Help.ShowHelp(Me.Parent, Application.StartupPath & "\美容美发.chm")
    End Sub
End Class
