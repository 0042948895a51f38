' Searches the rows of 调拨记录 by customer name and order number, then shows the matches in the list
' view on Access.ManoeuvreMessage. The search button builds a WHERE fragment in SQLStr, and
' FillFind runs the query and fills the list. The load handler fills the combo box with employee
' names. SQLStr is state shared between the two routines, and FillFind empties it after a
' successful fill.
Imports System.Data.OleDb
Imports Almenex

Public Class ManoeuvreFind

    Dim OperatData As New Operation(Access.Connection.Connect)
    ''' <summary>
    ''' Starting the fragment with "1=1" keeps the WHERE clause valid when no filter is added, so
    ''' then every row matches.
    ''' </summary>
    Dim SQLStr As String = "1=1"

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SQLStr = "1=1"
        If Trim(CmbGetMaterialMan.Text) <> "" Then
            ' Quotes are doubled so that a name containing an apostrophe stays inside the LIKE
            ' literal, and the % signs match it as a substring.
            SQLStr = SQLStr + "And 客户名称 like '%" & Replace(Trim(CmbGetMaterialMan.Text), "'", "''") & "%'"
        End If
        If Trim(OrderID.Text) <> "" Then
            SQLStr = SQLStr + "And 单号 like '%" & Replace(Trim(OrderID.Text), "'", "''") & "%'"
        End If
        Call FillFind()
        ' The list was refilled with no row picked, so edit and delete go off on both toolbars and
        ' the side links.
        MainFrm.ToolDel.Enabled = False
        MainFrm.ToolEdit.Enabled = False
        Access.ManoeuvreMessage.ToolDel.Enabled = False
        Access.ManoeuvreMessage.ToolEdit.Enabled = False
        MainFrm.Tools1.Link(2) = MainFrm.ToolEdit.Enabled
        MainFrm.Tools1.Link(3) = MainFrm.ToolDel.Enabled
    End Sub

    Public Sub FillFind()
        Dim SQL As String = "select 单号,业务员,客户名称,总额,日期,状态 from 调拨记录 Where " + SQLStr
        Try
            Dim oleDAC As New OleDbDataAdapter(SQL, Access.Connection.Connect)
            Dim oleDSet As New DataSet
            oleDAC.Fill(oleDSet)
            Access.ManoeuvreMessage.ListView1.Items.Clear()
            For k As Integer = 0 To oleDSet.Tables(0).Rows.Count - 1
                Dim strid As String = Trim(oleDSet.Tables(0).Rows(k)(0))
                ' The first column, 单号, becomes the item text, and the row index k is passed as
                ' the image index.
                Dim lsv As New ListViewItem(strid, k)
                For j As Integer = 1 To oleDSet.Tables(0).Columns.Count - 1
                    ' Appending "" turns DBNull into an empty string. Numeric text such as "12.50"
                    ' is added through CDbl and so shows as "12.5".
                    If IsNumeric(Trim(oleDSet.Tables(0).Rows(k)(j) & "")) = True Then
                        lsv.SubItems.Add(CDbl(oleDSet.Tables(0).Rows(k)(j) & ""))
                    Else
                        lsv.SubItems.Add(Trim(oleDSet.Tables(0).Rows(k)(j) & ""))
                    End If
                Next
                Access.ManoeuvreMessage.ListView1.Items.AddRange(New ListViewItem() {lsv})
            Next k
            SQLStr = ""
        Catch Ex As Exception
            ' Any failure shows this message.
            MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库")
        End Try
    End Sub

    Private Sub ManoeuvreFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Any error while reading the names is swallowed.
            Dim dta As OleDbDataReader = OperatData.GetRecords("select 姓名 from 员工档案 ")
            CmbGetMaterialMan.Items.Clear()
            Do While dta.Read
                CmbGetMaterialMan.Items.Add(dta("姓名"))
            Loop
            dta.Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
