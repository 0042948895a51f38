''' <summary>
''' Stock per material (库存统计) and the money totals (财务统计), from the main window.
''' </summary>
Public Class StockTests
    Private Shared Sub SeedMovements()
        SeedMaterials()
        Exec("insert into 采购配件材料 (单号,配件编号,数量) values ('B1','M1',10)", _
             "insert into 采购配件材料 (单号,配件编号,数量) values ('B1','M2',8)", _
             "insert into 采购配件材料 (单号,配件编号,数量) values ('B2','M1',4)")
        SeedOrder("销售记录", "S1", "王五")
        SeedOrder("调拨记录", "U1", "王五")
        Exec("insert into 调拨记录材料 (单号,材料编号,数量) values ('U1','M1',1)")
    End Sub

    Private Shared Function Stock(ByVal List As ListView) As String()
        Return List.Items.Cast(Of ListViewItem).Select(Function(R) R.Text & " " & R.SubItems(4).Text & " " & R.SubItems(5).Text & " " & R.SubItems(6).Text).ToArray()
    End Function

    <Fact>
    Public Sub StockIsPurchasedLessSoldAndUsed()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               SeedMovements()
               Frm.库存CToolStripMenuItem.PerformClick()
               Pump()
               Assert.Equal({"M1 14 5 9", "M2 8 6 2"}, Stock(OpenForm(Of InWaMaterial)().ListView1))
           End Sub)
    End Sub

    <Fact>
    Public Sub FindNarrowsTheStockList()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               SeedMovements()
               Frm.库存CToolStripMenuItem.PerformClick()
               Pump()
               Later(Sub()
                         Dim Find As InWaMaterialFind = OpenForm(Of InWaMaterialFind)()
                         Find.MaterialName.Text = "护发"
                         Find.Button2.PerformClick()
                     End Sub)
               Frm.ToolFind.PerformClick()
               Pump()
               Check()
               Assert.Equal({"M2 8 6 2"}, Stock(OpenForm(Of InWaMaterial)().ListView1))
           End Sub)
    End Sub

    <Fact>
    Public Sub CountMoneyTotalsPurchasesSalesSelfUseAndServices()
        Dim Shown As String() = Nothing
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Exec("insert into 采购记录 (单号,总额,已付) values ('B1',300,200)", _
                    "insert into 采购记录 (单号,总额,已付) values ('B2',50,50)", _
                    "insert into 销售记录 (单号,总额,已收) values ('S1',120,100)", _
                    "insert into 调拨记录 (单号,总额) values ('U1',40)", _
                    "insert into 美容记录 (单号,总额,已收) values ('H1',88,80)")
               Later(Sub()
                         Pump()
                         Dim Money As CountMoney = OpenForm(Of CountMoney)()
                         Shown = Money.ListView1.Items.Cast(Of ListViewItem).Select(Function(R) String.Join(" ", R.SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(4).Select(Function(C) C.Text))).ToArray()
                         Money.Close()
                     End Sub)
               Frm.财务ToolStripMenuItem.PerformClick()
               Check()
           End Sub)
        Assert.Equal({"采购 350 付出 250", "销售 120 收入 100", "调拨 40 自用 0", "美容 88 收入 80"}, Shown)
        Assert.Equal({"采购", "销售", "调拨", "美容"}, Rows("select 项目用途 from 财务统计"))
    End Sub
End Class
