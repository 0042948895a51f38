''' <summary>
''' Service orders (美容记录 with their items in 美容记录项目), opened from the main window.
''' </summary>
Public Class OrderTests
    ''' <summary>
    ''' Two services (洗发 30 a time, 护理 50 given free as 赠送), a member with 8折 and one with 10;
    ''' with Orders, D001 of member M01 (洗发 twice and 护理, total 48) and D002 of 王五 without a card.
    ''' </summary>
    Public Shared Function Seeded(Optional ByVal Orders As Boolean = False) As MainFrm
        Dim Frm As MainFrm = Main()
        Seed("insert into 员工档案 (姓名) values ('李四')")
        Seed("insert into 美容项目 (项目编号,项目名称,标准价,计费方式) values ('A01','洗发',30,'计次'), ('A02','护理',50,'赠送')")
        Seed("insert into 会员信息 (卡号,客户名称,折扣) values ('M01','张三',8), ('M02','王五',10)")
        If Orders Then
            Seed("insert into 美容记录 values ('D001','M01','张三','李四',48,0,'12/31/2005','未审',''), ('D002','','王五','李四',30,0,'12/31/2005','未审','')")
            Seed("insert into 美容记录项目 values ('D001','A01','洗发',2,30,8,60,'计次'), ('D001','A02','护理',1,50,8,50,'赠送'), ('D002','A01','洗发',1,30,0,30,'计次')")
        End If
        Return Frm
    End Function

    Private Shared Function OpenOrders(ByVal Frm As MainFrm) As HairdressingOrder
        Frm.ToolStripMenuItem11.PerformClick()
        Pump()
        Return OpenForm(Of HairdressingOrder)()
    End Function

    ''' <summary>
    ''' Adds an order through the toolbar: member card row Card (none when -1) picked with
    ''' MemberCardSelect, then each service row and count picked with HairdressingObjSelect; saves.
    ''' </summary>
    Private Shared Function AddOrder(ByVal Frm As MainFrm, ByVal ID As String, ByVal Card As Integer, ParamArray Items() As Integer) As HairdressingOrderEdit
        Frm.ToolAdd.PerformClick()
        Dim Edit As HairdressingOrderEdit = OpenForm(Of HairdressingOrderEdit)()
        Edit.OrderID.Text = ID
        Edit.CmbDutyMan.Text = "李四"
        If Card >= 0 Then
            WhenOpen(Of MemberCardSelect)(Sub(Dlg)
                                              ClickRow(Dlg.ListView1, Card)
                                              Dlg.ButSelect.PerformClick()
                                          End Sub)
            Edit.CmbMemberCard.SelectedIndex = 1
        End If
        For i As Integer = 0 To Items.Length - 1 Step 2
            Dim Row As Integer = Items(i), Count As Integer = Items(i + 1)
            WhenOpen(Of HairdressingObjSelect)(Sub(Dlg)
                                                   Dlg.MaterialNum.Text = Count
                                                   ClickRow(Dlg.ListView1, Row)
                                                   Dlg.ButSelect.PerformClick()
                                               End Sub)
            Edit.Browse.PerformClick()
        Next
        Edit.Button2.PerformClick()
        Pump()
        Return Edit
    End Function

    <Fact>
    Public Sub AddSavesTheOrderWithItsItemsAndTheMembersDiscountLeavingOutTheGift()
        Ui(Sub()
               Dim Frm As MainFrm = Seeded()
               Dim Order As HairdressingOrder = OpenOrders(Frm)
               Assert.Equal("48", AddOrder(Frm, "D001", 0, 0, 2, 1, 1).AllCount.Text)
               Assert.Equal({"M01 张三 48.0"}, Rows("select 会员卡号 || ' ' || 客户名称 || ' ' || 总额 from 美容记录"))
               Assert.Equal({"A01 2.0 60.0 8.0", "A02 1.0 50.0 8.0"}, Rows("select 项目编号 || ' ' || 次数 || ' ' || 总额 || ' ' || 折扣 from 美容记录项目 where 单号='D001' order by 项目编号"))
               Assert.Equal({"D001"}, Texts(Order.ListView1, 0))
           End Sub)
    End Sub

    <Fact>
    Public Sub EditKeepsTheMemberAndItsDiscountAndRewritesTheItems()
        Ui(Sub()
               Dim Frm As MainFrm = Seeded(True)
               ClickRow(OpenOrders(Frm).ListView1, 0)
               Frm.ToolEdit.PerformClick()
               Dim Edit As HairdressingOrderEdit = OpenForm(Of HairdressingOrderEdit)()
               ClickRow(Edit.ListView1, 1)
               Edit.删除DToolStripMenuItem.PerformClick()
               Edit.Explain.Text = "改"
               Edit.Button2.PerformClick()
               Pump()
               Assert.Contains("修记录成功！", Messages)
               Assert.Equal({"M01 48.0 改"}, Rows("select 会员卡号 || ' ' || 总额 || ' ' || 说明 from 美容记录 where 单号='D001'"))
               Assert.Equal({"A01 8.0"}, Rows("select 项目编号 || ' ' || 折扣 from 美容记录项目 where 单号='D001'"))
           End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheOrderWithItsItems()
        Ui(Sub()
               Dim Frm As MainFrm = Seeded(True)
               Dim Order As HairdressingOrder = OpenOrders(Frm)
               ClickRow(Order.ListView1, 0)
               Frm.ToolDel.PerformClick()
               Pump()
               Assert.Equal({"D002"}, Rows("select 单号 from 美容记录 union select 单号 from 美容记录项目"))
               Assert.Equal({"D002"}, Texts(Order.ListView1, 0))
           End Sub)
    End Sub

    <Fact>
    Public Sub AuditedOrderLeavesThePendingListShowsInAllAndIsRefusedOnEdit()
        Ui(Sub()
               Dim Frm As MainFrm = Seeded(True)
               Dim Order As HairdressingOrder = OpenOrders(Frm)
               Assert.Equal({"D001", "D002"}, Texts(Order.ListView1, 0))
               ClickRow(Order.ListView1, 0)
               Order.审核CToolStripMenuItem.PerformClick()
               Pump()
               Assert.Equal({"D002"}, Texts(Order.ListView1, 0))
               Order.显示全部AToolStripMenuItem.PerformClick()
               Assert.Equal({"D001", "D002"}, Texts(Order.ListView1, 0))
               ClickRow(Order.ListView1, 0)
               Frm.ToolEdit.PerformClick()
               Dim Edit As HairdressingOrderEdit = OpenForm(Of HairdressingOrderEdit)()
               Edit.Explain.Text = "改"
               Edit.Button2.PerformClick()
               Pump()
               Assert.Contains("该记录已审核，无法修改！", Messages)
               Assert.Equal({"已审 "}, Rows("select 状态 || ' ' || 说明 from 美容记录 where 单号='D001'"))
           End Sub)
    End Sub

    <Fact>
    Public Sub FindRefillsTheOrderListWithTheMatches()
        Ui(Sub()
               Dim Frm As MainFrm = Seeded(True)
               Dim Order As HairdressingOrder = OpenOrders(Frm)
               ClickRow(Order.ListView1, 0)
               WhenOpen(Of HairdressingOrderFind)(Sub(Dlg)
                                                      Dlg.GuestName.Text = "张"
                                                      Dlg.Button2.PerformClick()
                                                      Dlg.Close()
                                                  End Sub)
               Frm.ToolFind.PerformClick()
               Assert.Equal({"D001"}, Texts(Order.ListView1, 0))
               Assert.False(Frm.ToolEdit.Enabled Or Frm.Tools1.Link(2))
           End Sub)
    End Sub

    <Fact>
    Public Sub DiscountOfTenLeavesTheTotalWhole()
        Ui(Sub()
               Dim Frm As MainFrm = Seeded()
               OpenOrders(Frm)
               Assert.Equal("60", AddOrder(Frm, "D003", 1, 0, 2).AllCount.Text)
               Assert.Equal({"60"}, Rows("select 总额 from 美容记录 where 单号='D003'"))
           End Sub)
    End Sub

    <Fact>
    Public Sub AnExistingOrderNumberIsRefusedAndKeepsItsItems()
        Ui(Sub()
               Dim Frm As MainFrm = Seeded(True)
               OpenOrders(Frm)
               AddOrder(Frm, "D002", 0, 1, 1)
               Assert.Contains("此单号已经存在，请重新输入！", Messages)
               Assert.Equal({"王五 30.0"}, Rows("select 客户名称 || ' ' || 总额 from 美容记录 where 单号='D002'"))
               Assert.Equal({"A01"}, Rows("select 项目编号 from 美容记录项目 where 单号='D002'"))
           End Sub)
    End Sub

    <Fact>
    Public Sub UnregisteredTheEleventhOrderIsRefused()
        Ui(Sub()
               Dim Frm As MainFrm = Seeded()
               For i As Integer = 1 To 10
                   Seed("insert into 美容记录 (单号,状态) values ('T" & i & "','未审')")
               Next
               OpenOrders(Frm)
               AddOrder(Frm, "D011", -1, 0, 1)
               Assert.Contains("对不起，注册后才可以添加更多数据！", Messages)
               Assert.Equal({"10"}, Rows("select count(*) from 美容记录"))
           End Sub)
    End Sub

    ''' <summary>
    ''' An order dated after 2020 is saved with its date and opens in the editor with it.
    ''' </summary>
    <Fact>
    Public Sub AnOrderDatedAfter2020IsSavedAndEditedWithItsDate()
        Ui(Sub()
               Dim Frm As MainFrm = Seeded()
               Dim Order As HairdressingOrder = OpenOrders(Frm)
               Frm.ToolAdd.PerformClick()
               Dim Edit As HairdressingOrderEdit = OpenForm(Of HairdressingOrderEdit)()
               Edit.OrderID.Text = "D003"
               Edit.CmbDutyMan.Text = "李四"
               Edit.DTHappen.Value = New Date(2026, 3, 1)
               Dim Shown As String = Edit.DTHappen.Text
               Edit.Button2.PerformClick()
               Pump()
               Assert.Equal({Shown}, Rows("select 日期 from 美容记录 where 单号='D003'"))
               ClickRow(Order.ListView1, 0)
               Frm.ToolEdit.PerformClick()
               Assert.Equal(New Date(2026, 3, 1), OpenForm(Of HairdressingOrderEdit)().DTHappen.Value.Date)
           End Sub)
    End Sub

    ''' <summary>
    ''' The list's handlers ask for a row that is there: editing an order deleted since the list
    ''' was loaded opens an empty editor, and a key in the list once it is empty does nothing.
    ''' </summary>
    <Fact>
    Public Sub EditOfAVanishedOrderAndAKeyInTheEmptyListFailNothing()
        Ui(Sub()
               Dim Frm As MainFrm = Seeded(True)
               Dim Order As HairdressingOrder = OpenOrders(Frm)
               ClickRow(Order.ListView1, 0)
               Seed("delete from 美容记录项目", "delete from 美容记录")
               Frm.ToolEdit.PerformClick()
               Dim Edit As HairdressingOrderEdit = OpenForm(Of HairdressingOrderEdit)()
               Assert.Equal("", Edit.OrderID.Text)
               Assert.Empty(Edit.ListView1.Items)
               Order.刷新RToolStripMenuItem.PerformClick()
               Assert.Empty(Texts(Order.ListView1))
               Raise(Order.ListView1, "OnKeyUp", New KeyEventArgs(Keys.Down))
               Assert.Equal("D001", Order.OrderID.Text)
           End Sub)
    End Sub

    ''' <summary>
    ''' A search that fails, here on a database whose order table can't be read, says so and
    ''' leaves the list as it was.
    ''' </summary>
    <Fact>
    Public Sub AFailedSearchIsReported()
        Ui(Sub()
               Dim Frm As MainFrm = Seeded(True)
               Dim Order As HairdressingOrder = OpenOrders(Frm)
               Assert.Equal({"D001", "D002"}, Texts(Order.ListView1, 0))
               WhenOpen(Of HairdressingOrderFind)(Sub(Dlg)
                                                      Seed("alter table 美容记录 rename to 美容记录旧")
                                                      Dlg.GuestName.Text = "张"
                                                      Dlg.Button2.PerformClick()
                                                      Dlg.Close()
                                                  End Sub)
               Frm.ToolFind.PerformClick()
               Assert.Equal({"无法打开数据库！"}, Messages)
               Assert.Equal({"D001", "D002"}, Texts(Order.ListView1, 0))
           End Sub)
    End Sub
End Class
