''' <summary>
''' Purchases (采购记录) and purchase returns (采购退货记录), opened from the main window.
''' </summary>
Public Class BuyTests
    ''' <summary>
    ''' Materials M1 at 10 and M2 at 25; order P1 of 2 M1 and 3 M2 (95), order P2 of 10 M1 (100).
    ''' </summary>
    Private Shared Sub SeedPurchases()
        Seed("insert into 配件材料 (编号,名称,进价,售价) values ('M1','洗发水',10,15)", _
             "insert into 配件材料 (编号,名称,进价,售价) values ('M2','护发素',25,30)", _
             "insert into 采购记录 (单号,供应商名称,总额,已付,状态) values ('P1','甲商行',95,50,'未审')", _
             "insert into 采购配件材料 values ('P1','M1','洗发水',2,10,20)", _
             "insert into 采购配件材料 values ('P1','M2','护发素',3,25,75)", _
             "insert into 采购记录 (单号,供应商名称,总额,已付,状态) values ('P2','乙商行',100,0,'未审')", _
             "insert into 采购配件材料 values ('P2','M1','洗发水',10,10,100)")
    End Sub

    Private Shared ReadOnly Property Frm As MainFrm
        Get
            Return Global.selmevo.My.MyProject.Forms.MainFrm
        End Get
    End Property

    ''' <summary>
    ''' Opens a module from its menu item, on a fresh database with the seed.
    ''' </summary>
    Private Shared Function Open(Of T As Form)(ByVal Item As Func(Of MainFrm, ToolStripMenuItem)) As T
        Main()
        SeedPurchases()
        Item(Frm).PerformClick()
        Pump()
        Return OpenForm(Of T)()
    End Function

    <Fact>
    Public Sub AddPicksTwoMaterialsAndListsTheOrder()
        Ui(Sub()
               Dim List As Buy = Open(Of Buy)(Function(M) M.配件采购CToolStripMenuItem)
               Frm.ToolAdd.PerformClick()
               Dim Edit As BuyEdit = Access.BuyTargetForm
               Edit.OrderID.Text = "P9"
               Edit.ProviderName.Text = "丙商行"
               Pick(Of BuyMaterialListForSelect)(0, 4)
               Edit.Browse.PerformClick()
               Pick(Of BuyMaterialListForSelect)(1, 2)
               Edit.Browse.PerformClick()
               Assert.Equal("90", Edit.AllCount.Text)
               Edit.Button2.PerformClick()
               Pump()
               Assert.Equal({"90"}, Rows("select 总额 from 采购记录 where 单号='P9'"))
               Assert.Equal({"M1 4 40", "M2 2 50"}, Rows("select printf('%s %g %g',配件编号,数量,总额) from 采购配件材料 where 单号='P9' order by 配件编号"))
               Assert.Equal("丙商行 90", Texts(List.ListView1, 1, 3)(2))
           End Sub)
    End Sub

    <Fact>
    Public Sub EditDropsALineAndSavesTheNewTotal()
        Ui(Sub()
               Dim List As Buy = Open(Of Buy)(Function(M) M.配件采购CToolStripMenuItem)
               ClickRow(List.ListView1, 0)
               Frm.ToolEdit.PerformClick()
               Dim Edit As BuyEdit = Access.BuyTargetForm
               ClickRow(Edit.ListView1, 0)
               Edit.删除DToolStripMenuItem.PerformClick()
               Assert.Equal("75", Edit.AllCount.Text)
               Edit.Button2.PerformClick()
               Pump()
               Assert.Equal({"75"}, Rows("select 总额 from 采购记录 where 单号='P1'"))
               Assert.Equal({"M2"}, Rows("select 配件编号 from 采购配件材料 where 单号='P1'"))
               Assert.Equal("75", List.ListView1.Items(0).SubItems(3).Text)
           End Sub)
    End Sub

    ''' <summary>
    ''' A refresh turns edit and delete off; an order deleted since the list loaded opens empty.
    ''' </summary>
    <Fact>
    Public Sub RefreshAndAVanishedOrderLeaveNoStaleEdit()
        Ui(Sub()
               Dim List As Buy = Open(Of Buy)(Function(M) M.配件采购CToolStripMenuItem)
               ClickRow(List.ListView1, 0)
               List.刷新RToolStripMenuItem.PerformClick()
               Pump()
               Assert.Equal("False False False False", String.Join(" ", Frm.ToolEdit.Enabled, Frm.ToolDel.Enabled, Frm.Tools1.Link(2), Frm.Tools1.Link(3)))
               ClickRow(List.ListView1, 0)
               Seed("delete from 采购配件材料 where 单号='P1'", "delete from 采购记录 where 单号='P1'")
               Frm.ToolEdit.PerformClick()
               Assert.Equal("True 0", Access.BuyTargetForm.IsAddRecord & " " & Access.BuyTargetForm.ListView1.Items.Count)
           End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheOrderAndItsLines()
        Ui(Sub()
               Dim List As Buy = Open(Of Buy)(Function(M) M.配件采购CToolStripMenuItem)
               ClickRow(List.ListView1, 0)
               Frm.ToolDel.PerformClick()
               Pump()
               Assert.Equal({"P2"}, Rows("select 单号 from 采购记录"))
               Assert.Equal({"P2"}, Rows("select distinct 单号 from 采购配件材料"))
               Assert.Equal(1, List.ListView1.Items.Count)
           End Sub)
    End Sub

    <Fact>
    Public Sub AuditedOrderIsRefusedOnEdit()
        Ui(Sub()
               Dim List As Buy = Open(Of Buy)(Function(M) M.配件采购CToolStripMenuItem)
               ClickRow(List.ListView1, 0)
               List.审核CToolStripMenuItem.PerformClick()
               Pump()
               Assert.Equal("已审", List.ListView1.Items(0).SubItems(6).Text)
               ClickRow(List.ListView1, 0)
               Frm.ToolEdit.PerformClick()
               Access.BuyTargetForm.AlreadyGet.Text = "95"
               Access.BuyTargetForm.ListView1.Items.Clear()
               Access.BuyTargetForm.Button2.PerformClick()
               Assert.Contains("该记录已审核，无法修改！", Messages)
               Assert.Equal({"50"}, Rows("select 已付 from 采购记录 where 单号='P1'"))
               Assert.Equal(2, Rows("select 配件编号 from 采购配件材料 where 单号='P1'").Count)
           End Sub)
    End Sub

    <Fact>
    Public Sub EmptyOrTakenOrderNumberIsRefused()
        Ui(Sub()
               Open(Of Buy)(Function(M) M.配件采购CToolStripMenuItem)
               Frm.ToolAdd.PerformClick()
               Pick(Of BuyMaterialListForSelect)(0, 1)
               Access.BuyTargetForm.Browse.PerformClick()
               Access.BuyTargetForm.Button2.PerformClick()
               Assert.Contains("单号不能为空！", Messages)
               Access.BuyTargetForm.OrderID.Text = "P1"
               Access.BuyTargetForm.Button2.PerformClick()
               Assert.Contains("此单号已经存在，请重新输入！", Messages)
               Assert.Equal({"P1", "P1", "P2"}, Rows("select 单号 from 采购配件材料 order by 单号"))
               Assert.Equal(2, Rows("select 单号 from 采购记录").Count)
           End Sub)
    End Sub

    ''' <summary>
    ''' The line's context menu takes a new quantity on Enter.
    ''' </summary>
    <Fact>
    Public Sub LineQuantityChangesItsAmountAndTheTotal()
        Ui(Sub()
               Dim List As Buy = Open(Of Buy)(Function(M) M.配件采购CToolStripMenuItem)
               ClickRow(List.ListView1, 0)
               Frm.ToolEdit.PerformClick()
               Dim Edit As BuyEdit = Access.BuyTargetForm
               ClickRow(Edit.ListView1, 0)
               Edit.数量NToolStripMenuItem.Text = "5"
               Raise(Edit.数量NToolStripMenuItem.TextBox, "OnKeyUp", New KeyEventArgs(Keys.Return))
               Assert.Equal("M1 洗发水 5 10 50 125", Texts(Edit.ListView1)(0) & " " & Edit.AllCount.Text)
               Edit.Button2.PerformClick()
               Pump()
               Assert.Equal({"125"}, Rows("select 总额 from 采购记录 where 单号='P1'"))
               Assert.Equal({"M1 5 50", "M2 3 75"}, Rows("select printf('%s %g %g',配件编号,数量,总额) from 采购配件材料 where 单号='P1' order by 配件编号"))
           End Sub)
    End Sub

    <Fact>
    Public Sub FindNarrowsTheListBySupplier()
        Ui(Sub()
               Dim List As Buy = Open(Of Buy)(Function(M) M.配件采购CToolStripMenuItem)
               ClickRow(List.ListView1, 0)
               WhenOpen(Of BuyFind)(Sub(Find)
                                        Find.ProviderName.Text = "乙"
                                        Find.Button2.PerformClick()
                                        Find.Close()
                                    End Sub)
               Frm.ToolFind.PerformClick()
               Assert.Equal(1, List.ListView1.Items.Count)
               Assert.Equal("P2 乙商行 100", Texts(List.ListView1, 0, 1, 3)(0))
               Assert.False(Frm.ToolEdit.Enabled Or Frm.Tools1.Link(2))
           End Sub)
    End Sub

    <Fact>
    Public Sub SortedRanksMaterialsByAmount()
        Ui(Sub()
               Dim Sorted As BuySorted = Open(Of BuySorted)(Function(M) M.采购排行榜ToolStripMenuItem)
               Assert.Equal({"M1 12 120", "M2 3 75"}, Texts(Sorted.ListView1, 0, 2, 3))
           End Sub)
    End Sub

    <Fact>
    Public Sub ReturnOfAPurchaseOrderTakesItsLines()
        Ui(Sub()
               Dim List As BackBuy = Open(Of BackBuy)(Function(M) M.采购退货ToolStripMenuItem)
               Frm.ToolAdd.PerformClick()
               Dim Edit As BackBuyEdit = OpenForm(Of BackBuyEdit)()
               Edit.OrderID.Text = "P1"
               Assert.Equal("甲商行 95 2", Edit.ProviderName.Text & " " & Edit.AllCount.Text & " " & Edit.ListView1.Items.Count)
               Edit.Button2.PerformClick()
               Pump()
               Assert.Equal({"95"}, Rows("select 总额 from 采购退货记录 where 单号='P1'"))
               Assert.Equal({"M1 2 20", "M2 3 75"}, Rows("select printf('%s %g %g',配件编号,数量,总额) from 采购退货配件材料 order by 配件编号"))
               Assert.Equal("P1 甲商行 95", Texts(List.ListView1, 0, 1, 3)(0))
           End Sub)
    End Sub

    <Fact>
    Public Sub ReturnEditKeepsItsLines()
        Ui(Sub()
               Dim List As BackBuy = Open(Of BackBuy)(Function(M) M.采购退货ToolStripMenuItem)
               Seed("insert into 采购退货记录 (单号,供应商名称,总额,已收,状态) values ('P2','乙商行',30,0,'未审')",
                    "insert into 采购退货配件材料 values ('P2','M1','洗发水',10,3,30)")
               List.刷新RToolStripMenuItem.PerformClick()
               Pump()
               ClickRow(List.ListView1, 0)
               Frm.ToolEdit.PerformClick()
               Dim Edit As BackBuyEdit = OpenForm(Of BackBuyEdit)()
               Assert.Equal("30 1", Edit.AllCount.Text & " " & Edit.ListView1.Items.Count)
               Edit.AlreadyGet.Text = "30"
               Edit.Button2.PerformClick()
               Pump()
               Assert.Equal({"30"}, Rows("select 已收 from 采购退货记录 where 单号='P2'"))
               Assert.Equal({"M1 10 30"}, Rows("select printf('%s %g %g',配件编号,数量,总额) from 采购退货配件材料"))
               Assert.Equal("30", List.ListView1.Items(0).SubItems(4).Text)
           End Sub)
    End Sub

    ''' <summary>
    ''' A return is audited once; then its audit, delete and edit are refused.
    ''' </summary>
    <Fact>
    Public Sub AuditedReturnIsRefusedOnEditAndDelete()
        Ui(Sub()
               Dim List As BackBuy = Open(Of BackBuy)(Function(M) M.采购退货ToolStripMenuItem)
               Seed("insert into 采购退货记录 (单号,供应商名称,总额,已收,状态) values ('P2','乙商行',30,0,'未审')",
                    "insert into 采购退货配件材料 values ('P2','M1','洗发水',10,3,30)")
               List.刷新RToolStripMenuItem.PerformClick()
               Pump()
               ClickRow(List.ListView1, 0)
               List.审核CToolStripMenuItem.PerformClick()
               Pump()
               Assert.Equal("已审", List.ListView1.Items(0).SubItems(6).Text)
               ClickRow(List.ListView1, 0)
               List.审核CToolStripMenuItem.PerformClick()
               Frm.ToolDel.PerformClick()
               Frm.ToolEdit.PerformClick()
               Dim Edit As BackBuyEdit = OpenForm(Of BackBuyEdit)()
               Edit.AlreadyGet.Text = "30"
               Edit.Button2.PerformClick()
               Assert.Equal({"该记录已审核！", "该记录已审核，无法删除！", "该记录已审核，无法修改！"}, Messages.Where(Function(M) M.StartsWith("该记录已审核")))
               Assert.Equal({"0 已审"}, Rows("select printf('%g %s',已收,状态) from 采购退货记录"))
               Assert.Equal({"P2"}, Rows("select 单号 from 采购退货配件材料"))
           End Sub)
    End Sub

    <Fact>
    Public Sub ReturnDeleteRemovesItAndItsLines()
        Ui(Sub()
               Dim List As BackBuy = Open(Of BackBuy)(Function(M) M.采购退货ToolStripMenuItem)
               Seed("insert into 采购退货记录 (单号,状态) values ('P2','未审')", "insert into 采购退货配件材料 (单号) values ('P2')")
               List.刷新RToolStripMenuItem.PerformClick()
               Pump()
               ClickRow(List.ListView1, 0)
               Frm.ToolDel.PerformClick()
               Pump()
               Assert.Empty(Rows("select 单号 from 采购退货记录"))
               Assert.Empty(Rows("select 单号 from 采购退货配件材料"))
               Assert.Equal(0, List.ListView1.Items.Count)
           End Sub)
    End Sub
End Class
