Public Class MemberFind
    Dim SQLStr As String = "1=1"
    Dim SQLParams As New List(Of String)

    ''' <summary>
    ''' Restart from "1=1" on every search so earlier criteria are dropped; each non-blank field
    ''' adds one LIKE substring match on its column.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SQLStr = "1=1"
        SQLParams.Clear()
        If Trim(MemberCard.Text) <> "" Then
            SQLStr = SQLStr + " And 卡号 like ?"
            SQLParams.Add("%" + Trim(MemberCard.Text) + "%")
        End If
        If Trim(GuestName.Text) <> "" Then
            SQLStr = SQLStr + " And 客户名称 like ?"
            SQLParams.Add("%" + Trim(GuestName.Text) + "%")
        End If
        If Trim(CmbCardType.Text) <> "" Then
            SQLStr = SQLStr + " And 卡类型 like ?"
            SQLParams.Add("%" + Trim(CmbCardType.Text) + "%")
        End If
        FillFind()
        ' The list was refilled with no row picked, so edit and delete go off as after a save.
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refills the member card window's list, which it hands to MainFrm.ToolMenuListView when it
    ''' loads or is activated, with the same columns and formatting as MemberCard.FillData. Its
    ''' refresh brings back the whole list.
    ''' </summary>
    Sub FillFind()
        Dim SQL As String = "select 卡号,卡类型,客户名称,发卡日期,卡余额 ,折扣,状态,备注 from 会员信息 Where " & SQLStr
        Try
            Dim adapter As New OleDb.OleDbDataAdapter(SQL, Access.Connection.Connect)
            ' OLE DB binds "?" by position, so the values keep the order of the clauses above.
            For Each Param As String In SQLParams
                adapter.SelectCommand.Parameters.AddWithValue("?", Param)
            Next
            Dim ds As New DataSet
            adapter.Fill(ds)
            MainFrm.ToolMenuListView.Items.Clear()
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Dim item As New ListViewItem(Trim(CStr(ds.Tables(0).Rows(i).Item(0))), i)
                For j As Integer = 1 To ds.Tables(0).Columns.Count - 1
                    If IsNumeric(Trim(ds.Tables(0).Rows(i).Item(j) & "")) Then
                        item.SubItems.Add(CDbl(ds.Tables(0).Rows(i).Item(j) & ""))
                    Else
                        item.SubItems.Add(Trim(ds.Tables(0).Rows(i).Item(j) & ""))
                    End If
                Next
                MainFrm.ToolMenuListView.Items.AddRange(New ListViewItem() {item})
            Next
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub
End Class
