''' <summary>
''' The MDI main window. The active child hands its own menu items to ToolMenu*, so the toolbar and
''' the side links Tools1 and Tools2 act on whichever child is active.
''' </summary>
Public Class MainFrm
    Public ToolMenuAdd As ToolStripMenuItem
    Public ToolMenuEdit As ToolStripMenuItem
    Public ToolMenuDel As ToolStripMenuItem
    Public ToolMenuDetailed As ToolStripMenuItem
    Public ToolMenuPrint As ToolStripMenuItem
    Public ToolMenuFind As ToolStripMenuItem
    Public ToolMenuReFresh As ToolStripMenuItem
    Public ToolMenuTimer As Timer
    Public ToolMenuListView As ListView

    Dim FieldsSize() As Integer                 '打印各列宽度
    Dim PrintTitle, PrintHeader As String
    Dim PrintList As ListView
    Dim PrintRow As Integer                     '下一页开始的行

    Private Sub MainFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Tools1.SetLinks("添加,修改,删除,查找")
        Tools2.SetLinks(",,,打印")
        ' Callers dispose these before making new ones, so each slot starts with a form.
        BuyTargetForm = New BuyEdit
        SaleTargetForm = New SaleEdit
        ManoeuvreTargetForm = New ManoeuvreEdit
        HairdressingOrderMessageEdit = New HairdressingOrderEdit
        ShowChild(New BackPicture)
    End Sub

    ''' <summary>
    ''' Opens a module as a child window, or brings forward the one already open.
    ''' </summary>
    Private Function ShowChild(ByVal Child As Form) As Form
        For Each Opened As Form In Me.MdiChildren
            If Opened.GetType Is Child.GetType Then
                Child.Dispose()
                Opened.Activate()
                Return Opened
            End If
        Next
        Child.MdiParent = Me
        AddHandler Child.FormClosed, Sub() BeginInvoke(New MethodInvoker(AddressOf MainFrm_MdiChildActivate))
        Child.Show()
        Return Child
    End Function

    ''' <summary>
    ''' The children hand their items to the toolbar when they are activated, but under Mono a child
    ''' that becomes the active one, by a switch or when the child over it closes, gets no
    ''' Activated: the main window raises it.
    ''' </summary>
    Private Sub MainFrm_MdiChildActivate() Handles Me.MdiChildActivate
        If ActiveMdiChild IsNot Nothing Then
            GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ActiveMdiChild, {EventArgs.Empty})
        End If
    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        ShowChild(New Employee)
    End Sub

    Private Sub 配件档案ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 配件档案ToolStripMenuItem.Click
        ShowChild(New Material)
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        ShowChild(New HairdressingObj)
    End Sub

    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        ShowChild(New MemberCard)
    End Sub

    Private Sub 配件采购CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 配件采购CToolStripMenuItem.Click
        BuyMessage = ShowChild(New Buy)
    End Sub

    Private Sub 采购退货ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 采购退货ToolStripMenuItem.Click
        ShowChild(New BackBuy)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        SaleMessage = ShowChild(New Sale)
    End Sub

    Private Sub 材料自用ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 材料自用ToolStripMenuItem.Click
        ManoeuvreMessage = ShowChild(New Manoeuvre)
    End Sub

    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        HairdressingOrderMessage = ShowChild(New HairdressingOrder)
    End Sub

    Private Sub 库存CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 库存CToolStripMenuItem.Click
        InWaMaterialMessage = ShowChild(New InWaMaterial)
    End Sub

    Private Sub 财务ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 财务ToolStripMenuItem.Click
        ShowChild(New CountMoney)
    End Sub

    Private Sub 采购排行榜ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 采购排行榜ToolStripMenuItem.Click
        ShowChild(New BuySorted)
    End Sub

    Private Sub 美容项目排行榜ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 美容项目排行榜ToolStripMenuItem.Click
        ShowChild(New HairdressingSorted)
    End Sub

    Private Sub 项目统计ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 项目统计ToolStripMenuItem.Click
        ShowChild(New HairdressingObjDetail)
    End Sub

    Private Sub 项目清单ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 项目清单ToolStripMenuItem.Click
        ShowChild(New HairdressingObjList)
    End Sub

    Private Sub 数据库路径ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数据库路径ToolStripMenuItem.Click
        Dim FormToRun As New SetDBPath
        FormToRun.ShowDialog(Me)
    End Sub

    Private Sub 退出ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出ToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each toolbar button clicks the active child's item; PerformClick does nothing while that
    ''' item is disabled.
    ''' </summary>
    Private Sub ToolAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolAdd.Click
        If ToolMenuAdd IsNot Nothing Then ToolMenuAdd.PerformClick()
    End Sub

    Private Sub ToolEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolEdit.Click
        If ToolMenuEdit IsNot Nothing Then ToolMenuEdit.PerformClick()
    End Sub

    Private Sub ToolDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolDel.Click
        If ToolMenuDel IsNot Nothing Then ToolMenuDel.PerformClick()
    End Sub

    Private Sub ToolFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolFind.Click
        If ToolMenuFind IsNot Nothing Then ToolMenuFind.PerformClick()
    End Sub

    Private Sub ToolPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolPrint.Click
        If ToolMenuPrint IsNot Nothing Then ToolMenuPrint.PerformClick()
    End Sub

    ''' <summary>
    ''' Tools1: 1 add, 2 edit, 3 delete, 4 find; Tools2: 4 print. Each link does what its toolbar
    ''' button does.
    ''' </summary>
    Private Sub Tools1_LinkClick(ByVal Index As Integer) Handles Tools1.LinkClick
        ' Mono's PerformClick runs a disabled button too, and saves and deletes turn edit and delete
        ' off without their links.
        Select Case Index
            Case 1 : ToolAdd.PerformClick()
            Case 2 : If ToolEdit.Enabled Then ToolEdit.PerformClick()
            Case 3 : If ToolDel.Enabled Then ToolDel.PerformClick()
            Case 4 : ToolFind.PerformClick()
        End Select
    End Sub

    Private Sub Tools2_LinkClick(ByVal Index As Integer) Handles Tools2.LinkClick
        If Index = 4 Then ToolPrint.PerformClick()
    End Sub

    ''' <summary>
    ''' The widths of the printed columns, e.g. "60,35,90", for the next Printer call.
    ''' </summary>
    Public Sub PrinterFieldsSize(ByVal Sizes As String, ByVal Count As Integer)
        Dim Items() As String = Split(Sizes, ",")
        Dim i As Integer
        ReDim FieldsSize(Count - 1)
        For i = 0 To Count - 1
            If i < Items.Length Then FieldsSize(i) = Val(Items(i))
        Next
    End Sub

    ''' <summary>
    ''' Prints the list's rows under the title and the header, in columns of the widths that
    ''' PrinterFieldsSize set, through a print preview.
    ''' </summary>
    Public Sub Printer(ByVal Title As String, ByVal Header As String, ByVal List As ListView)
        PrintTitle = Title
        PrintHeader = Header
        PrintList = List
        PrintDocument1.DocumentName = Title
        PrintPreviewDialog1.ShowDialog(Me)
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        PrintRow = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim TitleFont As New Font("宋体", 16, FontStyle.Bold)
        Dim TextFont As New Font("宋体", 9)
        Dim Left As Single = e.MarginBounds.Left
        Dim y As Single = e.MarginBounds.Top
        Dim LineHeight As Single = TextFont.GetHeight(e.Graphics) + 4
        Dim Centre As New StringFormat
        Centre.Alignment = StringAlignment.Center
        e.Graphics.DrawString(PrintTitle, TitleFont, Brushes.Black, New RectangleF(Left, y, e.MarginBounds.Width, TitleFont.GetHeight(e.Graphics)), Centre)
        y += TitleFont.GetHeight(e.Graphics) + 10
        e.Graphics.DrawString(PrintHeader, TextFont, Brushes.Black, Left, y)
        y += LineHeight
        e.Graphics.DrawLine(Pens.Black, Left, y, e.MarginBounds.Right, y)
        y += 4
        While PrintRow < PrintList.Items.Count
            If y + LineHeight > e.MarginBounds.Bottom Then
                e.HasMorePages = True
                Exit Sub
            End If
            Dim x As Single = Left
            Dim j As Integer
            For j = 0 To FieldsSize.Length - 1
                If j < PrintList.Items(PrintRow).SubItems.Count Then
                    e.Graphics.DrawString(PrintList.Items(PrintRow).SubItems(j).Text, TextFont, Brushes.Black, New RectangleF(x, y, FieldsSize(j), LineHeight))
                End If
                x += FieldsSize(j)
            Next
            y += LineHeight
            PrintRow += 1
        End While
        e.HasMorePages = False
    End Sub
End Class
