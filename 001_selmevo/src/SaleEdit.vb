''' <summary>
''' Adds or edits one retail sale (销售记录) and its material lines (销售记录材料). Sale.vb holds it
''' in Access.SaleTargetForm, fills it for an edit and sets IsAddRecord False with KeyString the
''' original 单号. Saving follows BuyEdit and ManoeuvreEdit, with the values bound as parameters.
''' </summary>
Public Class SaleEdit
    Public IsAddRecord As Boolean = True
    Public KeyString As String = ""

    ''' <summary>
    ''' The checks run before anything is written, so a refused number leaves the lines of the
    ''' order that already holds it untouched.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If Trim(NewCommand("Select 状态 From 销售记录 Where 单号=?", KeyString).ExecuteScalar() & "") = "已审" Then
                MsgBox("该记录已审核，无法修改！", MsgBoxStyle.Information, "提示")
                Me.Close()
                Exit Sub
            End If
            If Trim(OrderID.Text) = "" Then
                MsgBox("单号不能为空！", MsgBoxStyle.Information, "提示")
                OrderID.Focus()
                Exit Sub
            End If
            ' Editing may keep the order's own number; only a number another order holds is refused.
            If (IsAddRecord Or Trim(OrderID.Text) <> Trim(KeyString)) AndAlso NewCommand("select 单号 from 销售记录 where 单号=?", Trim(OrderID.Text)).ExecuteScalar() & "" = Trim(OrderID.Text) Then
                MsgBox("此单号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                OrderID.Focus()
                Exit Sub
            End If
            SaveMaterial()
            If IsAddRecord Then
                ' A new order always starts as 未审.
                If NewCommand("insert into 销售记录 (单号,会员卡号,客户名称,业务员,总额,已收,日期,状态,说明) values (?,?,?,?,?,?,?,'未审',?)", _
                        Trim(OrderID.Text), Trim(CmbGuestID.Text), Trim(GuestName.Text), Trim(CmbDutyMan.Text), _
                        Val(AllCount.Text), Val(AlreadyGet.Text), Trim(DTHappen.Text), Trim(Explain.Text)).ExecuteNonQuery() > 0 Then
                    MainFrm.ToolMenuReFresh.PerformClick()
                    MsgBox("添加零售记录成功！", MsgBoxStyle.Information, "提示")
                    Me.Close()
                    MainFrm.ToolDel.Enabled = False
                    MainFrm.ToolEdit.Enabled = False
                End If
            Else
                ' Matched on KeyString, so the 单号 itself can be changed.
                If NewCommand("Update 销售记录 Set 单号=?,会员卡号=?,客户名称=?,业务员=?,总额=?,已收=?,日期=?,说明=? Where 单号=?", _
                        Trim(OrderID.Text), Trim(CmbGuestID.Text), Trim(GuestName.Text), Trim(CmbDutyMan.Text), _
                        Val(AllCount.Text), Val(AlreadyGet.Text), Trim(DTHappen.Text), Trim(Explain.Text), KeyString).ExecuteNonQuery() > 0 Then
                    MainFrm.ToolMenuReFresh.PerformClick()
                    MsgBox("修改零售信息成功！", MsgBoxStyle.Information, "提示")
                    Me.Close()
                    MainFrm.ToolDel.Enabled = False
                    MainFrm.ToolEdit.Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox("无法保存记录！", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the lines filed under KeyString and inserts the list under the current 单号, so a
    ''' renamed order carries its lines. SubItems 0 to 4: code, name, quantity, price, amount.
    ''' </summary>
    Public Sub SaveMaterial()
        NewCommand("delete * from 销售记录材料 where 单号=?", Trim(KeyString)).ExecuteNonQuery()
        Dim i As Integer = 0
        For i = 0 To ListView1.Items.Count - 1
            NewCommand("insert into 销售记录材料 (单号,材料编号,材料名称,数量,单价,金额) values (?,?,?,?,?,?)", _
                Trim(OrderID.Text), Trim(ListView1.Items(i).SubItems(0).Text), Trim(ListView1.Items(i).SubItems(1).Text), _
                Val(ListView1.Items(i).SubItems(2).Text), Val(ListView1.Items(i).SubItems(3).Text), Val(ListView1.Items(i).SubItems(4).Text)).ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' Loads the staff and the member cards to choose from. Sale.vb sets the saved values after Show,
    ''' which runs this first.
    ''' </summary>
    Private Sub SaleEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Rd As OleDb.OleDbDataReader = NewCommand("select 姓名 from 员工档案").ExecuteReader()
        CmbDutyMan.Items.Clear()
        Do While Rd.Read
            CmbDutyMan.Items.Add(Rd("姓名"))
        Loop
        Rd.Close()
        Rd = NewCommand("select 卡号 from 会员信息").ExecuteReader()
        CmbGuestID.Items.Clear()
        Do While Rd.Read
            CmbGuestID.Items.Add(Rd("卡号") & "")
        Loop
        Rd.Close()
    End Sub

    ''' <summary>
    ''' A card picked from the list brings its holder's name; a card typed in leaves the name alone.
    ''' </summary>
    Private Sub CmbGuestID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbGuestID.SelectedIndexChanged
        If CmbGuestID.SelectedIndex >= 0 Then
            GuestName.Text = NewCommand("select 客户名称 from 会员信息 where 卡号=?", CmbGuestID.SelectedItem & "").ExecuteScalar() & ""
        End If
    End Sub

    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
        Dim Bml As New BuyMaterialListForSelect
        Bml.ForSale = True
        Bml.ShowDialog()
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        ListView1.FocusedItem.Remove()
        Dim SumCount As Double = 0
        Dim i As Integer = 0
        For i = 0 To ListView1.Items.Count - 1
            SumCount = SumCount + Val(ListView1.Items(i).SubItems(4).Text)
        Next
        AllCount.Text = SumCount
    End Sub

    ''' <summary>
    ''' Delete removes FocusedItem, so it is offered only with a selection.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ContextMenuStrip1.Items(0).Enabled = ListView1.SelectedItems.Count > 0
    End Sub
End Class
