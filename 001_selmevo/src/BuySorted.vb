' Shows purchased parts ranked by how much was spent on them, reading from the 采购配件材料 table into
' ListView1. FillData runs the grouped query and rebuilds the list. The refresh menu does not
' reload directly: it enables Timer1, and the tick disables the timer and then calls FillData.
' Load and Activated register this form's menu items, timer and list with MainFrm, so the shared
' toolbar acts on this form. FormClosed clears those references and disables the toolbar buttons.
' Printing hands MainFrm the column widths, a title, a header line and the list contents.
Imports System.Data.OleDb
Imports Almenex
Public Class BuySorted
    Inherits System.Windows.Forms.Form
    Dim OperatData As New Operation(Access.Connection.Connect)
    '********************************************************
    '函数功能：绑定DataListView控件内容
    '********************************************************
    Public Sub FillData()
        Dim strCMD As String

        ' The query folds every purchase row into one row per part number and name, summing
        ' quantity and amount, largest total first. Its four result columns map one-to-one onto
        ' the list's columns.
        strCMD = "select 配件编号,配件名称,sum(数量),sum(总额)  from 采购配件材料" & _
            "  Group by 配件编号,配件名称 order by sum(总额) Desc"
        Try
            Dim da As New OleDbDataAdapter(strCMD, Access.Connection.Connect)
            Dim ds As New DataSet
            Dim TemIndex As Integer
            Dim ListItem As ListViewItem
            da.Fill(ds)
            ' The list is cleared only after Fill succeeds, so a failed query leaves the previous
            ' rows in place. A failure inside the loop below leaves a partly filled list.
            ListView1.Items.Clear()

            For TemIndex = 0 To ds.Tables(0).Rows.Count - 1
                ' The part number becomes the item text, and TemIndex also serves as the image
                ' index.
                ListItem = New ListViewItem(Trim(ds.Tables(0).Rows(TemIndex).Item(0)), TemIndex)
                Dim CurrentIndex As Integer
                For CurrentIndex = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns a DBNull sum into an empty string, so Trim and IsNumeric
                    ' can handle it. Numeric text goes through CDbl before display, so "12.50" is
                    ' shown as "12.5".
                    If IsNumeric(Trim(ds.Tables(0).Rows(TemIndex)(CurrentIndex) & "")) Then
                        ListItem.SubItems.Add(CDbl(Trim(ds.Tables(0).Rows(TemIndex)(CurrentIndex) & "")))
                    Else
                        ListItem.SubItems.Add(Trim(ds.Tables(0).Rows(TemIndex)(CurrentIndex) & ""))
                    End If

                Next
                ListView1.Items.AddRange(New ListViewItem() {ListItem})
            Next
        Catch ex As Exception
            ' Any exception lands here with the same message, including a bad query or a failed
            ' conversion.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first means each refresh request produces exactly one reload.
        Timer1.Enabled = False
        FillData()
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' The reload is deferred to the timer tick instead of running inside the click handler.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Four widths, one per list column; the rows go with their 合计 row.
    ''' </summary>
    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click, ToolPrint.Click
        ' Four widths, one for each of the four list columns, must be set before Printer is
        ' called.
        MainFrm.PrinterFieldsSize("93,110,90,120", 4)
        MainFrm.Printer("采购排行榜", "编号                        名称                              数量                       总额", GetListViewAll(ListView1))
    End Sub
    ''' <summary>
    ''' Registration repeats on every activation because MainFrm holds a single set of handles
    ''' shared by whichever child form is active. Find is enabled here, although Load leaves it
    ''' disabled.
    ''' </summary>
    Private Sub BuySorted_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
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

        ToolAdd.Enabled = False
        ToolDel.Enabled = False
        ToolEdit.Enabled = False
        ToolFind.Enabled = False
        ToolPrint.Enabled = True
    End Sub

    Private Sub BuySorted_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the references stops MainFrm's toolbar from acting on this closed form.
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

    Private Sub BuySorted_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
End Class
