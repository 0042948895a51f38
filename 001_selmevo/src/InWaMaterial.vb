Imports Almenex
Imports System.Data
Imports System.Data.OleDb
Public Class InWaMaterial
    ''' <summary>
    ''' Shared data-access object; Timer1_Tick uses it for the per-row purchase, sales and transfer
    ''' totals.
    ''' </summary>
    Private OperatData As New Operation(Connection.Connect)
    '定义成Public类型，以提供其它窗体使用
    Public SQLStr As String = "1=1"
    ''' <summary>
    ''' Rebuilds ListView1 from the four selected columns. Column 0 becomes the item text and
    ''' columns 1 to 3 become subitems. Three blank subitems are then added for the totals that
    ''' Timer1_Tick computes.
    ''' </summary>
    Public Sub FillData()
        Dim SQL As String
        SQL = "select 编号,名称,品牌,型号  from 配件材料 Where " & Me.SQLStr
        Try
            Dim da As New OleDbDataAdapter(SQL, Connection.Connect)
            Dim ds As New DataSet
            da.Fill(ds)
            Dim iRowCount, J As Integer
            ' Clearing happens only after Fill succeeds, so a failed query leaves the previous
            ' rows on screen.
            ListView1.Items.Clear()
            For iRowCount = 0 To ds.Tables(0).Rows.Count - 1
                Dim Strl As String = Trim(ds.Tables(0).Rows(iRowCount).Item(0))
                '显示商品编号
                Dim LvItem As New ListViewItem(Strl, iRowCount)
                '显示其他分类信息
                For J = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns a DBNull cell into an empty string before IsNumeric and
                    ' Trim. Numeric text is shown through CDbl, so "007" displays as "7".
                    If IsNumeric(Trim(ds.Tables(0).Rows(iRowCount).Item(J) & "")) = True Then
                        LvItem.SubItems.Add(CDbl(ds.Tables(0).Rows(iRowCount).Item(J) & ""))
                    Else
                        LvItem.SubItems.Add(Trim(ds.Tables(0).Rows(iRowCount).Item(J) & ""))
                    End If
                Next
                ' These placeholders create subitem indices 4, 5 and 6. Timer1_Tick writes into
                ' those indices and would fail on rows that lack them.
                LvItem.SubItems.Add(" ")
                LvItem.SubItems.Add(" ")
                LvItem.SubItems.Add(" ")
                ListView1.Items.AddRange(New ListViewItem() {LvItem})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Re-registers this window's menu items, timer and list with MainFrm each time it gains focus,
    ''' so the shared toolbar acts on it. Add, Delete and Edit stay off; Find and Print are on.
    ''' Unlike Load, it does not copy these states into Tools1 and Tools2.
    ''' </summary>
    Private Sub InWaMaterial_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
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
        MainFrm.ToolFind.Enabled = True
        MainFrm.ToolPrint.Enabled = True
    End Sub

    ''' <summary>
    ''' Drops every reference MainFrm holds to this form so toolbar actions cannot reach a closed
    ''' window. It then disables all buttons and mirrors that into the Link entries.
    ''' </summary>
    Private Sub InWaMaterial_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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

        ' Link slots 1 to 4 of Tools1 and slot 4 of Tools2 copy the enabled flags just set.
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    Private Sub InWaMaterial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        MainFrm.ToolFind.Enabled = True
        MainFrm.ToolPrint.Enabled = True

        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    ''' <summary>
    ''' Acts as a one-shot refresh. The timer switches itself off first so a slow reload is not
    ''' re-entered by the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        FillData()
        Dim i As Integer
        For i = 0 To ListView1.Items.Count - 1
            ' Quotes in the code are doubled so it stays inside the string literal. Val turns an
            ' empty result into 0. Each query puts the sum in the first column.
            ListView1.Items.Item(i).SubItems(4).Text = Val(OperatData.GetUniqueValue("select sum(数量) ,配件编号 from 采购配件材料 where 配件编号='" & Replace(ListView1.Items(i).SubItems.Item(0).Text, "'", "''") & "' group by 配件编号"))
            ' Outgoing quantity is sales plus transfers. For example, sales of 3 and transfers of
            ' 2 give 5.
            ListView1.Items.Item(i).SubItems(5).Text = Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 销售记录材料 where 材料编号='" & Replace(ListView1.Items(i).SubItems.Item(0).Text, "'", "''") & "' group by 材料编号")) + Val(OperatData.GetUniqueValue("select sum(数量) ,材料编号 from 调拨记录材料 where 材料编号='" & Replace(ListView1.Items(i).SubItems.Item(0).Text, "'", "''") & "' group by 材料编号"))
            ' Stock equals purchased minus outgoing. For example, 10 purchased minus 5 outgoing
            ' gives 5, and the result can go negative.
            ListView1.Items.Item(i).SubItems(6).Text = Val(ListView1.Items.Item(i).SubItems(4).Text) - Val(ListView1.Items.Item(i).SubItems(5).Text)
        Next
    End Sub

    ''' <summary>
    ''' Stretches the last column over the remaining width, less 20 pixels. For example, a 700-pixel
    ''' list whose other columns total 520 gets a 160-pixel last column.
    ''' </summary>
    Private Sub InWaMaterial_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim i As Integer = 0
        Dim j As Integer = 0
        For i = 0 To ListView1.Columns.Count - 2
            j = j + ListView1.Columns(i).Width
        Next
        ListView1.Columns(ListView1.Columns.Count - 1).Width = ListView1.Width - j - 20
    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If ListView1.SelectedItems.Count > 0 Then
            ' Runs the second context-menu entry for the selected row.
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' Refresh is deferred to Timer1_Tick rather than calling FillData here.
        Timer1.Enabled = True
    End Sub

    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        Dim FormToRun As InWaMaterialFind   '声明一个窗体
        FormToRun = New InWaMaterialFind    '创建窗体
        ' The find dialog is modal and owned by this form.
        FormToRun.ShowDialog(Me)         '模态方式显示窗体 
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        ' The seven widths match the seven list columns: code, three detail columns and three
        ' computed totals.
        MainFrm.PrinterFieldsSize("80,95,75,90,90,90,90", 7)
        MainFrm.Printer("库存统计", "材料编号    材料名称        品牌           规格              采购量          出库量           库存量", GetListViewAll(ListView1))
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

End Class
