' Loads the five columns of a parts table once, just after the form opens, and lets the user copy
' selected parts into another form's list. The Timer1 tick triggers FillData, which fills
' ListView1. Mouse and selection events enable ButSelect whenever rows are selected.
' ButSelect_Click adds one row per selected part with the entered quantity and line total, then
' totals that target list and closes this form.
Imports System.Data.OleDb

Public Class ManoeuvreMaterialSelect
    Dim OperatData As New Almenex.Operation(Access.Connection.Connect)
    Sub FillData()
        Dim sql As String
        sql = "select 编号,名称,品牌,型号,进价 from 配件材料 "
        Try
            Dim adapter As New OleDbDataAdapter(sql, Access.Connection.Connect)
            Dim dataset As New DataSet()
            adapter.Fill(dataset)
            ListView1.Items.Clear()
            Dim i As Integer
            Dim j As Integer
            For i = 0 To dataset.Tables(0).Rows.Count - 1
                ' The first column becomes the item text; the remaining columns become subitems in
                ' query order, so the price sits at subitem 4.
                Dim K As New ListViewItem(Trim(dataset.Tables(0).Rows(i)(0)), i)
                For j = 1 To dataset.Tables(0).Columns.Count - 1
                    ' Appending "" turns a DBNull cell into an empty string, so Trim and IsNumeric
                    ' do not fail on it.
                    If IsNumeric(Trim(dataset.Tables(0).Rows(i)(j) & "")) Then
                        K.SubItems.Add(CDbl(dataset.Tables(0).Rows(i)(j) & ""))
                    Else
                        K.SubItems.Add(Trim(dataset.Tables(0).Rows(i)(j) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {K})
            Next
        Catch ex As Exception
            ' Fill runs before the list is cleared, so a failed query leaves the earlier rows in
            ' place.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is turned off before loading so FillData runs only once.
        Timer1.Enabled = False
        FillData()
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        If ListView1.SelectedItems.Count > 0 Then
            ButSelect.Enabled = True
        Else
            ButSelect.Enabled = False
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' Only the final Else branch does anything: it enables the button when rows are selected
        ' but the button is disabled.
        If ListView1.SelectedItems.Count > 0 And ButSelect.Enabled = True Then
        ElseIf ListView1.SelectedItems.Count <= 0 And ButSelect.Enabled = False Then
        ElseIf ListView1.SelectedItems.Count <= 0 And ButSelect.Enabled = True Then
        Else
            ButSelect.Enabled = True
        End If
    End Sub

    Private Sub ButSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSelect.Click
        Dim K As Integer = 0
        For K = 0 To ListView1.SelectedItems.Count - 1
            ' Each new row holds code, name, quantity, unit price and quantity × price. For
            ' example, a quantity of 3 and a price of 2.5 give 7.5; non-numeric text reads as 0
            ' through Val.
            Dim item As New ListViewItem(ListView1.SelectedItems(K).SubItems(0).Text, ListView1.FocusedItem.Index)
            item.SubItems.Add(Trim(ListView1.SelectedItems(K).SubItems.Item(1).Text & ""))
            item.SubItems.Add(Trim(Str(Val(MaterialNum.Text & ""))))
            item.SubItems.Add(Trim(ListView1.SelectedItems(K).SubItems.Item(4).Text & ""))
            item.SubItems.Add(Trim(Str(Val(MaterialNum.Text & "") * Val(ListView1.SelectedItems(K).SubItems.Item(4).Text & ""))))
            Access.ManoeuvreTargetForm.ListView1.Items.AddRange(New ListViewItem() {item})
        Next K
        Dim SumCount As Double
        SumCount = 0
        ' The total is summed over every row in the target list, including rows added earlier, not
        ' just this selection.
        For K = 0 To Access.ManoeuvreTargetForm.ListView1.Items.Count - 1
            SumCount = SumCount + Val(Access.ManoeuvreTargetForm.ListView1.Items(K).SubItems(4).Text)
        Next K
        Access.ManoeuvreTargetForm.AllCount.Text = SumCount
        Me.Close()
    End Sub

    Private Sub ManoeuvreMaterialSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left += 150
        Me.Top -= 100
    End Sub
End Class
