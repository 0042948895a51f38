' Adds or edits a purchase order (header row in 采购记录, item lines in 采购配件材料) from the form's fields
' and ListView. The Button2 save validates first, then SaveMaterial rewrites the lines, and only
' then the header is inserted or updated. The quantity and price boxes in the context menu edit
' the focused line, and CountAll keeps AllCount equal to the sum of line amounts. IsAddRecord and
' KeyString must be set by the caller before the form is shown, since save and SaveMaterial read
' them.
Imports System.Data.OleDb
Public Class BuyEdit
    Public IsAddRecord As Boolean = True
    Public KeyString As String = ""
    Dim OperatData As New Almenex.Operation(Access.Connection.Connect)

    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Runs in both modes: if the stored record under KeyString has status 已审, nothing is saved
        ' and the form closes.
        If Trim(OperatData.GetUniqueValue("Select 状态 From 采购记录 Where 单号='" & SqlText(KeyString) & "'")) = "已审" Then
            MsgBox("该记录已审核，无法修改！", MsgBoxStyle.Information, "提示")
            Me.Close()
            Exit Sub
        End If

        If Trim(Me.OrderID.Text) = "" Then '判断单号是否为空
            MsgBox("单号不能为空！", MsgBoxStyle.Information, "提示")
            Me.OrderID.Focus()
            Exit Sub
        End If
        If IsAddRecord = True Then
            ' Appending "" turns a missing value into an empty string, so a number with no stored
            ' match never compares equal and the save goes on.
            If OperatData.GetUniqueValue("select 单号 from 采购记录 where 单号='" & SqlText(Trim(Me.OrderID.Text)) & "'") & "" = Trim(Me.OrderID.Text) Then
                MsgBox("此单号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                Me.OrderID.Focus()
                Exit Sub
            End If
            ' Material lines are written only once the checks pass, so a refused save leaves them.
            Call SaveMaterial()

            ' Val reads the leading number of each amount, so "12.5元" gives 12.5 and an empty box
            ' gives 0. A new order always starts with status 未审.
            If OperatData.InsertRecords("insert into 采购记录 (单号,供应商名称,导购员,总额,已付,日期,状态,说明 )  values ( '" & SqlText(Trim(OrderID.Text)) & "','" & SqlText(Trim(ProviderName.Text)) & "','" & SqlText(Trim(CmbDutyMan.Text)) & "'," & Val(Me.AllCount.Text) & "," & Val(Me.AlreadyGet.Text) & ",'" & SqlText(Trim(Me.DTHappen.Text)) & "','未审','" & SqlText(Trim(Me.Explain.Text)) & "')") = True Then
                MainFrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加采购记录成功！", MsgBoxStyle.Information, "提示")
                MainFrm.ToolMenuReFresh.PerformClick()
                Me.Close()
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
            End If
        Else
            ' The duplicate check only runs when the number was changed from KeyString, so saving
            ' an order under its own number is not refused.
            If Trim(Me.OrderID.Text) <> Trim(KeyString) And OperatData.GetUniqueValue("select 单号 from 采购记录 where 单号='" & SqlText(Trim(Me.OrderID.Text)) & "'") & "" = Trim(Me.OrderID.Text) Then
                MsgBox("此单号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                Me.OrderID.Focus()
                Exit Sub
            End If
            Call SaveMaterial()
            ' The Where uses the old KeyString, so the order number itself can be renamed. Success
            ' requires at least one updated row.
            If OperatData.UpdateRecords("Update  采购记录 Set 单号='" & SqlText(Trim(Me.OrderID.Text)) & "',供应商名称='" & SqlText(Trim(Me.ProviderName.Text)) & "',导购员='" & SqlText(Trim(Me.CmbDutyMan.Text)) & "',总额=" & Val(Me.AllCount.Text) & ",已付=" & Val(Me.AlreadyGet.Text) & ",日期='" & SqlText(Trim(Me.DTHappen.Text)) & "',说明='" & SqlText(Trim(Me.Explain.Text)) & "' Where 单号='" & SqlText(KeyString) & "'") > 0 Then
                MainFrm.ToolMenuReFresh.PerformClick()
                MsgBox("修改采购信息成功！", MsgBoxStyle.Information, "提示")
                Me.Close()
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
            End If
        End If
    End Sub

    Private Sub BuyEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the salesperson list with every employee name. The reader is closed after the
        ' loop.
        Dim Rd As OleDbDataReader = OperatData.GetRecords("select 姓名 from 员工档案 ")
        Me.CmbDutyMan.Items.Clear()
        Do While Rd.Read
            Me.CmbDutyMan.Items.Add(Rd("姓名"))
        Loop
        Rd.Close()
    End Sub

    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
        Dim Bml As New BuyMaterialListForSelect
        Bml.ShowDialog()
    End Sub

    Private Sub 删除DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除DToolStripMenuItem.Click
        Try
            ' With no focused line FocusedItem is Nothing, and the exception is swallowed, so
            ' nothing is removed and the total is kept.
            Me.ListView1.FocusedItem.Remove()
            CountAll()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The order's total: the sum of the lines' amounts in column 4.
    ''' </summary>
    Private Sub CountAll()
        ' Non-numeric amounts count as 0. For example, lines of "30" and "12.5" give AllCount
        ' 42.5.
        Dim i As Double = 0
        Dim index As Integer = 0
        For index = 0 To Me.ListView1.Items.Count - 1
            i += Val(Me.ListView1.Items(index).SubItems(4).Text)
        Next
        Me.AllCount.Text = i
    End Sub

    Private Sub 添加AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加AToolStripMenuItem.Click
        Me.Browse.PerformClick()
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Item 1 of the menu is enabled or disabled only on right-click, depending on whether a
        ' line is selected when the menu opens.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Me.ListView1.SelectedItems.Count > 0 Then
                Me.ContextMenuStrip1.Items(1).Enabled = True
            Else
                Me.ContextMenuStrip1.Items(1).Enabled = False
            End If
        End If
    End Sub
    Public Sub SaveMaterial()
        ' Deleting every line under the old key and re-inserting the ListView rows under the
        ' current OrderID replaces the lines as a whole. A renamed order therefore carries its
        ' lines to the new number.
        OperatData.DeleteRecords("delete * from  采购配件材料 where 单号='" & SqlText(Trim(Me.KeyString)) & "'")
        Dim i As Integer = 0
        For i = 0 To Me.ListView1.Items.Count - 1 '一共有多少行
            ' Columns 0 and 1 are stored as text. Columns 2–4 pass through Val, so a blank
            ' quantity is saved as 0.
            OperatData.InsertRecords("Insert into 采购配件材料 (单号,配件编号,配件名称,数量,单价,总额) values ( '" & SqlText(Trim(OrderID.Text)) & "','" & SqlText(Trim(Me.ListView1.Items(i).SubItems(0).Text)) & "','" & SqlText(Trim(Me.ListView1.Items(i).SubItems(1).Text)) & "'," & Val(Me.ListView1.Items(i).SubItems(2).Text) & "," & Val(Me.ListView1.Items(i).SubItems(3).Text) & "," & Val(Me.ListView1.Items(i).SubItems(4).Text) & ")")
        Next
    End Sub

    Private Sub 数量NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数量NToolStripMenuItem.Click
    End Sub

    ''' <summary>
    ''' Clears the prompt text so the value is typed into an empty box. KeyUp puts the prompt back
    ''' after Enter.
    ''' </summary>
    Private Sub 数量NToolStripMenuItem_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数量NToolStripMenuItem.GotFocus
        Me.数量NToolStripMenuItem.Text = ""
    End Sub

    Private Sub 单价PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 单价PToolStripMenuItem.Click
    End Sub

    Private Sub 单价PToolStripMenuItem_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 单价PToolStripMenuItem.GotFocus
        Me.单价PToolStripMenuItem.Text = ""
    End Sub

    ''' <summary>
    ''' Puts the typed value into column Column (2 quantity, 3 unit price) of the focused line, then
    ''' recomputes that line's amount and the order's total, as BackBuyEdit does for a return price.
    ''' The boxes act on Enter's key-up: in a sub-menu under Mono, Enter's key-down only closes it.
    ''' </summary>
    Private Sub SetLineValue(ByVal Column As Integer, ByVal Value As Double)
        If Me.ListView1.FocusedItem Is Nothing Then Exit Sub
        ' Value is written into Text through the implicit Double-to-String conversion.
        Me.ListView1.FocusedItem.SubItems(Column).Text = Value
        ' The amount is recomputed from the two columns, not from Value. For example, a quantity
        ' of 3 with a unit price of 2.5 gives an amount of 7.5.
        Me.ListView1.FocusedItem.SubItems(4).Text = Val(Me.ListView1.FocusedItem.SubItems(2).Text) * Val(Me.ListView1.FocusedItem.SubItems(3).Text)
        CountAll()
    End Sub

    Private Sub 数量NToolStripMenuItem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles 数量NToolStripMenuItem.KeyUp
        If e.KeyCode = Keys.Return Then
            SetLineValue(2, Val(Me.数量NToolStripMenuItem.Text))
            ContextMenuStrip1.Hide()
            ' Restores the prompt text that GotFocus cleared, ready for the next edit.
            Me.数量NToolStripMenuItem.Text = "修改数量按回车确认"
        End If

    End Sub

    Private Sub 单价PToolStripMenuItem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles 单价PToolStripMenuItem.KeyUp
        If e.KeyCode = Keys.Return Then
            SetLineValue(3, Val(Me.单价PToolStripMenuItem.Text))
            ContextMenuStrip1.Hide()
            ' Restores the price prompt cleared in 单价PToolStripMenuItem_GotFocus.
            Me.单价PToolStripMenuItem.Text = "修改单价按回车确认"
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
End Class
