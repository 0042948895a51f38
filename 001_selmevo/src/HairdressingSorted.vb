' Shows a ranking of service items in a list, one row per item code and name, with summed counts
' and totals from the records table, highest total first. Loading is deferred: Timer1 ticks, turns
' itself off and calls FillData, and the refresh menu only re-enables the timer. On Load and
' Activated the form hands its menu items, timer and list to MainFrm and sets which toolbar
' buttons are usable. On close it clears those references. Printing passes the list contents to
' MainFrm with fixed column widths.
Imports System.Data.OleDb
Public Class HairdressingSorted


    Dim OperatData As New Almenex.Operation(Access.Connection.Connect)

    Public Sub FillData()
        ' The query yields four columns (code, name, summed count, summed total), so the list
        ' needs matching columns. A code stored with two different names gives two rows.
        Dim SQL As String = "select 项目编号,项目名称,sum(次数),sum(总额)  from 美容记录项目 Group by 项目编号,项目名称 order by sum(总额) Desc"
        Try
            Dim Adpt As New OleDb.OleDbDataAdapter(SQL, Access.Connection.Connect)
            Dim DS1 As New DataSet
            Adpt.Fill(DS1)
            ListView1.Items.Clear() '清空数据
            Dim i, j As Integer

            For i = 0 To DS1.Tables(0).Rows.Count - 1 Step 1

                ' Column 0 becomes the item text, and the row index i is also passed as the item's
                ' image index.
                Dim Item As New ListViewItem(Trim(DS1.Tables(0).Rows(i).Item(0)), i)
                '创建第i行数据
                For j = 1 To DS1.Tables(0).Columns.Count - 1 Step 1
                    ' Appending "" turns a database null into an empty string. That fails
                    ' IsNumeric and goes to the Else branch as a blank cell.
                    If IsNumeric(Trim(DS1.Tables(0).Rows(i).Item(j) & "")) Then
                        ' Numbers are re-rendered through CDbl, so a stored total such as 12.50
                        ' shows as 12.5.
                        Item.SubItems.Add(CStr(CDbl(DS1.Tables(0).Rows(i).Item(j) & "")))
                    Else
                        Item.SubItems.Add(Trim(DS1.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {Item})
            Next i

        Catch ex As Exception
            ' Any failure lands here, even one partway through the loop. The list is then left
            ' cleared or only partly filled.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    ''' <summary>
    ''' Timer1 starts enabled, so the first tick loads the list once after the form opens. It first
    ''' turns itself off, so the list is not reloaded over and over.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Call FillData()
    End Sub

    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' The reload happens on the timer's next tick, not here, and it goes through the tick
        ' handler's path.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Four widths, one per list column; the rows go with their 合计 row.
    ''' </summary>
    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click, ToolPrint.Click
        MainFrm.PrinterFieldsSize("93,110,90,120", 4)
        ' The four heading labels line up with the four query columns. The printed rows come from
        ' GetListViewAll.
        MainFrm.Printer("美容项目排行榜", "编号                        名称                              服务次数              总额(未折)", GetListViewAll(ListView1))
    End Sub

    Private Sub HairdressingSorted_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated repeats Load's registration, so MainFrm's shared references point back at this
        ' form whenever it becomes active. Unlike Load, it turns MainFrm's find button on.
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
        MainFrm.ToolEdit.Enabled = False '关闭的  编辑勤禁止
        MainFrm.ToolFind.Enabled = True '打开的  查找全打开
        MainFrm.ToolPrint.Enabled = True

        ' The form's own toolbar leaves only print usable; find stays off here even while
        ' MainFrm's find is on.
        Me.ToolAdd.Enabled = False
        Me.ToolDel.Enabled = False
        Me.ToolEdit.Enabled = False '关闭的  编辑勤禁止
        Me.ToolFind.Enabled = False
        Me.ToolPrint.Enabled = True

    End Sub

    Private Sub HairdressingSorted_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' After close MainFrm holds no reference to this form's menu items, timer or list, and all
        ' five of its toolbar buttons are disabled.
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
        MainFrm.ToolEdit.Enabled = False '关闭的  编辑勤禁止
        MainFrm.ToolFind.Enabled = False
        MainFrm.ToolPrint.Enabled = False
    End Sub

    Private Sub HairdressingSorted_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        MainFrm.ToolEdit.Enabled = False '关闭的  编辑勤禁止
        MainFrm.ToolFind.Enabled = False
        MainFrm.ToolPrint.Enabled = True
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub

    Private Sub ToolHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolHelp.Click
        ' The help file is looked up in the application's start folder, with the parent control as
        ' the owner.
        Help.ShowHelp(Me.Parent, Application.StartupPath & "\美容美发.chm")
    End Sub

End Class
