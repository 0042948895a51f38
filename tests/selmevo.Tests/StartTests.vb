Imports System.Drawing.Printing
Imports System.IO

''' <summary>
''' The program's start: the database folder, the toolbar and printing.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub GetDBPathIsTheStartupFolderUntilSetDBPathSavesOne()
        Dim PathFile As String = Path.Combine(Application.StartupPath, "DBPath.txt")
        If File.Exists(PathFile) Then File.Delete(PathFile)
        Try
            Assert.Equal(Application.StartupPath, GetDBPath())
            Ui(Sub()
                   Dim Frm As New SetDBPath
                   Frm.Show()
                   Frm.ComboBox1.Text = "/tmp/first"
                   Frm.ButSelect.PerformClick()
                   Frm = New SetDBPath
                   Frm.Show()
                   Frm.ComboBox1.Text = "/tmp/second"
                   Frm.ButSelect.PerformClick()
                   Pump(200)
               End Sub)
            Assert.Equal("/tmp/second", GetDBPath())
            Assert.Contains("数据路径已改变！", Messages)
        Finally
            File.Delete(PathFile)
        End Try
    End Sub

    ''' <summary>
    ''' Picking 浏览... and cancelling the folder picker saves no 浏览... as the path.
    ''' </summary>
    <Fact>
    Public Sub SetDBPathCancelledBrowseSavesNoBrowseEntry()
        Dim PathFile As String = Path.Combine(Application.StartupPath, "DBPath.txt")
        If File.Exists(PathFile) Then File.Delete(PathFile)
        Try
            Ui(Sub()
                   Dim Frm As New SetDBPath
                   Frm.Show()
                   Dim Picker As String = Nothing
                   Dim Canceller As New Timer With {.Interval = 300}
                   AddHandler Canceller.Tick, Sub()
                                                  For Each Opened As Form In Application.OpenForms.Cast(Of Form).Where(Function(F) F.Modal).ToList()
                                                      Picker = Opened.GetType.Name
                                                      Opened.Close()
                                                  Next
                                              End Sub
                   Canceller.Start()
                   Frm.ComboBox1.SelectedIndex = 0
                   Canceller.Stop()
                   Assert.NotNull(Picker)
                   Frm.ButSelect.PerformClick()
                   Pump(200)
               End Sub)
            Assert.Equal(Application.StartupPath, GetDBPath())
        Finally
            File.Delete(PathFile)
        End Try
    End Sub
    ''' <summary>
    ''' A start-screen tile opens its window; the side links follow the toolbar and click through it.
    ''' </summary>
    <Fact>
    Public Sub TileOpensItsWindowAndTheSideLinksActOnIt()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Raise(OpenForm(Of BackPicture)().PictureBox9, "OnClick", EventArgs.Empty)
               Pump()
               Assert.IsType(Of Employee)(Frm.ActiveMdiChild)
               Assert.True(Frm.Tools1.Link(1))
               Assert.False(Frm.Tools1.Link(2))
               Dim AddLink As LinkLabel = Frm.Tools1.Controls.OfType(Of LinkLabel).First(Function(l) l.Text = "添加")
               Raise(AddLink, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(AddLink.Links(0)))
               Assert.NotNull(OpenForm(Of EmployeeEdit)())
               OpenForm(Of EmployeeEdit)().Close()
               ' Another module over it, then closed: the toolbar comes back to the staff window.
               Frm.采购排行榜ToolStripMenuItem.PerformClick()
               Pump()
               Assert.False(Frm.ToolAdd.Enabled)
               OpenForm(Of BuySorted)().Close()
               Pump()
               Frm.ToolAdd.PerformClick()
               Assert.NotNull(OpenForm(Of EmployeeEdit)())
               OpenForm(Of EmployeeEdit)().Close()
           End Sub)
    End Sub

    ''' <summary>
    ''' Printer lays the rows out under the title and header, going on to a new page when one is full.
    ''' </summary>
    <Fact>
    Public Sub PrinterPrintsEveryRowOverAsManyPagesAsItNeeds()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Dim List As New ListView
               List.Columns.Add("编号") : List.Columns.Add("名称")
               For i As Integer = 1 To 120
                   List.Items.Add(i.ToString).SubItems.Add("项目" & i)
               Next
               Dim Closer As New Timer With {.Interval = 300}
               AddHandler Closer.Tick, Sub() If OpenForm(Of PrintPreviewDialog)() IsNot Nothing Then OpenForm(Of PrintPreviewDialog)().Close()
               Closer.Start()
               Frm.PrinterFieldsSize("100,200", 2)
               Frm.Printer("测试", "编号      名称", List)
               Closer.Stop()
               Dim Counts As New List(Of Integer)
               For Each Rows As Integer In {120, 1}
                   While List.Items.Count > Rows
                       List.Items.RemoveAt(0)
                   End While
                   Dim Pages As New PreviewPrintController
                   Frm.PrintDocument1.PrintController = Pages
                   Frm.PrintDocument1.Print()
                   Counts.Add(Pages.GetPreviewPageInfo().Length)
               Next
               Assert.Equal({3, 1}, Counts)
           End Sub)
    End Sub

    ''' <summary>
    ''' Every menu item opens its window: the modules as child windows, the rest as dialogs.
    ''' </summary>
    <Fact>
    Public Sub EachMenuItemOpensItsWindow()
        Ui(Sub()
               Dim Frm As MainFrm = Main()
               Dim Expected As New Dictionary(Of ToolStripMenuItem, Type) From {
                   {Frm.ToolStripMenuItem10, GetType(Employee)}, {Frm.配件档案ToolStripMenuItem, GetType(Material)},
                   {Frm.ToolStripMenuItem9, GetType(HairdressingObj)}, {Frm.ToolStripMenuItem13, GetType(MemberCard)},
                   {Frm.配件采购CToolStripMenuItem, GetType(Buy)}, {Frm.采购退货ToolStripMenuItem, GetType(BackBuy)},
                   {Frm.ToolStripMenuItem3, GetType(Sale)}, {Frm.材料自用ToolStripMenuItem, GetType(Manoeuvre)},
                   {Frm.ToolStripMenuItem11, GetType(HairdressingOrder)}, {Frm.库存CToolStripMenuItem, GetType(InWaMaterial)},
                   {Frm.财务ToolStripMenuItem, GetType(CountMoney)}, {Frm.采购排行榜ToolStripMenuItem, GetType(BuySorted)},
                   {Frm.美容项目排行榜ToolStripMenuItem, GetType(HairdressingSorted)}, {Frm.项目统计ToolStripMenuItem, GetType(HairdressingObjDetail)},
                   {Frm.项目清单ToolStripMenuItem, GetType(HairdressingObjList)}, {Frm.数据库路径ToolStripMenuItem, GetType(SetDBPath)}}
               Dim Seen As New List(Of Type)
               Dim Watch As New Timer With {.Interval = 300}
               AddHandler Watch.Tick, Sub()
                                          For Each Opened As Form In Application.OpenForms.Cast(Of Form).ToList()
                                              Seen.Add(Opened.GetType)
                                              If Opened.Modal AndAlso Not TypeOf Opened Is MainFrm Then Opened.Close()
                                          Next
                                      End Sub
               Watch.Start()
               For Each Item As KeyValuePair(Of ToolStripMenuItem, Type) In Expected
                   Item.Key.PerformClick()
                   Pump(350)
               Next
               Watch.Stop()
               Assert.Empty(Expected.Values.Except(Seen))
           End Sub)
    End Sub
End Class
