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
               Edit.StandardValue.Text = "80"
               Edit.CmbComputStyle.Text = "客付"
               Edit.Button2.PerformClick()
               Pump()
               Assert.Equal({"编号不能为空！", "此编号已经存在，请重新输入！", "添加美容项目成功！"}, Messages)
               Assert.Equal({"X01|面部护理|80.0|客付"}, Rows("select 项目编号 || '|' || 项目名称 || '|' || 标准价 || '|' || 计费方式 from 美容项目 where 项目名称 > ''"))
               Dim List As HairdressingObj = OpenForm(Of HairdressingObj)()
               ClickRow(List.ListView1, 1)
               Assert.Equal({"面部护理", "80"}, {List.ObjName.Text, List.StandardValue.Text})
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
End Class
