Public Class BackBuyEdit
    Public IsAddRecord As Boolean = True
    Public KeyString As String = ""
    Dim OperatData As New Almenex.Operation(Access.Connection.Connect)

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If OrderID.Text = "[浏览....]" Then
            MsgBox("请选择采购单！", MsgBoxStyle.Information, "提示")
            OrderID.Focus()
        Else
            ' The status is looked up by KeyString, the order number the dialog was opened with;
            ' an audited return closes the dialog without saving anything.
            If Trim(OperatData.GetUniqueValue("Select 状态 From 采购退货记录 Where 单号='" & SqlText(KeyString) & "'")) = "已审" Then
                MsgBox("该记录已审核，无法修改！", MsgBoxStyle.Information, "提示")
                Me.Close()
                Exit Sub
            End If
            If Trim(OrderID.Text) = "" Then
                MsgBox("单号不能为空！", MsgBoxStyle.Information, "提示")
                OrderID.Focus()
            Else

                ' Deletes the item lines under KeyString, then writes every row again under the
                ' current order number.
                SaveMaterial()

                If IsAddRecord = True Then
                    ' Appending "" makes the lookup result a string before comparing it with the
                    ' trimmed order number.
                    If OperatData.GetUniqueValue("select 单号 from 采购退货记录 where 单号='" & SqlText(Trim(OrderID.Text)) & "'") & "" = Trim(OrderID.Text) Then
                        MsgBox("单已经退货，请重新选择！", MsgBoxStyle.Information, "提示")
                        OrderID.Focus()

                        Exit Sub
                    End If

                    ' A new return always starts with status 未审. Val turns non-numeric total or
                    ' received text into 0.
                    If OperatData.InsertRecords("insert into 采购退货记录 " & _
                                                "(单号,供应商名称,退货员,总额,已收,日期,状态,说明 ) " & _
                                                " values ( '" & SqlText(Trim(OrderID.Text)) & "','" & SqlText(Trim(ProviderName.Text)) & "','" & SqlText(Trim(CmbDutyMan.Text)) & "'," & Val(AllCount.Text) & "," & Val(AlreadyGet.Text) & ",'" & SqlText(Trim(DTHappen.Text)) & "','未审','" & SqlText(Trim(Explain.Text)) & "')") Then
                        MainFrm.ToolMenuReFresh.PerformClick()
                        MsgBox("采购退货成功！", MsgBoxStyle.Information, "提示")
                        MainFrm.ToolMenuReFresh.PerformClick()
                        Me.Close()
                        MainFrm.ToolDel.Enabled = False
                        MainFrm.ToolEdit.Enabled = False
                    End If


                Else
                    ' When editing, keeping the original order number is allowed. Only a change to
                    ' a number that already exists is rejected.
                    If (Not (Trim(OrderID.Text) = Trim(KeyString))) And (OperatData.GetUniqueValue("select 单号 from 采购退货记录 where 单号='" & SqlText(Trim(OrderID.Text)) & "'") & "" = Trim(OrderID.Text)) Then
                        MsgBox("此单号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                        OrderID.Focus()
                        Exit Sub
                    End If
                    ' Matches on the original KeyString so the row can be renamed to the new order
                    ' number. The status column is left as it is.
                    If OperatData.UpdateRecords("Update  采购退货记录 Set " & _
                                               "单号='" & SqlText(Trim(OrderID.Text)) & "'," & _
                                               "供应商名称='" & SqlText(Trim(ProviderName.Text)) & "'," & _
                                               "退货员='" & SqlText(Trim(CmbDutyMan.Text)) & "'," & _
                                               "总额=" & Val(AllCount.Text) & "," & _
                                               "已收=" & Val(AlreadyGet.Text) & "," & _
                                               "日期='" & SqlText(Trim(DTHappen.Text)) & "'," & _
                                               "说明='" & SqlText(Trim(Explain.Text)) & "'" & _
                                               " Where 单号='" & SqlText(KeyString) & "'") > 0 Then
                        MainFrm.ToolMenuReFresh.PerformClick()
                        MsgBox("修改采购退货成功！", MsgBoxStyle.Information, "提示")
                        Me.Close()
                        MainFrm.ToolDel.Enabled = False
                        MainFrm.ToolEdit.Enabled = False
                    End If
                End If

                Dim i As Integer = 0
                For i = 0 To ListView1.Items.Count - 1
                    MsgBox(ListView1.Items(i).Text)
                Next
            End If
        End If
    End Sub

    Private Sub BackBuyEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim EmpData As OleDb.OleDbDataReader = OperatData.GetRecords("select 姓名 from 员工档案 ")
        CmbDutyMan.Items.Clear()
        While EmpData.Read
            CmbDutyMan.Items.Add(EmpData.Item("姓名"))
        End While
        EmpData.Close()
        ' The purchase orders not yet returned follow the browse entry; choosing one loads it as the return.
        Dim BuyData As OleDb.OleDbDataReader = OperatData.GetRecords("select 单号 from 采购记录 where 单号 not in (select 单号 from 采购退货记录)")
        While BuyData.Read
            OrderID.Items.Add(BuyData.Item("单号") & "")
        End While
        BuyData.Close()
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
                ContextMenuStrip1.Items.Item(0).Enabled = True
            Else
                ContextMenuStrip1.Items.Item(0).Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The SubItems indexes follow the column order set in the designer: code, name, quantity,
    ''' return price, total. Reordering the columns breaks this mapping.
    ''' </summary>
    Sub SaveMaterial()
        OperatData.DeleteRecords("delete * from  采购退货配件材料 where 单号='" & SqlText(Trim(KeyString)) & "'")
        Dim i As Integer = 0
        For i = 0 To ListView1.Items.Count - 1
            OperatData.InsertRecords("Insert into 采购退货配件材料 " & _
                                    "(单号,配件编号,配件名称,数量,单价,总额) " & _
                                        "values ( '" & SqlText(Trim(OrderID.Text)) & "'," & _
                                             "'" & SqlText(Trim(ListView1.Items(i).SubItems(0).Text)) & "'," & _
                                             "'" & SqlText(Trim(ListView1.Items(i).SubItems(1).Text)) & "'," & _
                                             "" & Val(ListView1.Items(i).SubItems(2).Text) & "," & _
                                             "" & Val(ListView1.Items(i).SubItems(3).Text) & "," & _
                                             "" & Val(ListView1.Items(i).SubItems(4).Text) & ")")
        Next
    End Sub

    ''' <summary>
    ''' Fills the supplier and the lines, at their purchase price, from the chosen purchase order;
    ''' the return price can then be changed per line.
    ''' </summary>
    Private Sub OrderID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderID.SelectedIndexChanged
        If OrderID.Text = "[浏览....]" Then Exit Sub
        Try
            ProviderName.Text = NewCommand("select 供应商名称 from 采购记录 where 单号=?", OrderID.Text).ExecuteScalar() & ""
            Dim Adp As New OleDb.OleDbDataAdapter(NewCommand("select 配件编号,配件名称,数量,单价,总额 from 采购配件材料 where 单号=?", OrderID.Text))
            Dim Ds As New DataSet()
            Adp.Fill(Ds)
            ListView1.Items.Clear()
            Dim AmountAll As Double = 0
            For M = 0 To Ds.Tables(0).Rows.Count - 1
                Dim myItem As New ListViewItem(Trim(Ds.Tables(0).Rows(M)(0) & ""), M)
                For N = 1 To Ds.Tables(0).Columns.Count - 1
                    If IsNumeric(Trim(Ds.Tables(0).Rows(M)(N) & "")) Then
                        myItem.SubItems.Add(CStr(CDbl(Ds.Tables(0).Rows(M)(N) & "")))
                    Else
                        myItem.SubItems.Add(Trim(Ds.Tables(0).Rows(M)(N) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {myItem})
                AmountAll = AmountAll + Val(myItem.SubItems(4).Text)
            Next
            AllCount.Text = AmountAll
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the prompt so the typed price is not appended to it. The prompt is restored after
    ''' Enter.
    ''' </summary>
    Private Sub 退货价ToolStripMenuItem_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 退货价ToolStripMenuItem.GotFocus

        退货价ToolStripMenuItem.Text = ""
    End Sub

    Private Sub 退货价ToolStripMenuItem_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles 退货价ToolStripMenuItem.KeyDown
        If e.KeyCode = Keys.Enter Then
            ListView1.FocusedItem.SubItems(3).Text = Val(退货价ToolStripMenuItem.Text)
            ' The line total is the price times the quantity in SubItems(2), e.g. 12.5 × 4 = 50.
            ListView1.FocusedItem.SubItems(4).Text = Val(退货价ToolStripMenuItem.Text) * ListView1.FocusedItem.SubItems(2).Text
            退货价ToolStripMenuItem.Text = "修改退货单价回车确认"
            Me.ContextMenuStrip1.Hide()
            Dim AmountAll As Double = 0
            Dim i As Integer = 0
            For i = 0 To ListView1.Items.Count - 1
                AmountAll = AmountAll + Val(ListView1.Items(i).SubItems(4).Text)
            Next
            ' LabDiscount is read in tenths and applies only when it is strictly between 0 and 10.
            ' For example, 8 on a sum of 200 gives 160; any other value leaves the sum
            ' undiscounted.
            If Val(LabDiscount.Text) > 0 And Val(LabDiscount.Text) < 10 Then
                AllCount.Text = AmountAll * Val(LabDiscount.Text) / 10
            Else
                AllCount.Text = AmountAll
            End If
        End If
    End Sub

    Private Sub 退货价ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退货价ToolStripMenuItem.Click

    End Sub
End Class
