''' <summary>
''' Lists the rows of the 配件材料 table in ListView1, shows the focused row's full record (including
''' 单位, which the list omits) in the detail fields, and opens add, edit, find and print actions.
''' While the form is loaded or active it hands its menu items, Timer1 and ListView1 to MainFrm and
''' sets the shared toolbar buttons, copying each one's Enabled state into Tools1/Tools2.Link. On
''' close it clears those references and turns the buttons off. The list is reloaded only through
''' Timer1, whose tick calls FillData, and single-row reads and the delete go through OperatData.
''' </summary>
Public Class Material
    ''' <summary>
    ''' Built once with the form on the shared connection. ListView1_Click, the edit handler and the
    ''' delete handler all use it for their single-row queries.
    ''' </summary>
    Dim OperatData As New Almenex.Operation(Access.Connection.Connect)

    Public Sub FillData()
        Dim strSQL As String
        ' The column order sets the list layout: 编号 becomes the item text and the other six fields
        ' become subitems in this order. 单位 is not selected here, so it appears only in the detail
        ' fields.
        strSQL = "select 编号,名称,品牌,型号 ,进价,售价,备注 from 配件材料"
        Try
            ' Any failure while querying or filling lands in the Catch and shows one message box.
            Dim MyAdapter As New OleDb.OleDbDataAdapter(strSQL, Access.Connection.Connect)
            Dim dataSet2 As DataSet = New DataSet()
            MyAdapter.Fill(dataSet2)
            Dim i, j As Integer
            Dim StrText As String
            ' The list is cleared only after Fill succeeds, so a failed query leaves the previous
            ' rows on screen.
            ListView1.Items.Clear()
            For i = 0 To dataSet2.Tables(0).Rows.Count - 1
                StrText = Trim(dataSet2.Tables(0).Rows(i).Item(0))
                ' The second argument is an image index, so row i gets image i.
                Dim aListViewItem As New ListViewItem(StrText, i)
                For j = 1 To dataSet2.Tables(0).Columns.Count - 1
                    ' Appending "" turns DBNull into an empty string first. Numeric text is passed
                    ' through CDbl so its display is normalised, e.g. "12.50" shows as "12.5"; any
                    ' other text is shown trimmed.
                    If IsNumeric(Trim(dataSet2.Tables(0).Rows(i).Item(j) & "")) Then
                        aListViewItem.SubItems.Add(CType(CDbl(dataSet2.Tables(0).Rows(i).Item(j) & ""), String))
                    Else
                        aListViewItem.SubItems.Add(Trim(dataSet2.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {aListViewItem})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
    ''' <summary>
    ''' Repeats the Load registration so that MainFrm points back to this form's menus whenever it
    ''' regains focus. Edit and delete always start disabled here, whatever row is still selected.
    ''' </summary>
    Private Sub Material_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        MainFrm.ToolMenuAdd = Me.添加AToolStripMenuItem
        MainFrm.ToolMenuEdit = Me.修改EToolStripMenuItem
        MainFrm.ToolMenuDel = Me.删除DToolStripMenuItem
        MainFrm.ToolMenuDetailed = Me.详细XToolStripMenuItem
        MainFrm.ToolMenuPrint = Me.打印PToolStripMenuItem
        MainFrm.ToolMenuFind = Me.查找FToolStripMenuItem
        MainFrm.ToolMenuReFresh = Me.刷新RToolStripMenuItem
        MainFrm.ToolMenuTimer = Me.Timer1
        MainFrm.ToolMenuListView = ListView1

        MainFrm.ToolAdd.Enabled = True
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.ToolFind.Enabled = True
        MainFrm.ToolPrint.Enabled = True

        ' Each Link entry mirrors the Enabled state of its button. The mirror must be rewritten
        ' after every change to a button.
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    ''' <summary>
    ''' Clears every reference MainFrm holds to this form and turns all five buttons off, so nothing
    ''' acts on the closed form.
    ''' </summary>
    Private Sub Material_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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
    ''' Identical to Material_Activated.
    ''' </summary>
    Private Sub Material_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MainFrm.ToolMenuAdd = Me.添加AToolStripMenuItem
        MainFrm.ToolMenuEdit = Me.修改EToolStripMenuItem
        MainFrm.ToolMenuDel = Me.删除DToolStripMenuItem
        MainFrm.ToolMenuDetailed = Me.详细XToolStripMenuItem
        MainFrm.ToolMenuPrint = Me.打印PToolStripMenuItem
        MainFrm.ToolMenuFind = Me.查找FToolStripMenuItem
        MainFrm.ToolMenuReFresh = Me.刷新RToolStripMenuItem
        MainFrm.ToolMenuTimer = Me.Timer1
        MainFrm.ToolMenuListView = Me.ListView1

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

    ''' <summary>
    ''' Timer1 starts enabled, so the first tick stops it and loads the list once. Delete and
    ''' refresh re-enable it to trigger a single reload.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Me.FillData()
    End Sub
    ''' <summary>
    ''' Sums the widths of every column except the last and gives the last column the remaining
    ''' width less 20. For example, a list 600 wide with other columns totalling 480 gets a last
    ''' column of 100.
    ''' </summary>
    Private Sub Material_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim i, j As Integer
        i = 0
        j = 0
        For i = 0 To Me.ListView1.Columns.Count - 2
            j = j + Me.ListView1.Columns(i).Width
        Next
        Me.ListView1.Columns(Me.ListView1.Columns.Count - 1).Width = ListView1.Width - j - 20
    End Sub


    Private Sub ListView1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If ListView1.SelectedItems.Count > 0 Then
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        Dim MyMaterialEdit As New MaterialEdit()
        MyMaterialEdit.Show()
    End Sub
    ''' <summary>
    ''' Fills the detail fields from the database rather than from the list, because the list lacks
    ''' 单位.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        ' FocusedItem is Nothing when the list is empty or nothing has been focused yet.
        If ListView1.FocusedItem Is Nothing Then Exit Sub
        Dim strSQL As String
        ' Single quotes in 编号 are doubled so that the value stays inside the SQL string literal.
        strSQL = "select 编号,名称,品牌,型号,单位 ,进价,售价,备注 from 配件材料 Where 编号='" + Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") + "'"
        Dim MyReader As OleDb.OleDbDataReader
        MyReader = OperatData.GetRecords(strSQL)
        ' Only the first matching row is read. If none matches, the fields keep their previous
        ' values.
        If MyReader.Read() Then
            MaterialID.Text = MyReader.Item("编号") & ""
            MaterialName.Text = MyReader.Item("名称") & ""
            TradeMark.Text = MyReader.Item("品牌") & ""
            Model.Text = MyReader.Item("型号") & ""
            CmbUnit.Text = MyReader.Item("单位") & ""
            InPrice.Text = MyReader.Item("进价") & ""
            OutPrice.Text = MyReader.Item("售价") & ""
            Explain.Text = MyReader.Item("备注") & ""
        End If
        MyReader.Close()
    End Sub

    ''' <summary>
    ''' Runs whatever handler is attached to context-menu item 1, and only when a row is selected.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count > 0 Then
            ContextMenuStrip1.Items(1).PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the details on key release so that arrow-key moves through the list update the
    ''' fields.
    ''' </summary>
    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        ListView1_Click(sender, e)
    End Sub

    ''' <summary>
    ''' A right click enables context items 1, 2 and 4 only when a row is selected.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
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
        ' Any mouse button syncs the toolbar edit and delete buttons with the selection and then
        ' rewrites all the links.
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

    ''' <summary>
    ''' The edit form is shown first and then filled from a fresh query on the focused 编号.
    ''' </summary>
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Dim MyMaterialEdit As New MaterialEdit()
        MyMaterialEdit.Show()
        Dim strSQL As String
        strSQL = "select 编号,名称,品牌,型号,单位 ,进价,售价,备注 from 配件材料 Where 编号='" + Replace(Trim(ListView1.FocusedItem.Text & ""), "'", "''") + "'"
        Dim MyReader As OleDb.OleDbDataReader
        MyReader = OperatData.GetRecords(strSQL)
        If MyReader.Read() Then
            MyMaterialEdit.MaterialID.Text = MyReader.Item("编号") & ""
            MyMaterialEdit.MaterialName.Text = MyReader.Item("名称") & ""
            MyMaterialEdit.TradeMark.Text = MyReader.Item("品牌") & ""
            MyMaterialEdit.Model.Text = MyReader.Item("型号") & ""
            MyMaterialEdit.CmbUnit.Text = MyReader.Item("单位") & ""
            MyMaterialEdit.InPrice.Text = MyReader.Item("进价") & ""
            MyMaterialEdit.OutPrice.Text = MyReader.Item("售价") & ""
            MyMaterialEdit.Explain.Text = MyReader.Item("备注") & ""
            ' These two values are set only when the row is found. KeyString keeps the original 编号
            ' for the edit form.
            MyMaterialEdit.IsAddRecord = False
            MyMaterialEdit.KeyString = MyReader.Item("编号") & ""
        End If
        MyReader.Close()
    End Sub

    ''' <summary>
    ''' Deletes by the focused item's 编号 only after a Yes answer.
    ''' </summary>
    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        If MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
            Dim strValue As String
            strValue = Trim(ListView1.FocusedItem.Text & "")
            ' A positive return from DeleteRecords counts as success. On success the edit and
            ' delete buttons go off, because their row is gone, and Timer1 is re-enabled to reload
            ' the list.
            If OperatData.DeleteRecords("delete * from 配件材料 where 编号='" & Replace(strValue, "'", "''") & "'") > 0 Then
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
                MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
                MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
                Me.Timer1.Enabled = True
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
        Me.Timer1.Enabled = True
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Shown modally, so this handler returns only after the find form closes.
    ''' </summary>
    Private Sub 查找FToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查找FToolStripMenuItem.Click
        Dim MyMaterialFind As New MaterialFind()
        MyMaterialFind.ShowDialog()
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        ' Six widths with a count of 6 match the six titles in the header text passed to Printer.
        MainFrm.PrinterFieldsSize("80,125,100,110,110,100", 6)
        MainFrm.Printer("材料档案", "材料编号    材料名称                品牌                  规格                  进价                售价", Me.ListView1)
    End Sub

End Class
