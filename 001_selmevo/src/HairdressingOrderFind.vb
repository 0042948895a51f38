Imports Almenex
Public Class HairdressingOrderFind

    ''' <summary>
    ''' Starts with an always-true condition so every filter can simply be appended with "And"
    ''' without treating the first one differently.
    ''' </summary>
    Dim SQLStr As String = "1=1"

    Dim SQLParams As New List(Of String)

    Dim OperatData As New Operation(Access.Connection.Connect)


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Runs once: the timer stops, then the salesperson list is loaded on the first tick.
        Timer1.Enabled = False
        Dim dr As OleDb.OleDbDataReader

        dr = OperatData.GetRecords("select 姓名 from 员工档案 ")

        CmbDutyMan.Items.Clear()
        Do While dr.Read
            CmbDutyMan.Items.Add(dr("姓名"))
        Loop
        dr.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SQLStr = "1=1"
        SQLParams.Clear()
        If Not (Trim(OrderID.Text) = "") Then
            SQLStr = SQLStr + "And 单号 like ?"
            ' The % on both sides lets any part of the entered text match, so "12" finds "A1203".
            SQLParams.Add("%" & Trim(OrderID.Text) & "%")
        End If

        If Not (Trim(CmbDutyMan.Text) = "") Then
            SQLStr = SQLStr + "And 业务员 like ?"
            SQLParams.Add("%" & Trim(CmbDutyMan.Text) & "%")
        End If
        If Not (Trim(MemberCard.Text) = "") Then
            SQLStr = SQLStr + "And 会员卡号 like ?"
            SQLParams.Add("%" & Trim(MemberCard.Text) & "%")
        End If
        If Not (Trim(GuestName.Text) = "") Then
            SQLStr = SQLStr + "And 客户名称 like ?"
            SQLParams.Add("%" & Trim(GuestName.Text) & "%")
        End If

        FillFind()
        ' The list was refilled with no row picked, so edit and delete and their side links go off.
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
    End Sub

    Sub FillFind()
        Dim CurrentSQL As String

        CurrentSQL = "select 单号,会员卡号,客户名称 ,业务员,总额,已收,日期,状态,说明 from 美容记录 Where " & SQLStr

        Try

            Dim DataAdapter As New OleDb.OleDbDataAdapter(CurrentSQL, Access.Connection.Connect)

            ' OleDb "?" parameters bind by position, so the values must be added in the same order
            ' the filter clauses were appended in Button2_Click.
            For Each ParamValue As String In SQLParams
                DataAdapter.SelectCommand.Parameters.AddWithValue("?", ParamValue)
            Next

            Dim mdatSet As New DataSet

            Dim Row As Integer

            DataAdapter.Fill(mdatSet)

            ' Earlier results are cleared so each search replaces the list rather than adding to
            ' it.
            Access.HairdressingOrderMessage.ListView1.Items.Clear()


            For Row = 0 To mdatSet.Tables(0).Rows.Count - 1
                Dim Col As Integer
                Dim ListItem As ListViewItem

                ListItem = New ListViewItem(Trim(mdatSet.Tables(0).Rows(Row).Item(0)), Row)


                For Col = 1 To mdatSet.Tables(0).Columns.Count - 1
                    ' Appending "" turns a DBNull field into an empty string, so Trim, IsNumeric
                    ' and CDbl never see a null. Only 总额 and 已收 (columns 4 and 5) go through
                    ' CDbl; a card, name or remark of digits keeps its leading zeros.
                    If Col >= 4 And Col <= 5 And IsNumeric(Trim(mdatSet.Tables(0).Rows(Row).Item(Col) & "")) Then
                        ListItem.SubItems.Add(CDbl(mdatSet.Tables(0).Rows(Row).Item(Col) & ""))
                    Else
                        ListItem.SubItems.Add(Trim(mdatSet.Tables(0).Rows(Row).Item(Col) & ""))
                    End If
                Next Col
                Access.HairdressingOrderMessage.ListView1.Items.AddRange(New ListViewItem() {ListItem})

            Next Row


            SQLStr = ""
        Catch ex As Exception
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try

    End Sub

End Class
