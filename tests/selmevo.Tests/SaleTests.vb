''' <summary>
''' What the order and stock tests share: the materials, an order with its lines, and the material picker.
''' </summary>
Module OrderSteps
    ''' <summary>M1 bought at 10, sold at 15; M2 at 20 and 30.</summary>
    Public Sub SeedMaterials()
        Seed("insert into 配件材料 (编号,名称,进价,售价) values ('M1','洗发水',10,15)", _
             "insert into 配件材料 (编号,名称,进价,售价) values ('M2','护发素',20,30)")
    End Sub

    ''' <summary>An order in Table (销售记录 or 调拨记录), total 120, with lines M1 x2 and M2 x3.</summary>
    Public Sub SeedOrder(ByVal Table As String, ByVal ID As String, ByVal Name As String)
        Seed("insert into " & Table & " (单号,业务员,客户名称,总额,状态) values ('" & ID & "','" & Name & "','" & Name & "',120,'未审')", _
             "insert into " & Table & "材料 (单号,材料编号,数量,金额) values ('" & ID & "','M1',2,30)", _
             "insert into " & Table & "材料 (单号,材料编号,数量,金额) values ('" & ID & "','M2',3,90)")
    End Sub

    ''' <summary>In the material picker T opened next: row Index, the quantity, then 选择.</summary>
    Public Sub Pick(Of T As Form)(ByVal Index As Integer, ByVal Quantity As Integer)
        WhenOpen(Of T)(Sub(Picker)
            ClickRow(Picker.Controls.Find("ListView1", True)(0), Index)
            Picker.Controls.Find("MaterialNum", True)(0).Text = Quantity
            CType(Picker.Controls.Find("ButSelect", True)(0), Button).PerformClick()
        End Sub)
    End Sub
End Module

