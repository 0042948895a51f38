' A picker form that lists member cards from the member table and returns the chosen card to the
' order edit form. Each timer tick turns the timer off and then runs FillData, so one enable gives
' one load. The select button is enabled only while a row is selected. Selecting rebuilds the
' order form's card combo, copies the holder name, and closes this form.
Imports System.Data.OleDb

Public Class MemberCardSelect
    Inherits System.Windows.Forms.Form
    '对象操作接口
    Private OperatData As New Almenex.Operation(Access.Connection.Connect)
    '从数据表中获得填充到ListView表的数据
    Public Sub FillData()
        Dim SqlStr As String = "select 卡号,客户名称,折扣,备注 from 会员信息"
        Try
            Dim Adp As New OleDbDataAdapter(SqlStr, Access.Connection.Connect) '建立适配器
            Dim Ds As New DataSet
            Adp.Fill(Ds) '向数据集填充数据
            ListView1.Items.Clear() '清空显示
            For i As Integer = 0 To Ds.Tables(0).Rows.Count - 1
                ' The card number (column 0) has no & "" guard, so a null card number throws and
                ' ends the load.
                Dim Lbi As New ListViewItem(Trim(CStr(Ds.Tables(0).Rows(i).Item(0))), i)
                For j As Integer = 1 To Ds.Tables(0).Columns.Count - 1
                    '尝试将字符串转化成Double型数据
                    If j = 2 And IsNumeric(Trim(CStr(Ds.Tables(0).Rows(i).Item(j) & ""))) Then
                        ' Only the discount (column 2) is reparsed as Double, so "0.80" is shown as
                        ' "0.8"; a name or remark of digits keeps its leading zeros.
                        Lbi.SubItems.Add(CStr(CDbl(Ds.Tables(0).Rows(i).Item(j) & "")))
                    Else
                        ' Appending "" turns a DBNull field into an empty string before Trim.
                        Lbi.SubItems.Add(Trim(CStr(Ds.Tables(0).Rows(i).Item(j) & "")))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {Lbi})
            Next
        Catch ee As Exception
            ' Any failure ends here, including a conversion error. If it comes after the clear,
            ' the list stays partly filled.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
            Exit Sub
        End Try
    End Sub

    '窗体加载时执行的代码
    Private Sub MemberCardSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shifts the form 150 pixels right and 50 up from its starting position.
        Me.Left = Me.Left + 150
        Me.Top = Me.Top - 50
    End Sub
    '定时将ListView中的数据填充
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled before loading so a tick does not reload the list.
        Timer1.Enabled = False
        FillData() '向数据表中填充数据
    End Sub
    '将选中的会员卡信息添加到订单编辑窗体中相应的空间中去
    Private Sub ButSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSelect.Click
        '设置会员卡值
        Access.HairdressingOrderMessageEdit.CmbMemberCard.Items.Clear()
        Access.HairdressingOrderMessageEdit.CmbMemberCard.Items.Add("[临时客户]")
        Access.HairdressingOrderMessageEdit.CmbMemberCard.Items.Add("[浏览....]")
        ' The two fixed entries take indexes 0 and 1, and the chosen card goes at index 2.
        Access.HairdressingOrderMessageEdit.CmbMemberCard.Items.Add(ListView1.SelectedItems(0).SubItems(0).Text & "")
        Access.HairdressingOrderMessageEdit.CmbMemberCard.Text = ListView1.SelectedItems(0).SubItems(0).Text & ""
        '设置会员卡持有者的名称
        Access.HairdressingOrderMessageEdit.GuestName.Text = ListView1.SelectedItems(0).SubItems(1).Text & ""
        Me.Close() '关闭窗体
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' A click on empty space clears the selection, so the button is synced here as well.
        If ListView1.SelectedItems.Count > 0 Then
            ButSelect.Enabled = True
        Else
            ButSelect.Enabled = False
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' The first branch is empty because a selection with the button already enabled needs no
        ' change.
        If ListView1.SelectedItems.Count > 0 And ButSelect.Enabled Then

        ElseIf ListView1.SelectedItems.Count > 0 And ButSelect.Enabled = False Then
            ButSelect.Enabled = True
        ElseIf ListView1.SelectedItems.Count <= 0 And ButSelect.Enabled Then
            ButSelect.Enabled = False
        Else
        End If
    End Sub
End Class
