''' <summary>
''' Stock per material (库存统计) and the money totals (财务统计), from the main window.
''' </summary>
Public Class StockTests
    Private Shared Sub SeedMovements()
        SeedMaterials()
        Seed("insert into 采购配件材料 (单号,配件编号,数量) values ('B1','M1',10)", _
             "insert into 采购配件材料 (单号,配件编号,数量) values ('B1','M2',8)", _
             "insert into 采购配件材料 (单号,配件编号,数量) values ('B2','M1',4)")
        SeedOrder("销售记录", "S1", "王五")
        SeedOrder("调拨记录", "U1", "王五")
        Seed("insert into 调拨记录材料 (单号,材料编号,数量) values ('U1','M1',1)")
    End Sub

    <Fact>
    Public Sub StockIsPurchasedLessSoldAndUsed()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               SeedMovements()
               Frm.库存CToolStripMenuItem.PerformClick()
               Assert.Equal({"M1 14 5 9", "M2 8 6 2"}, Texts(OpenForm(Of InWaMaterial)().ListView1, 0, 4, 5, 6))
           End Sub)
    End Sub

    <Fact>
    Public Sub FindNarrowsTheStockList()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               SeedMovements()
               Frm.库存CToolStripMenuItem.PerformClick()
               Pump()
               WhenOpen(Of InWaMaterialFind)(Sub(Find)
                                                 Find.MaterialName.Text = "护发"
                                                 Find.Button2.PerformClick()
                                             End Sub)
               Frm.ToolFind.PerformClick()
               Assert.Equal({"M2 8 6 2"}, Texts(OpenForm(Of InWaMaterial)().ListView1, 0, 4, 5, 6))
           End Sub)
    End Sub

    <Fact>
    Public Sub CountMoneyTotalsPurchasesSalesSelfUseAndServices()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Seed("insert into 采购记录 (单号,总额,已付) values ('B1',300,200)", _
                    "insert into 采购记录 (单号,总额,已付) values ('B2',50,50)", _
                    "insert into 销售记录 (单号,总额,已收) values ('S1',120,100)", _
                    "insert into 调拨记录 (单号,总额) values ('U1',40)", _
                    "insert into 美容记录 (单号,总额,已收) values ('H1',88,80)")
               Frm.财务ToolStripMenuItem.PerformClick()
               Assert.Equal({"采购 350 付出 250", "销售 120 收入 100", "调拨 40 自用 0", "美容 88 收入 80"}, Texts(OpenForm(Of CountMoney)().ListView1, 0, 1, 2, 3))
               Assert.Equal({"采购", "销售", "调拨", "美容"}, Rows("select 项目用途 from 财务统计"))
           End Sub)
    End Sub
End Class
