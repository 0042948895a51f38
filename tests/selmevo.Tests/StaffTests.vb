''' <summary>
''' Staff records (员工档案), opened from the main window.
''' </summary>
Public Class StaffTests
    <Fact>
    Public Sub AddThroughTheToolbarSavesAndListsTheEmployee()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Frm.ToolStripMenuItem10.PerformClick()
               Pump()
               Frm.ToolAdd.PerformClick()
               Dim Edit As EmployeeEdit = OpenForm(Of EmployeeEdit)()
               Edit.EmployeeName.Text = "张三"
               Edit.Phone.Text = "123"
               Edit.Button2.PerformClick()
               Pump()
               Assert.Equal({"张三"}, Rows("select 姓名 from 员工档案"))
               Assert.Equal("张三", OpenForm(Of Employee)().ListView1.Items(0).Text)
           End Sub)
    End Sub
End Class
