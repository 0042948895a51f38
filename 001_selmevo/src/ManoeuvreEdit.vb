''' <summary>
''' A form that adds or edits one 调拨记录 header and rewrites its 调拨记录材料 lines from ListView1, all
''' through OperatData. The caller sets IsAddRecord and KeyString before showing the form. KeyString
''' is the stored 单号: the audit check, the update's Where clause and SaveMaterial's delete all match
''' it, while new values come from OrderID. A save is refused for an audited ("已审") record, an empty
''' number or a duplicate number. Only after those checks does it replace the lines and then insert
''' or update the header.
''' </summary>
Public Class ManoeuvreEdit

    Public IsAddRecord As Boolean = True   '是否添加新记录判断
    Public KeyString As String = ""          '键
    Dim OperatData As New Almenex.Operation(Access.Connection.Connect)

    ''' <summary>
    ''' Doubles each single quote so text can sit inside the '...' literals of the SQL strings, e.g.
    ''' ab'c becomes ab''c.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Checked against KeyString, the number as stored, not the possibly edited text box.
        If Trim(OperatData.GetUniqueValue("Select 状态 From 调拨记录 Where 单号='" & SqlText(KeyString) & "'")) = "已审" Then
            MsgBox("该记录已审核，无法修改！", MsgBoxStyle.Information, "提示")
            Me.Close()
            Exit Sub
        End If
        If Trim(OrderID.Text) = "" Then
            MsgBox("单号不能为空！", MsgBoxStyle.Information, "提示")
            OrderID.Focus()
            Exit Sub
        End If
        If IsAddRecord Then
            ' Concatenating "" turns a Nothing lookup result into a String, so the comparison with
            ' the typed number still works when no row matches.
            If OperatData.GetUniqueValue("select 单号 from 调拨记录 where 单号='" & SqlText(Trim(OrderID.Text)) & "'") & "" = Trim(OrderID.Text) Then
                MsgBox("此单号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                OrderID.Focus()
                Exit Sub
            End If
            ' The lines are written only once the checks pass, so a refused save leaves them.
            SaveMaterial()
            ' A new header always starts as 未审. Val turns a non-numeric total into 0 rather than
            ' failing.
            If OperatData.InsertRecords("insert into 调拨记录 (单号,客户名称,业务员,总额,日期,状态,说明) " & _
            " values ( '" & SqlText(Trim(OrderID.Text)) & "','" & SqlText(Trim(GuestName.Text)) & "','" & _
            SqlText(Trim(CmbDutyMan.Text)) & "'," & Val(AllCount.Text) & ",'" & _
            SqlText(Trim(DTHappen.Text)) & "','未审','" & SqlText(Trim(Explain.Text)) & "')") Then
                MainFrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加记录成功！", MsgBoxStyle.Information, "提示")
                MainFrm.ToolMenuReFresh.PerformClick()
                Me.Close()
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
            End If
        Else
            ' The duplicate test only blocks a changed number. Keeping the same 单号 would otherwise
            ' match the record's own row.
            If Trim(OrderID.Text) <> Trim(KeyString) And OperatData.GetUniqueValue("select 单号 from 调拨记录 where 单号='" & SqlText(Trim(OrderID.Text)) & "'") & "" = Trim(OrderID.Text) Then
                MsgBox("此单号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                OrderID.Focus()
                Exit Sub
            End If
            ' SaveMaterial deletes by the old KeyString and inserts under the new OrderID, so the
            ' lines follow a renamed number.
            SaveMaterial()
            ' Matching on KeyString writes a changed 单号 onto the original row. Success needs at
            ' least one updated row.
            If OperatData.UpdateRecords("Update  调拨记录 Set 单号='" & SqlText(Trim(OrderID.Text)) & "',客户名称='" & _
                SqlText(Trim(GuestName.Text)) & "',业务员='" & SqlText(Trim(CmbDutyMan.Text)) & "',总额=" & Val(AllCount.Text) & ",日期='" & _
                SqlText(Trim(DTHappen.Text)) & "',说明='" & SqlText(Trim(Explain.Text)) & "' Where 单号='" & SqlText(KeyString) & "'") > 0 Then
                MainFrm.ToolMenuReFresh.PerformClick()
                MsgBox("修改信息成功！", MsgBoxStyle.Information, "提示")
                Me.Close()
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
            End If
        End If
    End Sub

    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
        Dim UseEdit As New ManoeuvreMaterialSelect
        UseEdit.ShowDialog()
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        ' The second context-menu item is enabled only when a row is selected (see
        ' ListView1_MouseUp).
        ListView1.FocusedItem.Remove()
        Dim SumCount As Double = 0
        Dim i As Integer = 0
        For i = 0 To ListView1.Items.Count - 1
            SumCount = SumCount + Val(ListView1.Items(i).SubItems(4).Text)
        Next
        ' The discount is read as tenths: a sum of 200 with discount 8 gives 160. A discount of 0,
        ' or 10 and above, leaves the sum unchanged.
        If Val(LabDiscount.Text) > 0 And Val(LabDiscount.Text) < 10 Then
            AllCount.Text = SumCount * Val(LabDiscount.Text) / 10
        Else
            AllCount.Text = SumCount
        End If
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        ' The Add menu item reuses Browse, which opens ManoeuvreMaterialSelect modally.
        Browse.PerformClick()
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
                ContextMenuStrip1.Items.Item(1).Enabled = True
            Else
                ContextMenuStrip1.Items.Item(1).Enabled = False
            End If
        End If
    End Sub

    Public Sub SaveMaterial()
        ' All lines under KeyString are deleted and every ListView1 row is reinserted. Columns 0
        ' to 4 go to 材料编号, 材料名称, 数量, 单价 and 金额. The form's single LabDiscount value is stored on
        ' each line.
        OperatData.DeleteRecords("delete * from  调拨记录材料 where 单号='" & SqlText(Trim(KeyString)) & "'")
        Dim i As Integer = 0
        For i = 0 To ListView1.Items.Count - 1
            OperatData.InsertRecords("Insert into 调拨记录材料 (单号,材料编号,材料名称,数量,折扣,单价,金额) " & _
                                    "values ( '" & SqlText(Trim(OrderID.Text)) & "','" & _
                                    SqlText(Trim(ListView1.Items(i).SubItems(0).Text)) & _
                                    "','" & SqlText(Trim(ListView1.Items(i).SubItems(1).Text)) & "'," & _
                                    Val(ListView1.Items(i).SubItems(2).Text) & "," & _
                                    Val(LabDiscount.Text) & "," & _
                                    Val(ListView1.Items(i).SubItems(3).Text) & "," & _
                                    Val(ListView1.Items(i).SubItems(4).Text) & ")")
        Next
    End Sub

    Private Sub ManoeuvreEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '移动位置
        Me.Left = Me.Left + 100
        Me.Top = Me.Top - 50
        '加载业务员
        Dim Rs As Data.OleDb.OleDbDataReader = OperatData.GetRecords("select 姓名 from 员工档案 ")
        ' Manoeuvre sets the edited order's 业务员 before ShowDialog runs this; it is chosen again after the reload.
        Dim DutyMan As String = CmbDutyMan.Text
        CmbDutyMan.Items.Clear()
        ' Each 姓名 in 员工档案 becomes a choice, and the reader is closed before the saved name is
        ' restored.
        Do While Rs.Read
            CmbDutyMan.Items.Add(Rs("姓名"))
        Loop
        Rs.Close()
        CmbDutyMan.Text = DutyMan
    End Sub
End Class
