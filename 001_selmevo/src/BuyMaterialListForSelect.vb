''' <summary>
''' Picks materials from 配件材料 into an edit form's list and total, as ManoeuvreMaterialSelect
''' does for ManoeuvreEdit. BuyEdit's Browse leaves ForSale False: the lines go to
''' Access.BuyTargetForm at 进价. SaleEdit's Browse sets it: they go to Access.SaleTargetForm at 售价.
''' </summary>
Public Class BuyMaterialListForSelect
    Public ForSale As Boolean = False

    Sub FillData()
        Dim sql As String
        sql = "select 编号,名称,品牌,型号," & IIf(ForSale, "售价", "进价") & " from 配件材料 "
        Try
            Dim adapter As New OleDb.OleDbDataAdapter(sql, Access.Connection.Connect)
            Dim dataset As New DataSet()
            adapter.Fill(dataset)
            ListView1.Items.Clear()
            Dim i As Integer
            Dim j As Integer
            For i = 0 To dataset.Tables(0).Rows.Count - 1
                Dim K As New ListViewItem(Trim(dataset.Tables(0).Rows(i)(0)), i)
                For j = 1 To dataset.Tables(0).Columns.Count - 1
                    If IsNumeric(Trim(dataset.Tables(0).Rows(i)(j) & "")) Then
                        K.SubItems.Add(CDbl(dataset.Tables(0).Rows(i)(j) & ""))
                    Else
                        K.SubItems.Add(Trim(dataset.Tables(0).Rows(i)(j) & ""))
                    End If
                Next
                ListView1.Items.AddRange(New ListViewItem() {K})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    ''' <summary>
    ''' Fires once, after ShowDialog, so ForSale is already set when the list loads.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        FillData()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ButSelect.Enabled = ListView1.SelectedItems.Count > 0
    End Sub

    ''' <summary>
    ''' Adds one line per selected material: code, name, quantity, price, quantity times price. The
    ''' total then sums every line of the target list, as ManoeuvreMaterialSelect does.
    ''' </summary>
    Private Sub ButSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSelect.Click
        Dim TargetList As ListView
        Dim TargetCount As TextBox
        If ForSale Then
            TargetList = Access.SaleTargetForm.ListView1
            TargetCount = Access.SaleTargetForm.AllCount
        Else
            TargetList = Access.BuyTargetForm.ListView1
            TargetCount = Access.BuyTargetForm.AllCount
        End If
        Dim K As Integer = 0
        For K = 0 To ListView1.SelectedItems.Count - 1
            Dim item As New ListViewItem(ListView1.SelectedItems(K).SubItems(0).Text, ListView1.FocusedItem.Index)
            item.SubItems.Add(Trim(ListView1.SelectedItems(K).SubItems.Item(1).Text & ""))
            item.SubItems.Add(Trim(Str(Val(MaterialNum.Text & ""))))
            item.SubItems.Add(Trim(ListView1.SelectedItems(K).SubItems.Item(4).Text & ""))
            item.SubItems.Add(Trim(Str(Val(MaterialNum.Text & "") * Val(ListView1.SelectedItems(K).SubItems.Item(4).Text & ""))))
            TargetList.Items.AddRange(New ListViewItem() {item})
        Next K
        Dim SumCount As Double = 0
        For K = 0 To TargetList.Items.Count - 1
            SumCount = SumCount + Val(TargetList.Items(K).SubItems(4).Text)
        Next K
        TargetCount.Text = SumCount
        Me.Close()
    End Sub
End Class
