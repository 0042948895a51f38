' Searches purchase records by up to three optional text filters and shows the matches in
' BuyMessage's list view. The search button rebuilds a WHERE fragment and a matching list of
' parameter values in this form's shared fields. FillFind then runs the query with them and turns
' each row into a list item. On load, the combo box is filled with names from the employee table.
Imports Almenex
Imports System.Data.OleDb
Public Class BuyFind
    Dim OperatData As Operation = New Operation(Connection.Connect)
    ''' <summary>
    ''' Starts as an always-true condition so each filter can be appended with And, whichever other
    ''' filters are present.
    ''' </summary>
    Dim SQLStr As String = "1=1"
    ''' <summary>
    ''' Holds the values for the ? marks in SQLStr, so each Add must come in the same order as its
    ''' condition is appended.
    ''' </summary>
    Dim SQLParams As New List(Of String)
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SQLStr = "1=1"
        SQLParams.Clear()
        If Trim(CmbBuyMan.Text) <> "" Then
            SQLStr = SQLStr + "And 导购员 like ?"
            ' Wrapping the text in % lets LIKE match it anywhere in the column, so "12" matches
            ' "A1203".
            SQLParams.Add("%" + Trim(CmbBuyMan.Text) + "%")
        End If

        If Trim(OrderID.Text) <> "" Then
            SQLStr = SQLStr + "And 单号 like ?"
            SQLParams.Add("%" + Trim(OrderID.Text) + "%")
        End If

        If Trim(ProviderName.Text) <> "" Then
            SQLStr = SQLStr + "And 供应商名称 like ?"
            SQLParams.Add("%" + Trim(ProviderName.Text) + "%")
        End If
        FillFind()
        ' The list was refilled with no row picked, so edit and delete and their side links go off.
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
    End Sub
    Sub FillFind()
        Dim SQL As String
        Try
            SQL = "select 单号,供应商名称,导购员 ,总额,已付,日期,状态,说明 from 采购记录 Where " & SQLStr
            Dim adapter As Data.OleDb.OleDbDataAdapter = New OleDbDataAdapter(SQL, Connection.Connect)
            ' OLE DB parameters are positional, so the "?" name is ignored and only the order of
            ' adding matters.
            For Each Param As String In SQLParams
                adapter.SelectCommand.Parameters.AddWithValue("?", Param)
            Next
            Dim ds As New DataSet
            adapter.Fill(ds)
            Dim CurRCount, CurCCount As Integer
            BuyMessage.ListView1.Items.Clear()
            For CurRCount = 0 To ds.Tables(0).Rows.Count - 1
                Dim ID As String = Trim(ds.Tables(0).Rows(CurRCount).Item(0))
                Dim Temp As New ListViewItem(ID, CurRCount)
                For CurCCount = 1 To ds.Tables(0).Columns.Count - 1
                    ' Appending "" turns a DBNull into an empty string, so a null cell goes in as
                    ' blank text instead of failing in Trim or CDbl.
                    If IsNumeric(Trim(ds.Tables(0).Rows(CurRCount).Item(CurCCount) & "")) Then
                        Temp.SubItems.Add(CDbl(ds.Tables(0).Rows(CurRCount).Item(CurCCount) & ""))
                    Else
                        Temp.SubItems.Add(Trim(ds.Tables(0).Rows(CurRCount).Item(CurCCount) & ""))
                    End If
                Next
                BuyMessage.ListView1.Items.AddRange(New ListViewItem() {Temp})
            Next
            SQLStr = ""
        Catch ex As Exception
            ' A failure in the query or in row conversion ends here, and the list may be left
            ' cleared or partly filled.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub


    Private Sub BuyFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '属性，员工列表显示
        Try
            ' Any failure in this block is ignored, leaving the combo box with whatever was loaded
            ' so far; a name can still be typed in.
            Dim EMPDATA As OleDbDataReader = OperatData.GetRecords("select 姓名 from 员工档案 ")
            CmbBuyMan.Items.Clear()
            While (EMPDATA.Read)
                CmbBuyMan.Items.Add(EMPDATA("姓名"))
            End While
            EMPDATA.Close()
            OrderID.Focus()
        Catch ex As Exception

        End Try
    End Sub
End Class
