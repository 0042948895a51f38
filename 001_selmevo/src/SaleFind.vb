' Searches sales records by salesperson, order number, member card number and customer name, and
' shows the matches in the sale list on another form. Button2 builds a filter in the shared SQLStr
' field, and FillFind adds it to the query and fills Access.SaleMessage.ListView1. On load the
' salesperson box is filled with employee names.
Imports Almenex
Imports System.Data.OleDb
Public Class SaleFind
    Dim OperatData As New Operation(Connection.Connect)
    ''' <summary>
    ''' Shared filter that Button2 rebuilds and FillFind puts after Where. It starts as an
    ''' always-true condition so each later clause can be joined with And.
    ''' </summary>
    Dim SQLStr As String = "1=1"
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SQLStr = "1=1"
        ' Each non-empty box adds a substring match. Single quotes are doubled so that O'Neil
        ' becomes '%O''Neil%' and stays inside the SQL literal.
        If Trim(CmbDutyMan.Text) <> "" Then SQLStr = SQLStr & "And 业务员 like '%" & Replace(Trim(CmbDutyMan.Text), "'", "''") & "%'"
        If Trim(OrderID.Text) <> "" Then SQLStr = SQLStr & "And 单号 like '%" & Replace(Trim(OrderID.Text), "'", "''") & "%'"
        If Trim(GuestID.Text) <> "" Then SQLStr = SQLStr & "And 会员卡号 like '%" & Replace(Trim(GuestID.Text), "'", "''") & "%'"
        If Trim(GuestName.Text) <> "" Then SQLStr = SQLStr & "And 客户名称 like '%" & Replace(Trim(GuestName.Text), "'", "''") & "%'"
        FillFind()
        ' The list was refilled with no row picked, so edit and delete and their side links go off.
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
    End Sub

    Sub FillFind()
        ' Column order matters: FillFind uses column 0 (the order number) as the item text and
        ' adds the rest as subitems in this order.
        Dim SQL As String = "select 单号,会员卡号,客户名称,业务员 ,总额,已收,日期,状态,说明 from 销售记录 Where " & SQLStr
        Try
            Dim Item As ListViewItem
            Dim sda As New OleDbDataAdapter(SQL, Connection.Connect)
            Dim ds As New DataSet
            sda.Fill(ds)
            Access.SaleMessage.ListView1.Items.Clear()
            Dim m, j As Integer
            For m = 0 To ds.Tables(0).Rows.Count - 1
                Dim CellValue As String = Trim(ds.Tables(0).Rows(m).Item(0))
                Item = New ListViewItem(CellValue, m)
                For j = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns a DBNull field into an empty string; numeric text is
                    ' normalised through CDbl, so "050.00" shows as "50", except the card number
                    ' (column 1), which is kept as text, so "007" stays "007".
                    If j <> 1 And IsNumeric(Trim((ds.Tables(0).Rows(m).Item(j) & ""))) Then
                        Item.SubItems.Add((CDbl(Trim((ds.Tables(0).Rows(m).Item(j) & "")))))
                    Else
                        Item.SubItems.Add(Trim((ds.Tables(0).Rows(m).Item(j) & "")))
                    End If
                Next j
                Access.SaleMessage.ListView1.Items.AddRange(New ListViewItem() {Item})
            Next m
            SQLStr = ""
        Catch ex As Exception
            ' Any failure, in the query or while reading rows, ends here with this message, and
            ' the list may already be cleared or partly filled.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    Private Sub SaleFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Any error here is ignored, which leaves the salesperson box empty or partly filled.
            Dim Reader As OleDbDataReader = OperatData.GetRecords("select 姓名 from 员工档案 ")
            CmbDutyMan.Items.Clear()
            Do While Reader.Read
                CmbDutyMan.Items.Add(Reader.Item("姓名"))
            Loop
            Reader.Close()
        Catch exp As Exception
        End Try
    End Sub
End Class
