''' <summary>
''' BackBuy lists purchase return records and acts on the selected one, reading and writing the
''' 采购退货记录 header table and its 采购退货配件材料 line table. FillData loads the list. The edit, delete and
''' audit handlers take the focused row's 单号 through OrderCommand. Reloads are requested by enabling
''' Timer1, whose tick switches itself off and calls FillData. While the form is loaded or active it
''' points MainFrm's shared toolbar at its own menu items, timer and list, and it clears those
''' references when it closes.
''' </summary>
Friend Class BackBuy

    ''' <summary>
    ''' The select's column order matches the ListView columns, 状态 before 说明, as in Buy.
    ''' </summary>
    Public Sub FillData()
        Dim sqlStr As String
        sqlStr = "select 单号,供应商名称,退货员,总额,已收,日期,状态,说明 from 采购退货记录"
        Try
            Dim myDataAdapter As New OleDb.OleDbDataAdapter(sqlStr, Access.Connection.Connect)
            Dim myData As New DataSet()
            myDataAdapter.Fill(myData)
            Dim myItem As ListViewItem
            ' The list is emptied before loading so a reload does not append duplicate rows.
            Me.ListView1.Items.Clear()
            For M = 0 To myData.Tables(0).Rows.Count - 1
                ' Column 0 (单号) becomes the item text, which OrderCommand later reads back as the
                ' key. The row index is passed as the image index.
                myItem = New ListViewItem(Trim(myData.Tables(0).Rows(M)(0)), M)
                For N = 1 To myData.Tables(0).Columns.Count - 1
                    ' Numeric text is normalized by a round trip through Double, so "120.50" is
                    ' shown as "120.5". Text that is not numeric, such as a date or name, is only
                    ' trimmed.
                    If IsNumeric(Trim(myData.Tables(0).Rows(M)(N) & "")) Then
                        myItem.SubItems.Add(CStr(CDbl(myData.Tables(0).Rows(M)(N) & "")))
                    Else
                        myItem.SubItems.Add(Trim(myData.Tables(0).Rows(M)(N) & ""))
                    End If
                Next
                Me.ListView1.Items.AddRange(New ListViewItem() {myItem})
            Next
        Catch ex As Exception
            ' Every failure, whether connecting or filling, shows this one message. Rows added
            ' before the failure stay in the list.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    ''' <summary>
    ''' A statement on the shared connection with the selected return's 单号 bound to its one '?'.
    ''' </summary>
    Private Function OrderCommand(ByVal Sql As String) As OleDb.OleDbCommand
        ' This needs a focused row. The edit, delete and audit menu items are enabled only after
        ' MouseUp finds a selection.
        Return NewCommand(Sql, Trim(Me.ListView1.FocusedItem.Text & ""))
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is switched off first, so each enabling by another handler gives exactly one
        ' deferred FillData.
        Timer1.Enabled = False
        FillData()
    End Sub

    ''' <summary>
    ''' Points MainFrm's shared toolbar at this window, as Buy does. There is no find form for returns,
    ''' so the toolbar's find stays off.
    ''' </summary>
    Private Sub HookToolbar()
        ' MainFrm holds these references so its toolbar buttons act on this form's menu items,
        ' list and timer.
        MainFrm.ToolMenuAdd = 添加AToolStripMenuItem
        MainFrm.ToolMenuEdit = 修改EToolStripMenuItem
        MainFrm.ToolMenuDel = 删除DToolStripMenuItem
        MainFrm.ToolMenuDetailed = 详细XToolStripMenuItem
        MainFrm.ToolMenuPrint = 打印PToolStripMenuItem
        MainFrm.ToolMenuFind = 查找FToolStripMenuItem
        MainFrm.ToolMenuReFresh = 刷新RToolStripMenuItem
        MainFrm.ToolMenuTimer = Timer1
        MainFrm.ToolMenuListView = ListView1

        ' No row is selected yet, so delete and edit start off.
        MainFrm.ToolAdd.Enabled = True
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.ToolFind.Enabled = False
        MainFrm.ToolPrint.Enabled = True

        ' Link indexes mirror the buttons: 1 add, 2 edit, 3 delete, 4 find on Tools1, and 4 print
        ' on Tools2.
        MainFrm.Tools1.Link(1) = MainFrm.ToolAdd.Enabled
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
        MainFrm.Tools1.Link(4) = MainFrm.ToolFind.Enabled
        MainFrm.Tools2.Link(4) = MainFrm.ToolPrint.Enabled
    End Sub

    Private Sub BackBuy_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Hooking on every activation points the shared toolbar back to this window after another
        ' child window has used it.
        HookToolbar()
    End Sub

    Private Sub BackBuy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HookToolbar()
    End Sub

    Private Sub BackBuy_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the references keeps MainFrm from acting on this closed form's items.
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
    ''' Edit, delete and audit act on FocusedItem, so they are offered only while a row is selected;
    ''' the context-menu indexes follow the designer order (1 edit, 2 delete, 8 audit).
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ContextMenuStrip1.Items(1).Enabled = Me.ListView1.SelectedItems.Count > 0
        ContextMenuStrip1.Items(2).Enabled = Me.ListView1.SelectedItems.Count > 0
        ContextMenuStrip1.Items(8).Enabled = Me.ListView1.SelectedItems.Count > 0
        ' The main toolbar follows the same selection test as the context menu, and Link is
        ' updated to match.
        MainFrm.ToolDel.Enabled = Me.ListView1.SelectedItems.Count > 0
        MainFrm.ToolEdit.Enabled = Me.ListView1.SelectedItems.Count > 0
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        ' A fresh edit form is opened with no record loaded.
        Dim NewRecord As New BackBuyEdit()
        NewRecord.Show()
    End Sub

    ''' <summary>
    ''' The edit form is shown first so its Load fills the 退货员 list before the saved name is set.
    ''' </summary>
    Private Sub 修改EToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改EToolStripMenuItem.Click
        Dim EditRecord As New BackBuyEdit()
        EditRecord.Show()
        Try
            ' The header is read by column name, and OrderCommand binds the focused 单号 to the '?'.
            Dim myData As OleDb.OleDbDataReader = OrderCommand("select 单号,供应商名称,退货员,总额,已收,日期,说明 from 采购退货记录 Where 单号=?").ExecuteReader()
            If myData.Read Then
                ' OrderID is a drop-down list, so a number that is not among its purchase orders is added before it is shown.
                If EditRecord.OrderID.FindStringExact(myData("单号") & "") < 0 Then EditRecord.OrderID.Items.Add(myData("单号") & "")
                EditRecord.OrderID.Text = myData("单号") & ""
                EditRecord.ProviderName.Text = myData("供应商名称") & ""
                EditRecord.CmbDutyMan.Text = myData("退货员") & ""
                EditRecord.AllCount.Text = myData("总额") & ""
                EditRecord.AlreadyGet.Text = myData("已收") & ""
                EditRecord.DTHappen.Text = myData("日期") & ""
                EditRecord.Explain.Text = myData("说明") & ""
                ' These are set only when the header row is found. With no row, the edit form
                ' stays open with its default values.
                EditRecord.IsAddRecord = False
                EditRecord.KeyString = myData("单号") & ""
            End If
            ' The reader is closed before the next command runs on the same connection.
            myData.Close()

            ' The return's material lines are loaded into the edit form's list with the same
            ' number formatting as FillData.
            Dim myDataAdapter As New OleDb.OleDbDataAdapter(OrderCommand("select 配件编号,配件名称,数量,单价,总额 from 采购退货配件材料 Where 单号=?"))
            Dim myData1 As New DataSet()
            myDataAdapter.Fill(myData1)
            Dim myItem As ListViewItem
            EditRecord.ListView1.Items.Clear()
            For M = 0 To myData1.Tables(0).Rows.Count - 1
                myItem = New ListViewItem(Trim(myData1.Tables(0).Rows(M)(0)), M)
                For N = 1 To myData1.Tables(0).Columns.Count - 1
                    If IsNumeric(Trim(myData1.Tables(0).Rows(M)(N) & "")) Then
                        myItem.SubItems.Add(CStr(CDbl(myData1.Tables(0).Rows(M)(N) & "")))
                    Else
                        myItem.SubItems.Add(Trim(myData1.Tables(0).Rows(M)(N) & ""))
                    End If
                Next
                EditRecord.ListView1.Items.AddRange(New ListViewItem() {myItem})
            Next
        Catch ex As Exception
            ' A failure here leaves the already shown edit form open with whatever was filled so
            ' far.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    ''' <summary>
    ''' An audited (已审) return is refused. The material lines go first; only the header delete
    ''' decides success, as in Buy.
    ''' </summary>
    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        Try
            ' ExecuteScalar yields Nothing when no row matches, which becomes "" and counts as not
            ' audited, so the confirmation is still asked.
            If Trim(OrderCommand("Select 状态 From 采购退货记录 Where 单号=?").ExecuteScalar() & "") = "已审" Then
                MsgBox("该记录已审核，无法删除！", MsgBoxStyle.Information, "提示")
            ElseIf MsgBox("确认要删除这条记录吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "删除") = MsgBoxResult.Yes Then
                ' The row count from the line delete is not checked, so a return with no lines can
                ' still be deleted.
                OrderCommand("delete * from 采购退货配件材料 where 单号=?").ExecuteNonQuery()
                If OrderCommand("delete * from 采购退货记录 where 单号=?").ExecuteNonQuery() > 0 Then
                    MainFrm.ToolDel.Enabled = False
                    MainFrm.ToolEdit.Enabled = False
                    MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
                    MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
                    ' The reload happens on the next timer tick.
                    Timer1.Enabled = True
                Else
                    MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
                End If
            End If
        Catch ex As Exception
            MsgBox("无法删除记录！", MsgBoxStyle.Information, "删除")
        End Try
    End Sub

    ''' <summary>
    ''' Auditing sets 状态 to 已审, after which the edit and delete refuse the return, as in Buy.
    ''' </summary>
    Private Sub 审核CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 审核CToolStripMenuItem.Click
        ' The status is read again from the database rather than from the list, so an audit made
        ' since the last reload is seen.
        If Trim(OrderCommand("Select 状态 From 采购退货记录 Where 单号=?").ExecuteScalar() & "") = "已审" Then
            MsgBox("该记录已审核！", MsgBoxStyle.Information, "提示")
        ElseIf MsgBox("审核后的信息将无法修改，您是否审核该记录并确认无误！", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
            If OrderCommand("Update 采购退货记录 Set 状态='已审' Where 单号=?").ExecuteNonQuery() > 0 Then
                ' ToolMenuReFresh was set to this form's 刷新 item by HookToolbar. This click
                ' therefore runs 刷新RToolStripMenuItem_Click, which starts the timer reload and
                ' updates the Link states.
                MainFrm.ToolMenuReFresh.PerformClick()
                MsgBox("审核信息成功！", MsgBoxStyle.Information, "提示")
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The reload clears the selection, so edit and delete go off until a row is clicked again.
    ''' </summary>
    Private Sub 刷新RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刷新RToolStripMenuItem.Click
        ' Enabling the timer defers FillData to the next tick instead of reloading inside the
        ' click.
        Timer1.Enabled = True
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        ' Seven widths for the seven titled columns in the header string below, from 单号 to 状态.
        MainFrm.PrinterFieldsSize("80,125,80,90,90,80,60", 7)
        MainFrm.Printer("采购退货记录", "单号        供应商名称               退货员        总额              已收               日期            状态", Me.ListView1)
    End Sub
End Class
