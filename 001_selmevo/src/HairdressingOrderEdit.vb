Option Strict Off
Option Explicit On 
Public Class HairdressingOrderEdit

    Public IsAddRecord As Boolean = True             '是否是添加
    ''' <summary>
    ''' Order number the record was opened with; it is the Where key for the status check, for the
    ''' update and for clearing item rows in SaveMaterial, so it must still hold the old number when
    ''' the user has typed a new one.
    ''' </summary>
    Public KeyString As String = ""                  '修改用的ID
    Dim OperatData As New Almenex.Operation(Access.Connection.Connect)
    ''' <summary>
    ''' Set only by Regedit and never reset; while it is False, Button2_Click refuses to save once
    ''' the order table holds 10 or more rows.
    ''' </summary>
    Public IsRegedit As Boolean = False              '是否注册

    Dim TempMD5 As MD5.GetMD5 = New MD5.GetMD5Class()

    ''' <summary>
    ''' Returns whatever DiskID of LIBWARP yields; Regedit hashes this value to build the expected
    ''' registry entry.
    ''' </summary>
    Public Function RegeditKey() As String           '生成注册特征码

        Dim MD5 As New DiskID.LIBWARP

        RegeditKey = MD5.DiskID()


    End Function
    ''' <summary>
    ''' The outcome is recorded in IsRegedit rather than in the function's return value.
    ''' </summary>
    Public Function Regedit() As Boolean             '注册与否识别

        Dim RegeditString As String

        RegeditString = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Almenex", "RegeditKey", Nothing)
        ' Only the first 16 characters of the MD5 text of RegeditKey are compared with the stored
        ' value; only an exact match sets IsRegedit.
        If RegeditString = Mid(TempMD5.MD5(RegeditKey()), 1, 16) Then

            IsRegedit = True

        End If


    End Function


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '保存新记录

        Dim StrRecord As DataTable

        ' The whole order-number column is loaded just so its row count can be checked against the
        ' limit below.
        StrRecord = OperatData.GetDataTable("select 单号 from 美容记录")

        If IsRegedit = False Then               '根据注册与否决定允许最大访问数据库的记录的数量
            If StrRecord.Rows.Count >= 10 Then
                MsgBox("对不起，注册后才可以添加更多数据！", MsgBoxStyle.Information, "提示")
                Me.Close()
                Exit Sub
            End If
        End If

        ' Single quotes are doubled so the order number stays one SQL string literal; an order
        ' whose status is 已审 closes the form without any save.
        If Trim(OperatData.GetUniqueValue("Select 状态 From 美容记录 Where 单号='" & Replace(KeyString, "'", "''") & "'")) = "已审" Then
            MsgBox("该记录已审核，无法修改！", MsgBoxStyle.Information, "提示")
            Me.Close()
            Exit Sub
        End If

        If Trim(OrderID.Text) = "" Then       '保证单号的完整性
            MsgBox("单号不能为空！", MsgBoxStyle.Information, "提示")
            OrderID.Focus()
            Exit Sub
        End If



        If IsAddRecord = True Then         '如果是添加新记录


            ' Appending "" turns an empty lookup result into a string so the comparison works; a
            ' match means the typed order number already exists.
            If OperatData.GetUniqueValue("select 单号 from 美容记录 where 单号='" & Replace(Trim(OrderID.Text), "'", "''") & "'") & "" = Trim(OrderID.Text) Then '判断是否已经存在
                MsgBox("此单号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                OrderID.Focus()
                Exit Sub
            End If
            ' Item rows are written before the order header, so they stay in the database even if
            ' the header insert fails.
            SaveMaterial()

            ' New orders always start with status 未审; Val reads the leading number of the amount
            ' text, e.g. "120元" becomes 120, and text with no leading number becomes 0.
            If OperatData.InsertRecords("insert into 美容记录 (单号,会员卡号,客户名称,业务员,总额,已收,日期,状态,说明 )  values ( '" & Replace(Trim(OrderID.Text), "'", "''") & "','" & Replace(Trim(CmbMemberCard.Text), "'", "''") & "','" & Replace(Trim(GuestName.Text), "'", "''") & "','" & Replace(Trim(CmbDutyMan.Text), "'", "''") & "'," & Val(AllCount.Text) & "," & Val(AlreadyGet.Text) & ",'" & Trim(DTHappen.Text) & "','未审','" & Replace(Trim(Explain.Text), "'", "''") & "')") Then '添加新记录
                MainFrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加新记录成功！", MsgBoxStyle.Information, "提示")
                MainFrm.ToolMenuReFresh.PerformClick()
                Me.Close()
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
            End If


        Else    '如果是修改记录

            ' The duplicate check runs only when the number has changed, so saving under the same
            ' number does not match the order's own row.
            If Trim(OrderID.Text) <> Trim(KeyString) And OperatData.GetUniqueValue("select 单号 from 美容记录 where 单号='" & Replace(Trim(OrderID.Text), "'", "''") & "'") & "" = Trim(OrderID.Text) Then '判断是否已经存在
                MsgBox("此单号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                OrderID.Focus()

                Exit Sub
            End If
            SaveMaterial()



            ' The Where clause uses the old KeyString so a renamed order is found; the form closes
            ' only if at least one row was updated.
            If OperatData.UpdateRecords("Update  美容记录 Set 单号='" & Replace(Trim(OrderID.Text), "'", "''") & "',会员卡号='" & Replace(Trim(CmbMemberCard.Text), "'", "''") & "',客户名称='" & Replace(Trim(GuestName.Text), "'", "''") & "',业务员='" & Replace(Trim(CmbDutyMan.Text), "'", "''") & "',总额=" & Val(AllCount.Text) & ",已收=" & Val(AlreadyGet.Text) & ",日期='" & Trim(DTHappen.Text) & "',说明='" & Replace(Trim(Explain.Text), "'", "''") & "' Where 单号='" & Replace(KeyString, "'", "''") & "'") > 0 Then '修改新记录
                MainFrm.ToolMenuReFresh.PerformClick()
                MsgBox("修记录成功！", MsgBoxStyle.Information, "提示")
                Me.Close()
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
            End If


        End If

    End Sub

    ''' <summary>
    ''' Fills the staff list from the employee table, then calls Regedit so IsRegedit is known
    ''' before any save.
    ''' </summary>
    Private Sub HairdressingOrderEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim TempRead As OleDb.OleDbDataReader

        TempRead = OperatData.GetRecords("select 姓名 from 员工档案 ")

        CmbDutyMan.Items.Clear()

        While TempRead.Read
            CmbDutyMan.Items.Add(TempRead("姓名"))

        End While
        TempRead.Close()


        Regedit()
    End Sub

    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
        Dim TempFrm As New HairdressingObjSelect

        TempFrm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Removes the focused row and recomputes the total; any exception, such as no focused row, is
    ''' swallowed and the total is left unchanged.
    ''' </summary>
    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        Try
            ListView1.FocusedItem.Remove()

            Dim Total As Double = 0
            Dim I As Integer = 0

            For I = 0 To ListView1.Items.Count - 1
                ' Column 4 holds the line amount; rows whose column 5 reads 赠送 are left out of the
                ' sum.
                If Trim(ListView1.Items(I).SubItems(5).Text) <> "赠送" Then Total += Val(ListView1.Items(I).SubItems(4).Text)
            Next


            ' The discount is in tenths: a label of "8折" gives Val 8, so a total of 200 becomes
            ' 200*8/10 = 160; values outside 0 to 10 apply no discount.
            If Val(LabDiscount.Text) > 0 And Val(LabDiscount.Text) < 10 Then
                AllCount.Text = Total * Val(LabDiscount.Text) / 10
            Else
                AllCount.Text = Total

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        Browse.PerformClick()
    End Sub

    ''' <summary>
    ''' On a right click, context menu item 1 is enabled only while a row is selected.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If ListView1.SelectedItems.Count > 0 Then
                ContextMenuStrip1.Items.Item(1).Enabled = True
            Else
                ContextMenuStrip1.Items.Item(1).Enabled = False
            End If
        End If


    End Sub

    ''' <summary>
    ''' Deletes every item row stored under KeyString, then re-inserts all list rows under the
    ''' current OrderID text, so a renamed order moves its items to the new number.
    ''' </summary>
    Sub SaveMaterial()               '保存本单的材料单列表到数据库

        ''删除原有的记录
        OperatData.DeleteRecords("delete * from 美容记录项目 where 单号='" & Replace(Trim(KeyString), "'", "''") & "'")           '首先删除原来该产品的所有原料单
        Dim I As Integer = 0

        For I = 0 To ListView1.Items.Count - 1

            ' Columns map as 0 code, 1 name, 2 count, 3 unit price, 4 amount, 5 billing type; the
            ' current discount from LabDiscount is stored on each row.
            OperatData.InsertRecords("Insert into 美容记录项目 (单号,项目编号,项目名称,次数,单价,折扣,总额,计费方式) values ( '" & Replace(Trim(OrderID.Text), "'", "''") & "','" & Replace(Trim(ListView1.Items.Item(I).SubItems(0).Text), "'", "''") & "','" & Replace(Trim(ListView1.Items.Item(I).SubItems(1).Text), "'", "''") & "'," & Val(ListView1.Items.Item(I).SubItems(2).Text) & "," & Val(ListView1.Items.Item(I).SubItems(3).Text) & "," & Val(LabDiscount.Text) & "," & Val(ListView1.Items.Item(I).SubItems(4).Text) & ",'" & Replace(Trim(ListView1.Items.Item(I).SubItems(5).Text), "'", "''") & "')")

        Next

    End Sub

    Private Sub CmbDutyMan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbDutyMan.SelectedIndexChanged

    End Sub

    Private Sub CmbMemberCard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbMemberCard.SelectedIndexChanged
        '首先获取会员享受的折扣
        If CmbMemberCard.Text <> "[浏览....]" And CmbMemberCard.Text <> "[临时客户]" Then
            ' The discount label is updated only for values strictly between 0 and 10; otherwise
            ' it keeps its previous text.
            Dim TempDiscount As Single = Val(OperatData.GetUniqueValue("select 折扣 from 会员信息 Where 卡号='" & Replace(Trim(CmbMemberCard.Text), "'", "''") & "'") & "")
            If TempDiscount > 0 And TempDiscount < 10 Then
                LabDiscount.Text = TempDiscount & "折"
            End If
        Else
            LabDiscount.Text = ""
        End If


        ' The browse entry opens MemberCardSelect modally; afterwards the combo text is reset
        ' below so the placeholder is not left selected.
        If CmbMemberCard.Text = "[浏览....]" Then
            Dim CardPicker As New MemberCardSelect

            CardPicker.ShowDialog()
        ElseIf CmbMemberCard.Text = "[临时客户]" Then

            GuestName.Text = ""

        End If

        If CmbMemberCard.Text = "[浏览....]" Then
            CmbMemberCard.Text = "[临时客户]"
        End If

        ' Recomputes the total with the same rule as the delete handler, so a changed discount is
        ' reflected at once.
        Dim Total As Double = 0
        Dim I As Integer = 0

        For I = 0 To ListView1.Items.Count - 1
            If Trim(ListView1.Items(I).SubItems(5).Text) <> "赠送" Then Total += Val(ListView1.Items(I).SubItems(4).Text)
        Next


        If Val(LabDiscount.Text) > 0 And Val(LabDiscount.Text) < 10 Then
            AllCount.Text = Total * Val(LabDiscount.Text) / 10
        Else
            AllCount.Text = Total

        End If


    End Sub
End Class
