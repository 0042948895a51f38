''' <summary>
''' Staff records (员工档案), opened from the main window.
''' </summary>
Public Class StaffTests
    <Fact>
    Public Sub AddThroughTheToolbarRefusesAnEmptyOrTakenNameThenSavesAndListsTheEmployee()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Seed("insert into 员工档案 (姓名) values ('李四')")
               Frm.ToolStripMenuItem10.PerformClick()
               Pump()
               Frm.ToolAdd.PerformClick()
               Dim Edit As EmployeeEdit = OpenForm(Of EmployeeEdit)()
               Edit.Button2.PerformClick()
               Edit.EmployeeName.Text = "李四"
               Edit.Button2.PerformClick()
               Edit.EmployeeName.Text = "张三"
               Edit.Phone.Text = "123"
               Edit.Button2.PerformClick()
               Pump()
               Assert.Equal({"姓名不能为空！", "此姓名已经存在，请重新输入！", "添加员工档案成功！"}, Messages)
               Assert.Equal({"李四", "张三"}, Rows("select 姓名 from 员工档案 order by 电话"))
               Assert.Equal("张三", OpenForm(Of Employee)().ListView1.Items(1).Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub ClickedEmployeeShowsDetailsThenEditsAndDeletes()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Seed("insert into 员工档案 (姓名,电话) values ('张三','123')")
               Frm.ToolStripMenuItem10.PerformClick()
               Pump()
               Dim List As Employee = OpenForm(Of Employee)()
               ClickRow(List.ListView1, 0)
               Assert.Equal("123", List.Phone.Text)
               Frm.ToolEdit.PerformClick()
               Dim Edit As EmployeeEdit = OpenForm(Of EmployeeEdit)()
               Edit.EmployeeName.Text = "李四"
               Edit.Button2.PerformClick()
               Pump()
               Assert.Equal({"李四|123"}, Rows("select 姓名 || '|' || 电话 from 员工档案"))
               ClickRow(List.ListView1, 0)
               Frm.ToolDel.PerformClick()
               Pump()
               Assert.Empty(Rows("select 姓名 from 员工档案"))
               Assert.Empty(List.ListView1.Items)
               ' The side link 删除 goes off with the delete; clicked all the same, with no row it does nothing.
               Messages.Clear()
               Dim DelLink As LinkLabel = Frm.Tools1.Controls.OfType(Of LinkLabel).First(Function(Lnk) Lnk.Tag = 3)
               Raise(DelLink, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(DelLink.Links(0)))
               Assert.Empty(Messages)
               Seed("insert into 员工档案 (姓名) values ('王五')")
               List.刷新RToolStripMenuItem.PerformClick()
               Pump()
               Assert.Equal("王五", List.ListView1.Items(0).Text)
           End Sub)
    End Sub
End Class
