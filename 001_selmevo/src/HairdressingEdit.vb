''' <summary>
''' A dialog that either inserts a new row into the 美容项目 table or updates the row whose number is in
''' KeyString, depending on IsAddRecord. The caller sets both fields before showing the form. The
''' save button checks that the number is not empty and not a duplicate, writes the row, refreshes
''' the main form, closes itself, and disables the main form's delete and edit buttons.
''' </summary>
Public Class HairdressingEdit
    Public IsAddRecord As Boolean = True
    ''' <summary>
    ''' Holds the number the item had when editing began. It lets an unchanged number pass the
    ''' duplicate check and picks the row to update.
    ''' </summary>
    Public KeyString As String = ""

    Dim OperatData As New Almenex.Operation(Access.Connection.Connect)

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Trim(ObjID.Text) = "" Then
            MsgBox("编号不能为空！", MsgBoxStyle.Information, "提示")
            ObjID.Focus()
            Exit Sub
        End If

        If IsAddRecord Then
            ' Appending "" turns an empty lookup result into a string, so the comparison only
            ' matches when the number already exists.
            If OperatData.GetUniqueValue("select 项目编号 from 美容项目 where 项目编号='" & SqlText(Trim(ObjID.Text)) & "'") & "" = Trim(ObjID.Text) Then
                MsgBox("此编号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                ObjID.Focus()
                Exit Sub
            Else
                ' The prices pass through Val and are written unquoted, so "12.5abc" is stored as
                ' 12.5 and blank text as 0.
                If OperatData.InsertRecords("insert into 美容项目 (项目编号,项目名称,工时,标准价,最低价,计费方式,保养周期,备注) " & _
                                        " values ( '" & SqlText(Trim(ObjID.Text)) & "','" & SqlText(Trim(ObjName.Text)) & "','" & SqlText(Trim(CmbJobTime.Text)) & "'," & Val(StandardValue.Text) & _
                                        "," & Val(MinValue.Text) & ",'" & SqlText(Trim(CmbComputStyle.Text)) & "','" & SqlText(Trim(CmbMaintainPeriod.Text)) & "','" & SqlText(Trim(Explain.Text)) & "')") Then
                    MainFrm.ToolMenuReFresh.PerformClick()
                    MsgBox("添加美容项目成功！", MsgBoxStyle.Information, "提示")
                    Close()
                    MainFrm.ToolDel.Enabled = False
                    MainFrm.ToolEdit.Enabled = False
                End If
            End If
        Else
            ' When editing, a taken number is rejected only if the user has changed it from
            ' KeyString.
            If (Trim(ObjID.Text) <> Trim(KeyString)) And OperatData.GetUniqueValue("select 项目编号 from 美容项目 where 项目编号='" & SqlText(Trim(ObjID.Text)) & "'") & "" = Trim(ObjID.Text) Then
                MsgBox("此编号已经存在，请重新输入！", MsgBoxStyle.Information, "提示")
                ObjID.Focus()
                Exit Sub
            Else
                ' The update counts as successful only when at least one row matching the original
                ' number was changed.
                If OperatData.UpdateRecords("Update 美容项目 Set 项目编号='" & SqlText(Trim(ObjID.Text)) & "',项目名称='" & SqlText(Trim(ObjName.Text)) & "',工时='" & SqlText(Trim(CmbJobTime.Text)) & _
                                                      "',标准价=" & Val(StandardValue.Text) & ",最低价=" & Val(MinValue.Text) & ",计费方式='" & SqlText(Trim(CmbComputStyle.Text)) & _
                                                      "',保养周期='" & SqlText(Trim(CmbMaintainPeriod.Text)) & "',备注='" & SqlText(Trim(Explain.Text)) & "' Where 项目编号='" & SqlText(KeyString) & "'") > 0 Then
                    MainFrm.ToolMenuReFresh.PerformClick()
                    MsgBox("修改美容项目成功！", MsgBoxStyle.Information, "提示")
                    Close()
                    MainFrm.ToolDel.Enabled = False
                    MainFrm.ToolEdit.Enabled = False
                End If
            End If
        End If
    End Sub

    Private Sub HairdressingEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
