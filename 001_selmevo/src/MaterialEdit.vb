Public Class MaterialEdit
    Public IsAddRecord As Boolean = True
    ''' <summary>
    ''' Holds the material's code as it was when editing began, so a changed code still finds its
    ''' row. The add path never reads it.
    ''' </summary>
    Public KeyString As String = ""

    Private Function IDExists(ByVal id As String) As Boolean
        Dim reader As OleDb.OleDbDataReader = NewCommand("select 编号 from 配件材料 where 编号=?", id).ExecuteReader()
        IDExists = reader.Read()
        reader.Close()
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Trim(MaterialID.Text) = "" Then
            MsgBox("编号不能为空！", MsgBoxStyle.Information, "提示")
            MaterialID.Focus()
            Exit Sub
        End If

        ' On edit the code only counts as taken when it was changed, so saving under its own code
        ' passes.
        If (IsAddRecord Or Trim(MaterialID.Text) <> Trim(KeyString)) And IDExists(Trim(MaterialID.Text)) Then
            MsgBox("此编号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
            MaterialID.Focus()
            Exit Sub
        End If

        ' Val turns non-numeric price text into 0, and "12.5元" into 12.5.
        If IsAddRecord Then
            If SaveRecord("insert into 配件材料 (编号,名称,品牌,型号,单位,进价,售价,备注) values (?,?,?,?,?,?,?,?)", _
                          Trim(MaterialID.Text), Trim(MaterialName.Text), Trim(TradeMark.Text), Trim(Model.Text), _
                          Trim(CmbUnit.Text), Val(InPrice.Text), Val(OutPrice.Text), Trim(Explain.Text)) > 0 Then
                MainFrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加配件材料成功！", MsgBoxStyle.Information, "提示")
                Close()
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
            End If
        Else
            ' Where matches KeyString, the code before editing, so a changed code rewrites that
            ' same row.
            If SaveRecord("update 配件材料 set 编号=?,名称=?,品牌=?,型号=?,单位=?,进价=?,售价=?,备注=? where 编号=?", _
                          Trim(MaterialID.Text), Trim(MaterialName.Text), Trim(TradeMark.Text), Trim(Model.Text), _
                          Trim(CmbUnit.Text), Val(InPrice.Text), Val(OutPrice.Text), Trim(Explain.Text), KeyString) > 0 Then
                MainFrm.ToolMenuReFresh.PerformClick()
                MsgBox("修改配件材料成功！", MsgBoxStyle.Information, "提示")
                Close()
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
            End If
        End If
    End Sub
End Class
