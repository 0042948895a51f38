' Lists beauty items from the database in a pick list, then copies the chosen items, with a
' quantity, into the order edit form's list and recalculates that form's total. A timer calls
' FillData once the form is shown. The selection events keep ButSelect enabled only while an item
' is selected. ButSelect_Click multiplies each chosen price by the quantity box, adds the rows,
' sums the amounts that are not gifts, applies the discount and closes.
Imports Almenex


Public Class HairdressingObjSelect
    Private OperatData As Operation = New Operation(Access.Connection.Connect)
    Public Sub FillData()
        Dim sql As String
        Dim da As Data.OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim i, j As Integer
        Dim lv As ListViewItem
        Dim str As String
        sql = "select 项目编号,项目名称,标准价,计费方式,备注 from 美容项目"
        Try
            ' The columns come in a fixed order: code, name, price, billing mode and remark.
            ' ButSelect_Click reads subitems 1, 2 and 3 as name, price and billing mode.
            da = New OleDb.OleDbDataAdapter(sql, Access.Connection.Connect)
            ds = New DataSet
            da.Fill(ds)
            ' Clearing the list before the loop stops a reload from duplicating rows. If the query
            ' fails first, the old rows stay.
            ListView1.Items.Clear()
            For i = 0 To ds.Tables(0).Rows.Count - 1
                str = Trim(ds.Tables(0).Rows(i).Item(0))
                lv = New ListViewItem(str, i)
                For j = 1 To ds.Tables(0).Columns.Count - 1
                    If j = 2 And IsNumeric(Trim(ds.Tables(0).Rows(i).Item(j) & "")) Then
                        ' The price is shown in plain form, e.g. "50.00" becomes "50"; a name or
                        ' remark of digits keeps its leading zeros.
                        lv.SubItems.Add(CStr(CDbl(ds.Tables(0).Rows(i).Item(j) & "")))
                    Else
                        ' Appending "" turns a database null into an empty string before it is
                        ' trimmed.
                        lv.SubItems.Add(Trim(ds.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                Me.ListView1.Items.AddRange(New ListViewItem() {lv})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    '列表选择触发事件
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' If an item is selected and the button is already on, nothing changes.
        If Me.ListView1.SelectedItems.Count > 0 And Me.ButSelect.Enabled = True Then
        ElseIf Me.ListView1.SelectedItems.Count > 0 And Me.ButSelect.Enabled = False Then
            Me.ButSelect.Enabled = True
        ElseIf Me.ListView1.SelectedItems.Count <= 0 And Me.ButSelect.Enabled = True Then
            Me.ButSelect.Enabled = False
        Else
            Exit Sub
        End If
    End Sub

    '窗体加载事件
    Private Sub HairdressingObjSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '改变位置
        Me.Left = Me.Left + 150
        Me.Top = Me.Top - 50
    End Sub

    ''' <summary>
    ''' Stops the timer, then loads the list once after the form shows.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Timer1.Enabled = False
        FillData()
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' After each mouse click, the button is set from the selection, on or off.
        If Me.ListView1.SelectedItems.Count > 0 Then
            Me.ButSelect.Enabled = True
        Else
            Me.ButSelect.Enabled = False
        End If
    End Sub

    Private Sub ButSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSelect.Click
        Dim LvIt As ListViewItem
        Dim Total As Double
        Dim i As Integer
        For i = 0 To Me.ListView1.SelectedItems.Count - 1
            ' Each new row keeps the source item's index as its image index. Its columns are code,
            ' name, quantity, price, amount and billing mode.
            LvIt = New ListViewItem(ListView1.SelectedItems(i).SubItems(0).Text, ListView1.SelectedItems(i).Index)
            LvIt.SubItems.Add(Trim(ListView1.SelectedItems(i).SubItems(1).Text & ""))
            LvIt.SubItems.Add(Trim(Str(Val(MaterialNum.Text & ""))))
            LvIt.SubItems.Add(Trim(ListView1.SelectedItems(i).SubItems(2).Text & ""))
            ' Val gives 0 for text that is not a number, so an empty quantity box gives an amount
            ' of 0. For example, quantity 2 at price 50 gives an amount of 100.
            LvIt.SubItems.Add(Trim(Str(Val(MaterialNum.Text & "") * Val(ListView1.SelectedItems(i).SubItems(2).Text & ""))))
            LvIt.SubItems.Add(Trim(ListView1.SelectedItems(i).SubItems(3).Text & ""))
            Access.HairdressingOrderMessageEdit.ListView1.Items.AddRange(New ListViewItem() {LvIt})
        Next
        Total = 0
        ' The total covers every row in the order list, not just the ones added now. Rows whose
        ' billing mode is the gift marker are skipped.
        For i = 0 To Access.HairdressingOrderMessageEdit.ListView1.Items.Count - 1
            If Access.HairdressingOrderMessageEdit.ListView1.Items(i).SubItems(5).Text <> "赠送" Then
                Total = Total + Val(Access.HairdressingOrderMessageEdit.ListView1.Items(i).SubItems(4).Text)
            End If
        Next
        ' A discount strictly between 0 and 10 is read in tenths, so a total of 200 with a
        ' discount of 8 becomes 160. Any other value leaves the total unchanged.
        If Val(Access.HairdressingOrderMessageEdit.LabDiscount.Text) > 0 And Val(Access.HairdressingOrderMessageEdit.LabDiscount.Text) < 10 Then
            Access.HairdressingOrderMessageEdit.AllCount.Text = Total * Val(Access.HairdressingOrderMessageEdit.LabDiscount.Text) / 10
        Else
            Access.HairdressingOrderMessageEdit.AllCount.Text = Total
        End If
        Me.Close()
    End Sub
End Class
