' Lets the user choose the database folder and saves the choice to DBPath.txt beside the program.
' The user can keep the current path or pick a folder with a picker. Load seeds the combo box,
' choosing the browse entry opens the picker, and ButSelect writes the path.
Imports System.IO '文件读取

Public Class SetDBPath

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The browse entry is matched by its display text, so the item added on load must keep
        ' exactly this wording.
        If ComboBox1.Text = "浏览..." Then
            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ComboBox1.Items.Add(FolderBrowserDialog1.SelectedPath)
                ComboBox1.Text = FolderBrowserDialog1.SelectedPath
            Else
                ComboBox1.Text = GetDBPath
            End If
        End If
    End Sub

    Private Sub SetDBPath_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Picking this entry opens the folder picker; cancelling puts the current path back.
        ComboBox1.Items.Add("浏览...")
        ComboBox1.Items.Add(GetDBPath)
        ComboBox1.Text = GetDBPath
    End Sub

    Private Sub ButSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSelect.Click
        Try
            ' True opens the file for appending, so each save adds a new line after the earlier
            ' ones instead of replacing them.
            Dim Writer As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(Application.StartupPath & "\DBPath.txt", True)
            Writer.WriteLine(Trim(ComboBox1.Text))
            Writer.Close()
            Me.Close()
            MsgBox("数据路径已改变！", MsgBoxStyle.Information, "提示")
        Catch ex As Exception
            MsgBox("无法改变路径！", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
End Class
