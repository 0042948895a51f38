Public Class MemberEdit
    Public IsAddRecord As Boolean = True
    ''' <summary>
    ''' Holds the card number as it was when editing began, so a changed number still finds its
    ''' row. The add path never reads it.
    ''' </summary>
    Public KeyString As String = ""

    Private Function CardExists(ByVal card As String) As Boolean
        Dim reader As OleDb.OleDbDataReader = NewCommand("select 卡号 from 会员信息 where 卡号=?", card).ExecuteReader()
        CardExists = reader.Read()
        reader.Close()
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Trim(MemberCard.Text) = "" Then
            MsgBox("卡号不能为空！", MsgBoxStyle.Information, "提示")
            MemberCard.Focus()
            Exit Sub
        End If

        ' On edit the number only counts as taken when it was changed, so saving under its own
        ' number passes.
        If (IsAddRecord Or Trim(MemberCard.Text) <> Trim(KeyString)) And CardExists(Trim(MemberCard.Text)) Then
            MsgBox("此卡号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
            MemberCard.Focus()
            Exit Sub
        End If

        ' Val turns non-numeric discount or balance text into 0. The issue date is saved as the
        ' picker shows it, as the other edit forms save their dates, so MemberCard can put it back
        ' into DTIssueCard.Text when editing.
        If IsAddRecord Then
            If SaveRecord("insert into 会员信息 (卡号,卡类型,客户名称,发卡日期,身份证号,电话,地址,折扣,状态,卡余额,备注) values (?,?,?,?,?,?,?,?,?,?,?)", _
                          Trim(MemberCard.Text), Trim(CmbCardType.Text), Trim(GuestName.Text), Trim(DTIssueCard.Text), _
                          Trim(IDCard.Text), Trim(Phone.Text), Trim(Address.Text), Val(Discount.Text), _
                          Trim(CardStatus.Text), Val(Balance.Text), Trim(Explain.Text)) > 0 Then
                MainFrm.ToolMenuReFresh.PerformClick()
                MsgBox("添加会员信息成功！", MsgBoxStyle.Information, "提示")
                Close()
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
            End If
        Else
            ' Where matches KeyString, the number before editing, so a changed number rewrites
            ' that same row.
            If SaveRecord("update 会员信息 set 卡号=?,卡类型=?,客户名称=?,发卡日期=?,身份证号=?,电话=?,地址=?,折扣=?,状态=?,卡余额=?,备注=? where 卡号=?", _
                          Trim(MemberCard.Text), Trim(CmbCardType.Text), Trim(GuestName.Text), Trim(DTIssueCard.Text), _
                          Trim(IDCard.Text), Trim(Phone.Text), Trim(Address.Text), Val(Discount.Text), _
                          Trim(CardStatus.Text), Val(Balance.Text), Trim(Explain.Text), KeyString) > 0 Then
                MainFrm.ToolMenuReFresh.PerformClick()
                MsgBox("修改会员信息成功！", MsgBoxStyle.Information, "提示")
                Close()
                MainFrm.ToolDel.Enabled = False
                MainFrm.ToolEdit.Enabled = False
            End If
        End If
    End Sub
End Class
