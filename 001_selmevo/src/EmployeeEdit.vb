Public Class EmployeeEdit
    Public IsAddRecord As Boolean = True
    ''' <summary>
    ''' Holds the name as it was when editing began, so a changed name still finds its row. The
    ''' add path never reads it.
    ''' </summary>
    Public KeyString As String = ""

    Private Function NameExists(ByVal name As String) As Boolean
        Dim reader As OleDb.OleDbDataReader = NewCommand("select 姓名 from 员工档案 where 姓名=?", name).ExecuteReader()
        NameExists = reader.Read()
        reader.Close()
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Trim(EmployeeName.Text) = "" Then
            MsgBox("姓名不能为空！", MsgBoxStyle.Information, "提示")
            EmployeeName.Focus()
            Exit Sub
        End If

        ' On edit the name only counts as taken when it was changed, so saving under its own name
        ' passes.
        If (IsAddRecord Or Trim(EmployeeName.Text) <> Trim(KeyString)) And NameExists(Trim(EmployeeName.Text)) Then
            MsgBox("此姓名已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
            EmployeeName.Focus()
            Exit Sub
        End If

        If IsAddRecord Then
            If SaveRecord("insert into 员工档案 (姓名,性别,电话,手机,身份证,地址,说明) values (?,?,?,?,?,?,?)", _
                          Trim(EmployeeName.Text), Trim(Sex.Text), Trim(Phone.Text), Trim(MobilePhone.Text), _
                          Trim(IDCard.Text), Trim(Address.Text), Trim(Explain.Text)) > 0 Then
                MainFrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加员工档案成功！", MsgBoxStyle.Information, "提示")
                Close()
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
            End If
        Else
            ' Where matches KeyString, the name before editing, so a changed name rewrites that
            ' same row.
            If SaveRecord("update 员工档案 set 姓名=?,性别=?,电话=?,手机=?,身份证=?,地址=?,说明=? where 姓名=?", _
                          Trim(EmployeeName.Text), Trim(Sex.Text), Trim(Phone.Text), Trim(MobilePhone.Text), _
                          Trim(IDCard.Text), Trim(Address.Text), Trim(Explain.Text), KeyString) > 0 Then
                MainFrm.ToolMenuReFresh.PerformClick()
                MsgBox("修改员工档案成功！", MsgBoxStyle.Information, "提示")
                Close()
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
            End If
        End If
    End Sub
End Class
