Imports System.IO

''' <summary>
''' The program's start: the database folder, the toolbar and printing.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub GetDBPathIsTheStartupFolderUntilSetDBPathSavesOne()
        Dim PathFile As String = Path.Combine(Application.StartupPath, "DBPath.txt")
        If File.Exists(PathFile) Then File.Delete(PathFile)
        Try
            Assert.Equal(Application.StartupPath, GetDBPath())
            Ui(Sub()
                   Dim Frm As New SetDBPath
                   Frm.Show()
                   Frm.ComboBox1.Text = "/tmp/first"
                   Frm.ButSelect.PerformClick()
                   Frm = New SetDBPath
                   Frm.Show()
                   Frm.ComboBox1.Text = "/tmp/second"
                   Frm.ButSelect.PerformClick()
                   Pump(200)
               End Sub)
            Assert.Equal("/tmp/second", GetDBPath())
            Assert.Contains("数据路径已改变！", Messages)
        Finally
            File.Delete(PathFile)
        End Try
    End Sub
End Class
