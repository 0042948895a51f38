Imports System.IO
''' <summary>
''' What the windows share: the database connection, the database folder, the forms that other
''' windows fill, and the list handed to MainFrm.Printer by the statistics windows.
''' </summary>
Module Access
    Public Connection As Almenex.Connection                '数据库连接(程序启动时建立)

    Public BuyTargetForm As BuyEdit                        '采购单编辑窗体
    Public BuyMessage As Buy                               '采购记录窗体
    Public SaleTargetForm As SaleEdit                      '零售单编辑窗体
    Public SaleMessage As Sale                             '零售记录窗体
    Public ManoeuvreTargetForm As ManoeuvreEdit            '自用单编辑窗体
    Public ManoeuvreMessage As Manoeuvre                   '自用记录窗体
    Public HairdressingOrderMessageEdit As HairdressingOrderEdit '美容单编辑窗体
    Public HairdressingOrderMessage As HairdressingOrder   '美容记录窗体
    Public InWaMaterialMessage As InWaMaterial             '库存统计窗体

    ''' <summary>
    ''' The database folder: the last line of DBPath.txt in the start-up folder, where SetDBPath
    ''' appends each choice; the start-up folder itself while there is none.
    ''' </summary>
    Public Function GetDBPath() As String
        Dim PathFile As String = Application.StartupPath & "\DBPath.txt"
        GetDBPath = Application.StartupPath
        If File.Exists(PathFile) Then
            For Each Line As String In File.ReadAllLines(PathFile)
                If Trim(Line) <> "" Then GetDBPath = Trim(Line)
            Next
        End If
    End Function

    ''' <summary>
    ''' A command on the program's connection with the values bound in order to its '?' marks.
    ''' </summary>
    Public Function NewCommand(ByVal Sql As String, ByVal ParamArray Values() As Object) As OleDb.OleDbCommand
        NewCommand = New OleDb.OleDbCommand(Sql, Connection.Connect)
        For Each Value As Object In Values
            NewCommand.Parameters.AddWithValue("?", Value)
        Next
    End Function

    ''' <summary>
    ''' Runs an insert or update and returns the rows it changed. A failure shows a message and
    ''' counts as no row, as Almenex.Operation does.
    ''' </summary>
    Public Function SaveRecord(ByVal Sql As String, ByVal ParamArray Values() As Object) As Integer
        Try
            Return NewCommand(Sql, Values).ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("无法保存记录！", MsgBoxStyle.Information, "提示")
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' A copy of the list for printing, with a last row 合计 that adds up each column whose
    ''' values are all numbers.
    ''' </summary>
    Public Function GetListViewAll(ByVal List As ListView) As ListView
        Dim AllList As New ListView
        Dim i, j As Integer
        For i = 0 To List.Columns.Count - 1
            AllList.Columns.Add(List.Columns(i).Text, List.Columns(i).Width)
        Next
        For i = 0 To List.Items.Count - 1
            AllList.Items.Add(CType(List.Items(i).Clone, ListViewItem))
        Next
        Dim SumItem As New ListViewItem("合计")
        For j = 1 To List.Columns.Count - 1
            Dim Sum As Double = 0
            Dim IsNumber As Boolean = List.Items.Count > 0
            For i = 0 To List.Items.Count - 1
                If j < List.Items(i).SubItems.Count AndAlso IsNumeric(List.Items(i).SubItems(j).Text) Then
                    Sum += Val(List.Items(i).SubItems(j).Text)
                Else
                    IsNumber = False
                End If
            Next
            SumItem.SubItems.Add(IIf(IsNumber, Sum, ""))
        Next
        AllList.Items.Add(SumItem)
        Return AllList
    End Function
End Module
