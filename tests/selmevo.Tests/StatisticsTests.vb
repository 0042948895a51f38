''' <summary>
''' The statistics of the service items that the orders hold, opened from the main window.
''' </summary>
Public Class StatisticsTests
    ''' <summary>
    ''' Two orders on two days, D001 of member M01 (8折) and D002 without a card: 洗发 once in each
    ''' (30), and 护理 three times in D001 (150).
    ''' </summary>
    Private Shared Function Seeded() As MainFrm
        Dim Frm As MainFrm = OrderTests.Seeded()
        Seed("insert into 美容记录 values ('D001','M01','张三','李四',144,0,'12/31/2005','未审',''), ('D002','','王五','李四',30,0,'1/2/2006','未审','')")
        Seed("insert into 美容记录项目 values ('D001','A01','洗发',1,30,8,30,'计次'), ('D001','A02','护理',3,50,8,150,'计次'), ('D002','A01','洗发',1,30,0,30,'计次')")
        Return Frm
    End Function

    <Fact>
    Public Sub ItemTotalsAddUpEachServiceAtItsDiscount()
        Ui(Sub()
               Seeded().项目统计ToolStripMenuItem.PerformClick()
               Assert.Equal({"A01 洗发 2 54 计次", "A02 护理 3 120 计次"}, Texts(OpenForm(Of HairdressingObjDetail)().ListView1))
           End Sub)
    End Sub

    <Fact>
    Public Sub ItemListShowsEveryLineWithItsDate()
        Ui(Sub()
               Seeded().项目清单ToolStripMenuItem.PerformClick()
               Assert.Equal({"A01 洗发 1 30 8 30 计次 12/31/2005", "A02 护理 3 50 8 150 计次 12/31/2005", "A01 洗发 1 30 0 30 计次 1/2/2006"},
                            Texts(OpenForm(Of HairdressingObjList)().ListView1))
           End Sub)
    End Sub

    ''' <summary>
    ''' Each ranking prints its rows and their 合计 row: the purchases from the main toolbar, the
    ''' services from the window's own button.
    ''' </summary>
    <Fact>
    Public Sub RankingsPrintTheirRowsWithATotal()
        Ui(Sub()
               Dim Frm As MainFrm = Seeded()
               Seed("insert into 采购配件材料 values ('P1','M1','洗发水',2,10,20), ('P2','M1','洗发水',1,10,10), ('P1','M2','护发素',3,25,75)")
               Dim Printed As New List(Of String)
               Dim Keep As Action(Of PrintPreviewDialog) = Sub(Preview)
                                                               Printed.Add(Frm.PrintDocument1.DocumentName)
                                                               Printed.AddRange(Texts(GetType(MainFrm).GetField("PrintList", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Frm)))
                                                               Preview.Close()
                                                           End Sub
               Frm.采购排行榜ToolStripMenuItem.PerformClick()
               Pump()
               WhenOpen(Keep)
               Frm.ToolPrint.PerformClick()
               Frm.美容项目排行榜ToolStripMenuItem.PerformClick()
               Pump()
               WhenOpen(Keep)
               OpenForm(Of HairdressingSorted)().ToolPrint.PerformClick()
               Assert.Equal({"采购排行榜", "M2 护发素 3 75", "M1 洗发水 3 30", "合计  6 105", "美容项目排行榜", "A02 护理 3 150", "A01 洗发 2 60", "合计  5 210"}, Printed)
           End Sub)
    End Sub

    <Fact>
    Public Sub RankingPutsTheLargestTotalFirst()
        Ui(Sub()
               Seeded().美容项目排行榜ToolStripMenuItem.PerformClick()
               Assert.Equal({"A02 护理 3 150", "A01 洗发 2 60"}, Texts(OpenForm(Of HairdressingSorted)().ListView1))
           End Sub)
    End Sub
End Class