''' <summary>
''' Retail sales (销售记录 with 销售记录材料), a child of the main window.
''' </summary>
Public Class SaleTests
    <Fact>
    Public Sub AddThroughSaleEditSavesTheOrderAndItsMaterials()
        Ui(Sub()
            Dim Frm As MainFrm = Main()
            SeedMaterials()
            Frm.ToolStripMenuItem3.PerformClick()
            Pump()
            Frm.ToolAdd.PerformClick()
            Dim Edit As SaleEdit = OpenForm(Of SaleEdit)()
            Edit.OrderID.Text = "S1"
            Edit.AlreadyGet.Text = "100"
            Pick(Of BuyMaterialListForSelect)(0, 2)
            Edit.Browse.PerformClick()
            Pick(Of BuyMaterialListForSelect)(1, 3)
            Edit.Browse.PerformClick()
            Edit.Button2.PerformClick()
            Pump()
            Assert.Equal({"M1 2.0 15.0 30.0", "M2 3.0 30.0 90.0"}, Rows("select 材料编号||' '||数量||' '||单价||' '||金额 from 销售记录材料 where 单号='S1' order by 材料编号"))
            Assert.Equal({"S1 120 100 未审"}, Texts(OpenForm(Of Sale)().ListView1, 0, 4, 5, 7))
        End Sub)
    End Sub

    ''' <summary>
    ''' The total keeps its fractions, as the picker adds lines and as one is deleted.
    ''' </summary>
    <Fact>
    Public Sub DeletingALineLeavesAFractionalTotal()
        Ui(Sub()
            Dim Frm As MainFrm = Main()
            SeedMaterials()
            Seed("update 配件材料 set 售价=12.5 where 编号='M1'", "update 配件材料 set 售价=5 where 编号='M2'")
            Frm.ToolStripMenuItem3.PerformClick()
            Pump()
            Frm.ToolAdd.PerformClick()
            Dim Edit As SaleEdit = OpenForm(Of SaleEdit)()
            Edit.OrderID.Text = "S1"
            Pick(Of BuyMaterialListForSelect)(0, 5)
            Edit.Browse.PerformClick()
            Pick(Of BuyMaterialListForSelect)(1, 1)
            Edit.Browse.PerformClick()
            Assert.Equal("67.5", Edit.AllCount.Text)
            ClickRow(Edit.ListView1, 1)
            Edit.删除DToolStripMenuItem.PerformClick()
            Assert.Equal("62.5", Edit.AllCount.Text)
            Edit.Button2.PerformClick()
            Assert.Equal({"62.5"}, Rows("select 总额 from 销售记录 where 单号='S1'"))
        End Sub)
    End Sub

    <Fact>
    Public Sub EditKeepsTheLinesUnderTheChangedNumber()
        Ui(Sub()
            Dim Frm As MainFrm = Main()
            SeedOrder("销售记录", "S1", "王五")
            Frm.ToolStripMenuItem3.PerformClick()
            ClickRow(OpenForm(Of Sale)().ListView1, 0)
            Frm.ToolEdit.PerformClick()
            Dim Edit As SaleEdit = OpenForm(Of SaleEdit)()
            Edit.OrderID.Text = "S2"
            Edit.AlreadyGet.Text = "50"
            Edit.Button2.PerformClick()
            Pump()
            Assert.Equal({"50"}, Rows("select 已收 from 销售记录 where 单号='S2'"))
            Assert.Equal({"S2", "S2"}, Rows("select 单号 from 销售记录材料"))
            Assert.Equal("S2", OpenForm(Of Sale)().ListView1.Items(0).Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheOrderAndItsLines()
        Ui(Sub()
            Dim Frm As MainFrm = Main()
            SeedOrder("销售记录", "S1", "王五")
            SeedOrder("销售记录", "S9", "王五")
            Frm.ToolStripMenuItem3.PerformClick()
            ClickRow(OpenForm(Of Sale)().ListView1, 0)
            Frm.ToolDel.PerformClick()
            Pump()
            Assert.Equal({"S9", "S9", "S9"}, Rows("select 单号 from 销售记录材料 union all select 单号 from 销售记录"))
            Assert.Equal(1, OpenForm(Of Sale)().ListView1.Items.Count)
        End Sub)
    End Sub

    <Fact>
    Public Sub AnAuditedOrderIsRefusedOnEdit()
        Ui(Sub()
            Dim Frm As MainFrm = Main()
            SeedOrder("销售记录", "S1", "王五")
            Frm.ToolStripMenuItem3.PerformClick()
            Dim List As Sale = OpenForm(Of Sale)()
            ClickRow(List.ListView1, 0)
            List.审核CToolStripMenuItem.PerformClick()
            ClickRow(List.ListView1, 0)
            Assert.Equal("已审", List.ListView1.Items(0).SubItems(7).Text)
            Frm.ToolEdit.PerformClick()
            Dim Edit As SaleEdit = OpenForm(Of SaleEdit)()
            Edit.AlreadyGet.Text = "50"
            Edit.Button2.PerformClick()
            Pump()
            Assert.Contains("该记录已审核，无法修改！", Messages)
            Assert.Equal({""}, Rows("select 已收 from 销售记录"))
        End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyOrderNumberIsRefused()
        Ui(Sub()
            Dim Frm As MainFrm = Main()
            Frm.ToolStripMenuItem3.PerformClick()
            Pump()
            Frm.ToolAdd.PerformClick()
            OpenForm(Of SaleEdit)().Button2.PerformClick()
            Pump()
            Assert.Contains("单号不能为空！", Messages)
            Assert.Empty(Rows("select 单号 from 销售记录"))
        End Sub)
    End Sub

    <Fact>
    Public Sub FindNarrowsTheList()
        Ui(Sub()
            Dim Frm As MainFrm = Main()
            SeedOrder("销售记录", "S1", "王五")
            SeedOrder("销售记录", "S2", "赵六")
            Frm.ToolStripMenuItem3.PerformClick()
            ClickRow(OpenForm(Of Sale)().ListView1, 0)
            WhenOpen(Of SaleFind)(Sub(Find)
                Find.CmbDutyMan.Text = "赵"
                Find.Button2.PerformClick()
                Find.Close()
            End Sub)
            Frm.ToolFind.PerformClick()
            Assert.Equal({"S2 赵六"}, Texts(OpenForm(Of Sale)().ListView1, 0, 3))
            Assert.False(Frm.ToolEdit.Enabled Or Frm.Tools1.Link(2))
        End Sub)
    End Sub

    <Fact>
    Public Sub AKeyInAnEmptyListDoesNothing()
        Ui(Sub()
            Dim Frm As MainFrm = Main()
            Frm.ToolStripMenuItem3.PerformClick()
            Dim List As Sale = OpenForm(Of Sale)()
            Assert.Empty(Texts(List.ListView1))
            Raise(List.ListView1, "OnKeyUp", New KeyEventArgs(Keys.Down))
            Assert.Equal("", List.OrderID.Text)
        End Sub)
    End Sub
End Class

''' <summary>
''' Self-use (调拨记录 with 调拨记录材料), a child of the main window.
''' </summary>
Public Class ManoeuvreTests
    ''' <summary>A fresh database, Seed, then the window from the main window's menu.</summary>
    Private Shared Function Opened(ByVal Seed As Action) As Manoeuvre
        Dim Frm As MainFrm = Main()
        Seed()
        Frm.材料自用ToolStripMenuItem.PerformClick()
        Pump()
        Return OpenForm(Of Manoeuvre)()
    End Function

    <Fact>
    Public Sub AddThroughManoeuvreEditSavesTheOrderAndItsMaterials()
        Ui(Sub()
            Dim List As Manoeuvre = Opened(AddressOf SeedMaterials)
            WhenOpen(Of ManoeuvreEdit)(Sub(Edit)
                Edit.OrderID.Text = "U1"
                Pick(Of ManoeuvreMaterialSelect)(0, 2)
                Edit.Browse.PerformClick()
                Pick(Of ManoeuvreMaterialSelect)(1, 1)
                Edit.Browse.PerformClick()
                Edit.Button2.PerformClick()
            End Sub)
            List.ToolAdd.PerformClick()
            Assert.Equal({"U1 40"}, Texts(List.ListView1, 0, 3))
            Assert.Equal({"M1 2.0 20.0", "M2 1.0 20.0"}, Rows("select 材料编号||' '||数量||' '||金额 from 调拨记录材料 where 单号='U1' order by 材料编号"))
        End Sub)
    End Sub

    ''' <summary>
    ''' A rename to a taken number is refused and moves no line; the save under its own number goes.
    ''' </summary>
    <Fact>
    Public Sub EditKeepsTheDutyManAndTheLines()
        Ui(Sub()
            Dim List As Manoeuvre = Opened(Sub()
                SeedOrder("调拨记录", "U1", "王五")
                SeedOrder("调拨记录", "U2", "赵六")
                Seed("insert into 员工档案 (姓名) values ('王五')")
            End Sub)
            ClickRow(List.ListView1, 0)
            WhenOpen(Of ManoeuvreEdit)(Sub(Edit)
                Edit.OrderID.Text = "U2"
                Edit.Button2.PerformClick()
                Edit.OrderID.Text = "U1"
                Edit.GuestName.Text = "张三"
                Edit.Button2.PerformClick()
            End Sub)
            List.ToolEdit.PerformClick()
            Assert.Contains("此单号已经存在，请重新输入！", Messages)
            Assert.Equal({"张三 王五"}, Rows("select 客户名称||' '||业务员 from 调拨记录 where 单号='U1'"))
            Assert.Equal({"U1 M1", "U1 M2", "U2 M1", "U2 M2"}, Rows("select 单号||' '||材料编号 from 调拨记录材料 order by 单号,材料编号"))
        End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheOrderAndItsLines()
        Ui(Sub()
            Dim List As Manoeuvre = Opened(Sub()
                SeedOrder("调拨记录", "U1", "王五")
                SeedOrder("调拨记录", "U9", "王五")
            End Sub)
            ClickRow(List.ListView1, 0)
            List.ToolDel.PerformClick()
            Assert.Equal({"U9", "U9", "U9"}, Rows("select 单号 from 调拨记录材料 union all select 单号 from 调拨记录"))
        End Sub)
    End Sub

    <Fact>
    Public Sub AnAuditedOrderIsRefusedOnEdit()
        Ui(Sub()
            Dim List As Manoeuvre = Opened(Sub() SeedOrder("调拨记录", "U1", "王五"))
            ClickRow(List.ListView1, 0)
            List.审核CToolStripMenuItem.PerformClick()
            ClickRow(List.ListView1, 0)
            WhenOpen(Of ManoeuvreEdit)(Sub(Edit)
                Edit.GuestName.Text = "张三"
                Edit.Button2.PerformClick()
            End Sub)
            List.ToolEdit.PerformClick()
            Assert.Contains("该记录已审核，无法修改！", Messages)
            Assert.Equal({"王五 已审"}, Rows("select 客户名称||' '||状态 from 调拨记录"))
        End Sub)
    End Sub

    <Fact>
    Public Sub FindNarrowsTheListInItsColumns()
        Ui(Sub()
            Dim List As Manoeuvre = Opened(Sub()
                SeedOrder("调拨记录", "U1", "王五")
                SeedOrder("调拨记录", "U2", "赵六")
            End Sub)
            ClickRow(List.ListView1, 0)
            WhenOpen(Of ManoeuvreFind)(Sub(Find)
                Find.CmbGetMaterialMan.Text = "赵"
                Find.Button2.PerformClick()
                Find.Close()
            End Sub)
            List.ToolFind.PerformClick()
            Assert.Equal({"U2 120"}, Texts(List.ListView1, 0, 3))
            Dim Frm As MainFrm = OpenForm(Of MainFrm)()
            Assert.False(Frm.ToolEdit.Enabled Or Frm.Tools1.Link(2) Or List.ToolEdit.Enabled)
        End Sub)
    End Sub

    ''' <summary>
    ''' An order deleted since the list was filled: the menu's and the toolbar's edit open an empty window.
    ''' </summary>
    <Fact>
    Public Sub EditOfAnOrderGoneSinceTheListWasFilledOpensEmpty()
        Ui(Sub()
            Dim List As Manoeuvre = Opened(Sub() SeedOrder("调拨记录", "U1", "王五"))
            ClickRow(List.ListView1, 0)
            Seed("delete from 调拨记录材料", "delete from 调拨记录")
            Dim Shown As New List(Of String)
            For Each EditButton As ToolStripItem In {CType(List.修改EToolStripMenuItem, ToolStripItem), List.ToolEdit}
                WhenOpen(Of ManoeuvreEdit)(Sub(Edit)
                    Shown.Add(Edit.OrderID.Text & Edit.ListView1.Items.Count)
                    Edit.Close()
                End Sub)
                EditButton.PerformClick()
            Next
            Assert.Equal({"0", "0"}, Shown)
        End Sub)
    End Sub
End Class
