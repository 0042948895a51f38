''' <summary>
''' Service items (美容项目), opened from the main window's 项目档案.
''' </summary>
Public Class ServiceItemTests
    <Fact>
    Public Sub AddRefusesAnEmptyOrTakenCodeThenSavesAndShowsTheItem()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Seed("insert into 美容项目 (项目编号) values ('X00')")
               Frm.ToolStripMenuItem9.PerformClick()
               Pump()
               Frm.ToolAdd.PerformClick()
               Dim Edit As HairdressingEdit = OpenForm(Of HairdressingEdit)()
               Edit.Button2.PerformClick()
               Edit.ObjID.Text = "X00"
               Edit.Button2.PerformClick()
               Edit.ObjID.Text = "X01"
               Edit.ObjName.Text = "面部护理"
               Edit.StanderValue.Text = "80"
               Edit.CmbComputStyle.Text = "客付"
               Edit.Button2.PerformClick()
               Pump()
               Assert.Equal({"编号不能为空！", "此编号已经存在，请重新输入！", "添加美容项目成功！"}, Messages)
               Assert.Equal({"X01|面部护理|80.0|客付"}, Rows("select 项目编号 || '|' || 项目名称 || '|' || 标准价 || '|' || 计费方式 from 美容项目 where 项目名称 > ''"))
               Dim List As HairdressingObj = OpenForm(Of HairdressingObj)()
               ClickRow(List.ListView1, 1)
               Assert.Equal({"面部护理", "80"}, {List.ObjName.Text, List.StanderValue.Text})
           End Sub)
    End Sub

    <Fact>
    Public Sub EditChangesTheCodeOfTheClickedItemAndDeleteRemovesIt()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Seed("insert into 美容项目 (项目编号,项目名称) values ('X01','面部护理')")
               Frm.ToolStripMenuItem9.PerformClick()
               Pump()
               Dim List As HairdressingObj = OpenForm(Of HairdressingObj)()
               ClickRow(List.ListView1, 0)
               Frm.ToolEdit.PerformClick()
               Dim Edit As HairdressingEdit = OpenForm(Of HairdressingEdit)()
               Edit.ObjID.Text = "X02"
               Edit.Button2.PerformClick()
               Pump()
               Assert.Equal({"X02|面部护理"}, Rows("select 项目编号 || '|' || 项目名称 from 美容项目"))
               ClickRow(List.ListView1, 0)
               Frm.ToolDel.PerformClick()
               Pump()
               Assert.Empty(Rows("select 项目编号 from 美容项目"))
               Assert.Empty(List.ListView1.Items)
           End Sub)
    End Sub

    <Fact>
    Public Sub ItemStatisticsAndItemListWindowsAddThroughHairdressingEdit()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Frm.项目统计ToolStripMenuItem.PerformClick()
               Frm.ToolAdd.PerformClick()
               OpenForm(Of HairdressingEdit)().ObjID.Text = "X01"
               OpenForm(Of HairdressingEdit)().Button2.PerformClick()
               Frm.项目清单ToolStripMenuItem.PerformClick()
               Frm.ToolAdd.PerformClick()
               OpenForm(Of HairdressingEdit)().ObjID.Text = "X02"
               OpenForm(Of HairdressingEdit)().Button2.PerformClick()
               Pump()
               Assert.Equal({"X01", "X02"}, Rows("select 项目编号 from 美容项目 order by 1"))
               Assert.Equal({"添加美容项目成功！", "添加美容项目成功！"}, Messages)
           End Sub)
    End Sub

    ''' <summary>
    ''' The statistics (项目统计) add up each service over all its orders, whatever their dates:
    ''' 洗发 once in an order of 2005 and twice in one of 2006, both at 8折, is one row.
    ''' </summary>
    <Fact>
    Public Sub ItemStatisticsAddUpAServiceOverEveryDate()
        Ui(Sub()
               Dim Frm As MainFrm = OrderTests.Seeded()
               Seed("insert into 美容记录 values ('D001','M01','张三','李四',24,0,'12/31/2005','未审',''), ('D002','M01','张三','李四',48,0,'1/2/2006','未审','')")
               Seed("insert into 美容记录项目 values ('D001','A01','洗发',1,30,8,30,'计次'), ('D002','A01','洗发',2,30,8,60,'计次')")
               Frm.项目统计ToolStripMenuItem.PerformClick()
               Assert.Equal({"A01 洗发 3 72 计次"}, Texts(OpenForm(Of HairdressingObjDetail)().ListView1))
           End Sub)
    End Sub

    ''' <summary>
    ''' Deleting a row of the item list (项目清单) removes that order line; the service stays.
    ''' </summary>
    <Fact>
    Public Sub ItemListDeleteRemovesTheShownLineAndKeepsTheService()
        Ui(Sub()
               Dim Frm As MainFrm = OrderTests.Seeded(True)
               Frm.项目清单ToolStripMenuItem.PerformClick()
               Dim List As HairdressingObjList = OpenForm(Of HairdressingObjList)()
               ClickRow(List.ListView1, 1)
               Frm.ToolDel.PerformClick()
               Pump()
               Assert.Equal({"A01", "A02"}, Rows("select 项目编号 from 美容项目 order by 1"))
               Assert.Equal({"D001 A01", "D002 A01"}, Rows("select 单号 || ' ' || 项目编号 from 美容记录项目 order by 1"))
               Assert.Equal({"A01 洗发 2 30 8 60 计次 12/31/2005", "A01 洗发 1 30 0 30 计次 12/31/2005"}, Texts(List.ListView1))
           End Sub)
    End Sub
End Class
