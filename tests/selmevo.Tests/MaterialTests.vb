''' <summary>
''' Materials (配件材料), opened from the main window's 材料档案.
''' </summary>
Public Class MaterialTests
    <Fact>
    Public Sub AddRefusesAnEmptyOrTakenCodeThenSavesAndShowsTheMaterial()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Seed("insert into 配件材料 (编号) values ('M00')")
               Frm.配件档案ToolStripMenuItem.PerformClick()
               Pump()
               Frm.ToolAdd.PerformClick()
               Dim Edit As MaterialEdit = OpenForm(Of MaterialEdit)()
               Edit.Button2.PerformClick()
               Edit.MaterialID.Text = "M00"
               Edit.Button2.PerformClick()
               Edit.MaterialID.Text = "M01"
               Edit.MaterialName.Text = "洗发水"
               Edit.CmbUnit.Text = "瓶"
               Edit.InPrice.Text = "12.5"
               Edit.Button2.PerformClick()
               Pump()
               Assert.Equal({"编号不能为空！", "此编号已经存在，请重新输入！", "添加配件材料成功！"}, Messages)
               Assert.Equal({"M01|洗发水|瓶|12.5"}, Rows("select 编号 || '|' || 名称 || '|' || 单位 || '|' || 进价 from 配件材料 where 名称 > ''"))
               Dim List As Material = OpenForm(Of Material)()
               ClickRow(List.ListView1, 1)
               Assert.Equal({"洗发水", "瓶", "12.5"}, {List.MaterialName.Text, List.CmbUnit.Text, List.InPrice.Text})
           End Sub)
    End Sub

    <Fact>
    Public Sub EditChangesTheCodeOfTheClickedMaterialAndDeleteRemovesIt()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Seed("insert into 配件材料 (编号,名称) values ('M01','洗发水')")
               Frm.配件档案ToolStripMenuItem.PerformClick()
               Pump()
               Dim List As Material = OpenForm(Of Material)()
               ClickRow(List.ListView1, 0)
               Frm.ToolEdit.PerformClick()
               Dim Edit As MaterialEdit = OpenForm(Of MaterialEdit)()
               Assert.Equal("洗发水", Edit.MaterialName.Text)
               Edit.MaterialID.Text = "M02"
               Edit.Button2.PerformClick()
               Pump()
               Assert.Equal({"M02|洗发水"}, Rows("select 编号 || '|' || 名称 from 配件材料"))
               ClickRow(List.ListView1, 0)
               Frm.ToolDel.PerformClick()
               Pump()
               Assert.Empty(Rows("select 编号 from 配件材料"))
               Assert.Empty(List.ListView1.Items)
           End Sub)
    End Sub

    <Fact>
    Public Sub MaterialFindNarrowsTheListAndTurnsEditAndDeleteOff()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Seed("insert into 配件材料 (编号,名称) values ('M01','洗发水'),('M02','面膜')")
               Frm.配件档案ToolStripMenuItem.PerformClick()
               Pump()
               Dim List As ListView = OpenForm(Of Material)().ListView1
               ClickRow(List, 0)
               WhenOpen(Of MaterialFind)(Sub(Find)
                                             Find.MaterialName.Text = "面"
                                             Find.Button2.PerformClick()
                                         End Sub)
               Frm.ToolFind.PerformClick()
               Assert.Equal({"M02"}, Texts(List, 0))
               Assert.False(Frm.ToolEdit.Enabled Or Frm.ToolDel.Enabled)
           End Sub)
    End Sub

    ''' <summary>
    ''' A refresh leaves no row picked, so edit and delete and their side links go off.
    ''' </summary>
    <Fact>
    Public Sub RefreshTurnsEditAndDeleteAndTheirLinksOff()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Seed("insert into 配件材料 (编号,名称) values ('M01','洗发水')")
               Frm.配件档案ToolStripMenuItem.PerformClick()
               Pump()
               Dim List As Material = OpenForm(Of Material)()
               ClickRow(List.ListView1, 0)
               List.刷新RToolStripMenuItem.PerformClick()
               Assert.Equal({"M01"}, Texts(List.ListView1, 0))
               Assert.Equal({False, False, False, False}, {Frm.ToolEdit.Enabled, Frm.ToolDel.Enabled, Frm.Tools1.Link(2), Frm.Tools1.Link(3)})
               Dim EditLink As LinkLabel = Frm.Tools1.Controls.OfType(Of LinkLabel).First(Function(Lnk) Lnk.Tag = 2)
               Raise(EditLink, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(EditLink.Links(0)))
               Assert.Null(OpenForm(Of MaterialEdit)())
           End Sub)
    End Sub
End Class
