''' <summary>
''' Member cards (会员信息), opened from the main window's 会员档案.
''' </summary>
Public Class MemberTests
    <Fact>
    Public Sub AddRefusesAnEmptyOrTakenCardThenSavesAndShowsTheCard()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Seed("insert into 会员信息 (卡号,客户名称,发卡日期,身份证号) values ('C00','','','')")
               Frm.ToolStripMenuItem13.PerformClick()
               Pump()
               WhenOpen(Of MemberEdit)(Sub(Edit)
                                           Edit.Button2.PerformClick()
                                           Edit.MemberCard.Text = "C00"
                                           Edit.Button2.PerformClick()
                                           Edit.MemberCard.Text = "C01"
                                           Edit.CmbCardType.Text = "金卡"
                                           Edit.GuestName.Text = "王女士"
                                           Edit.Balance.Text = "500"
                                           Edit.Button2.PerformClick()
                                       End Sub)
               Frm.ToolAdd.PerformClick()
               Pump()
               Assert.Equal({"卡号不能为空！", "此卡号已经存在，请重新输入！", "添加会员信息成功！"}, Messages)
               Assert.Equal({"C01|金卡|王女士|500.0|10.0"}, Rows("select 卡号 || '|' || 卡类型 || '|' || 客户名称 || '|' || 卡余额 || '|' || 折扣 from 会员信息 where 卡号 > 'C00'"))
               Dim List As MemberCard = OpenForm(Of MemberCard)()
               ClickRow(List.ListView1, 1)
               Assert.Equal({"王女士", "500", "正常"}, {List.GuestName.Text, List.Balance.Text, List.CardStatus.Text})
           End Sub)
    End Sub

    <Fact>
    Public Sub EditKeepsTheIssueDateOfTheClickedCardAndDeleteRemovesIt()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Frm.ToolStripMenuItem13.PerformClick()
               WhenOpen(Of MemberEdit)(Sub(Edit)
                                           Edit.MemberCard.Text = "C01"
                                           Edit.DTIssueCard.Value = #3/5/2005#
                                           Edit.Button2.PerformClick()
                                       End Sub)
               Frm.ToolAdd.PerformClick()
               Pump()
               Dim List As MemberCard = OpenForm(Of MemberCard)()
               ClickRow(List.ListView1, 0)
               WhenOpen(Of MemberEdit)(Sub(Edit)
                                           Edit.GuestName.Text = "王女士"
                                           Edit.Button2.PerformClick()
                                       End Sub)
               Frm.ToolEdit.PerformClick()
               Pump()
               Assert.Equal({"王女士"}, Rows("select 客户名称 from 会员信息"))
               ClickRow(List.ListView1, 0)
               Assert.Equal(#3/5/2005#, CDate(List.DTIssueCard.Text))
               Frm.ToolDel.PerformClick()
               Pump()
               Assert.Empty(Rows("select 卡号 from 会员信息"))
               Assert.Empty(List.ListView1.Items)
           End Sub)
    End Sub

    <Fact>
    Public Sub MemberFindNarrowsTheListAndTurnsEditAndDeleteOff()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Seed("insert into 会员信息 (卡号,客户名称,卡类型,发卡日期,身份证号) values ('C01','王女士','金卡','',''),('C02','李女士','银卡','','')")
               Frm.ToolStripMenuItem13.PerformClick()
               Pump()
               Dim List As ListView = OpenForm(Of MemberCard)().ListView1
               ClickRow(List, 0)
               WhenOpen(Of MemberFind)(Sub(Find)
                                           Find.CmbCardType.Text = "银卡"
                                           Find.Button2.PerformClick()
                                       End Sub)
               Frm.ToolFind.PerformClick()
               Assert.Equal({"C02"}, Texts(List, 0))
               Assert.False(Frm.ToolEdit.Enabled Or Frm.ToolDel.Enabled)
           End Sub)
    End Sub

    ''' <summary>
    ''' A card whose name, issue date and ID number were never filled shows and opens for editing.
    ''' </summary>
    <Fact>
    Public Sub ACardWithEmptyFieldsShowsAndOpensForEditing()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Seed("insert into 会员信息 (卡号,电话) values ('C01','123')")
               Frm.ToolStripMenuItem13.PerformClick()
               Pump()
               Dim List As MemberCard = OpenForm(Of MemberCard)()
               ClickRow(List.ListView1, 0)
               Assert.Equal({"C01", "", "123"}, {List.MemberCardID.Text, List.GuestName.Text, List.Phone.Text})
               Dim Shown As String = Nothing
               WhenOpen(Of MemberEdit)(Sub(Edit)
                                           Shown = Edit.MemberCard.Text & "|" & Edit.GuestName.Text & "|" & Edit.IDCard.Text & "|" & Edit.Phone.Text
                                           Edit.Close()
                                       End Sub)
               Frm.ToolEdit.PerformClick()
               Assert.Equal("C01|||123", Shown)
           End Sub)
    End Sub

    ''' <summary>
    ''' After a delete no row is picked: the side links edit and delete go off with their buttons.
    ''' </summary>
    <Fact>
    Public Sub DeleteTurnsTheEditAndDeleteLinksOff()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Seed("insert into 会员信息 (卡号,客户名称,发卡日期,身份证号) values ('C01','王女士','','')")
               Frm.ToolStripMenuItem13.PerformClick()
               Pump()
               ClickRow(OpenForm(Of MemberCard)().ListView1, 0)
               Assert.True(Frm.Tools1.Link(2) And Frm.Tools1.Link(3))
               Frm.ToolDel.PerformClick()
               Pump()
               Assert.Empty(Rows("select 卡号 from 会员信息"))
               Assert.Equal({False, False}, {Frm.Tools1.Link(2), Frm.Tools1.Link(3)})
           End Sub)
    End Sub
End Class
