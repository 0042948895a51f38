''' <summary>
''' The statistics of the service items that the orders hold, opened from the main window.
''' </summary>
Public Class StatisticsTests
    ''' <summary>
    ''' Two orders on one day, D001 of member M01 (8折) and D002 without a card: 洗发 once in each
    ''' (30), and 护理 three times in D001 (150).
    ''' </summary>
    Private Shared Function Seeded() As MainFrm
        Dim Frm As MainFrm = OrderTests.Seeded()
        Rows("insert into 美容记录 values ('D001','M01','张三','李四',144,0,'12/31/2005','未审',''), ('D002','','王五','李四',30,0,'12/31/2005','未审','')")
        Rows("insert into 美容记录项目 values ('D001','A01','洗发',1,30,8,30,'计次'), ('D001','A02','护理',3,50,8,150,'计次'), ('D002','A01','洗发',1,30,0,30,'计次')")
        Return Frm
    End Function

    Private Shared Function Lines(ByVal List As ListView) As String()
        Return List.Items.Cast(Of ListViewItem).Select(Function(Row) String.Join(" ", Row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(Cell) Cell.Text))).ToArray()
    End Function

    <Fact>
    Public Sub ItemTotalsAddUpEachServiceAtItsDiscount()
        Ui(Sub()
               Seeded().项目统计ToolStripMenuItem.PerformClick()
               Pump()
               Assert.Equal({"A01 洗发 2 24 计次", "A02 护理 3 120 计次"}, Lines(OpenForm(Of HairdressingObjDetail)().ListView1))
           End Sub)
    End Sub

    <Fact>
    Public Sub ItemListShowsEveryLineWithItsDate()
        Ui(Sub()
               Seeded().项目清单ToolStripMenuItem.PerformClick()
               Pump()
               Assert.Equal({"A01 洗发 1 30 8 30 计次 12/31/2005", "A02 护理 3 50 8 150 计次 12/31/2005", "A01 洗发 1 30 0 30 计次 12/31/2005"},
                            Lines(OpenForm(Of HairdressingObjList)().ListView1))
           End Sub)
    End Sub

    <Fact>
    Public Sub RankingPutsTheLargestTotalFirst()
        Dim Ranked As String() = Nothing
        Ui(Sub()
               Dim Frm As MainFrm = Seeded()
               OrderTests.WhenOpen(Of HairdressingSorted)(Sub(Dlg)
                                                              Ranked = Lines(Dlg.ListView1)
                                                              Dlg.Close()
                                                          End Sub)
               Frm.美容项目排行榜ToolStripMenuItem.PerformClick()
           End Sub)
        Assert.Equal({"A02 护理 3 150", "A01 洗发 2 60"}, Ranked)
    End Sub
End Class
